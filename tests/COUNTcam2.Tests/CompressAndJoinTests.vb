''' <summary>
''' Tests the compress and join screens by pressing their buttons, then checking the status label
''' and the files on disk. fnCompressScreen fills the shared SP parameters for one camera with two
''' videos and opens the compress form; each compress test makes its source videos before calling
''' it. With 2 s and 3 s sources the joined study video should last about 5 s. An unreadable source
''' should be named in the status and leave no study video, and the join screen should refuse an
''' empty name before joining.
''' </summary>
Public Class CompressAndJoinTests
    Inherits FormTest

    ''' <summary>Camera 1 with a.mp4 and b.mp4 of the video folder, to go into the study folder A1/Main.</summary>
    Private Function fnCompressScreen() As frmCompressVideo
        ' This is built by concatenation, so gsVideoFolder must end with a separator; a folder V/
        ' gives V/A1/Main/.
        Dim sStudy = gsVideoFolder & Path.Combine("A1", "Main") & Path.DirectorySeparatorChar
        Directory.CreateDirectory(sStudy)
        SP.NumCameras = 1
        SP.NumVideosToCompress(1) = 2
        ' ReDim without Preserve makes fresh arrays, so no paths set by an earlier test remain;
        ' the first index is the video number and the second is the camera.
        ReDim SP.VideosToCompressPath(SP.MaxNumVideosPerCamera, 1)
        ReDim SP.VideosToCompressLength(SP.MaxNumVideosPerCamera, 1)
        SP.VideosToCompressPath(1, 1) = gsVideoFolder & "a.mp4"
        SP.VideosToCompressPath(2, 1) = gsVideoFolder & "b.mp4"
        SP.ComputerVideoFileFullPath(1) = sStudy
        ' The first test expects the joined video under this name as A1-Main.mp4 in the study
        ' folder.
        SP.UploadFileName(1) = "A1-Main"
        Dim F As New frmCompressVideo
        F.Show()
        ' The helper hands back the form only once WaitFor reports both videos listed.
        Assert.True(WaitFor(Function() F.lstVideos.Items.Count = 2))
        Return F
    End Function

    <Fact>
    Public Sub Compress_JoinsTheCompressedVideosIntoTheStudyVideo()
        MakeVideo(gsVideoFolder & "a.mp4", 2)
        MakeVideo(gsVideoFolder & "b.mp4", 3)
        ' With this set, the study folder should end up holding only the joined video while the
        ' source a.mp4 stays.
        SYS.DeleteCompressedVideos = True
        Dim F = fnCompressScreen()
        F.btnCompress.PerformClick()

        Dim sStudy = SP.ComputerVideoFileFullPath(1)
        Assert.Equal("All videos compressed and joined. Click Exit to return to Startup Options screen.", F.lblStatus.Text)
        ' 2 s + 3 s = 5 s; the range from 4 to 6 s allows for rounding in compression and joining.
        Assert.InRange(fnProbeSeconds(sStudy & "A1-Main.mp4"), 4.0, 6.0)
        ' Comparing with the full file list proves that the joined video is the only file left.
        Assert.Equal({sStudy & "A1-Main.mp4"}, Directory.GetFiles(sStudy))
        Assert.True(File.Exists(gsVideoFolder & "a.mp4"))
    End Sub

    <Fact>
    Public Sub Compress_VideoThatFails_IsToldAndNoStudyVideo()
        MakeVideo(gsVideoFolder & "a.mp4", 2)
        ' A text file with a video's name cannot be read as a video, so the second of the two
        ' videos fails.
        File.WriteAllText(gsVideoFolder & "b.mp4", "not a video")
        Dim F = fnCompressScreen()
        F.btnCompress.PerformClick()

        Assert.Equal("Problem with b.mp4. Contact Tech Support for help.", F.lblStatus.Text)
        Assert.False(File.Exists(SP.ComputerVideoFileFullPath(1) & "A1-Main.mp4"))
    End Sub

    <Fact>
    Public Sub Join_JoinsTheVideos_EmptyNameWritesNothing()
        MakeVideo(gsVideoFolder & "a.mp4", 2)
        MakeVideo(gsVideoFolder & "b.mp4", 3)
        SP.OrigVideoFileFullPath = gsVideoFolder
        ' Slot 0 is left empty because the video names are read from index 1.
        SP.OrigVideoList = {"", "a.mp4", "b.mp4"}
        Dim F As New frmJoinVideos
        F.Show()
        ' The form starts with the name "Videos"; the test clears it to try the empty-name case.
        Assert.True(WaitFor(Function() F.txtJoinedFileName.Text = "Videos"))
        F.txtJoinedFileName.Text = ""
        F.btnJoin.PerformClick()
        Assert.Equal("Enter a name for the joined video first.", F.lblStatus.Text)
        ' Only a.mp4 and b.mp4 are there, so the refused join wrote nothing.
        Assert.Equal(2, Directory.GetFiles(gsVideoFolder).Length)

        F.txtJoinedFileName.Text = "Joined"
        F.btnJoin.PerformClick()
        Assert.Equal("Videos joined. Click Exit to return to Startup Options screen.", F.lblStatus.Text)
        ' The joined length is again 2 + 3 = 5 s, within 4 to 6 s.
        Assert.InRange(fnProbeSeconds(gsVideoFolder & "Joined.mp4"), 4.0, 6.0)
    End Sub
End Class
