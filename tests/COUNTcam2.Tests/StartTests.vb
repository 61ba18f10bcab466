Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub NoSettingsFile_DefaultsWrittenAndReadBack_StartupShowsVersion()
        Assert.True(File.Exists(fnLocalPath("C:\Users\Public\Documents\COUNTcam\COUNTcam.bin")))
        Assert.Equal("A9999", SYS.AccountID)
        Dim Written = SYS
        SYS = New SystemParms
        ReadSystemSettings()
        Assert.Equal(Written, SYS)

        Dim F As New frmStartup
        F.Show()
        Assert.True(WaitFor(Function() F.Text.Contains("[Ver ")))
        Assert.Equal("COUNTcam Uploader [Ver 2.0.0] Startup Options", F.Text)
        Assert.Equal("Click one of the buttons to process your videos or run a utility.", F.lblStatus.Text)
    End Sub
End Class
