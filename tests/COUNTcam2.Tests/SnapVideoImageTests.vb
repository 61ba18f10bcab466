''' <summary>
''' Drives the snap screen over a 5-second 320x240 test video. Next is refused until an image is
''' snapped, and the image snapped at 00:00:02 is the same object handed on through SP.SnappedImage
''' when Next opens the study-parameters screen.
''' </summary>
Public Class SnapVideoImageTests
    Inherits FormTest

    <Fact>
    Public Sub Snap_ShowsTheFrame_NextHandsItOn()
        MakeVideo(gsVideoFolder & "v.mp4", 5)
        SP.OrigVideoFileFullPath = gsVideoFolder
        SP.OrigVideoList = {"", "v.mp4"}
        Dim F As New frmSnapVideoImage
        F.Show()
        ' The empty first entry of OrigVideoList gives no row, so only v.mp4 is listed.
        Assert.True(WaitFor(Function() F.lstVideos.Items.Count = 1))
        F.btnNext.PerformClick()
        Assert.False(F.IsDisposed)
        Assert.Equal("Snap an image from one of the videos before clicking Next.", F.lblStatus.Text)

        F.mtxtSnapTime.Text = "000002"
        F.btnSnap.PerformClick()
        Assert.Equal(New Size(320, 240), F.picSnappedImage.Image.Size)
        Dim Snapped = F.picSnappedImage.Image
        Assert.True(ClickAndCatch(F.btnNext, "frmEnterStudyParms"))
        Assert.Same(Snapped, SP.SnappedImage)
    End Sub
End Class
