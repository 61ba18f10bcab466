''' <summary>
''' Uploads a 2,500,000-byte file through the Dropbox screen with chunk size 1, once with a token
''' and once with an empty token. A good upload must leave an identical copy under Dropbox\A9999 in
''' the data folder. A failed upload must leave no such folder.
''' </summary>
Public Class UploadTests
    Inherits FormTest

    Private Function fnUploadThroughTheForm(sToken As String) As frmUploadFilesToDropbox
        File.WriteAllBytes(gsVideoFolder & "study.mp4", Enumerable.Range(0, 2500000).Select(Function(i) CByte(i Mod 251)).ToArray())
        SYS.DropboxAccessToken = sToken
        SYS.DropboxChunkSize = 1
        Dim F As New frmUploadFilesToDropbox
        F.Show()
        Assert.True(WaitFor(Function() F.lblStatus.Text.StartsWith("Click Select Files")))
        F.lstFiles.Items.Add(gsVideoFolder & "study.mp4")
        F.btnUpload.PerformClick()
        Return F
    End Function

    <Fact>
    Public Sub Upload_InChunks_ArrivesWhole()
        Dim F = fnUploadThroughTheForm("TOKEN")
        Assert.Equal("All files uploaded. Click Exit to return to Startup Options screen.", F.lblStatus.Text)
        ' A9999 is the default account ID written with the settings.
        Assert.Equal(File.ReadAllBytes(gsVideoFolder & "study.mp4"), File.ReadAllBytes(Path.Combine(gsDataFolder, "Dropbox", "A9999", "study.mp4")))
    End Sub

    <Fact>
    Public Sub Upload_EmptyToken_ReportsTheFailure()
        Dim F = fnUploadThroughTheForm("")
        Assert.Equal("Upload failed for study.mp4. Check the Dropbox settings in Preferences.", F.lblStatus.Text)
        Assert.False(Directory.Exists(Path.Combine(gsDataFolder, "Dropbox", "A9999")))
    End Sub
End Class
