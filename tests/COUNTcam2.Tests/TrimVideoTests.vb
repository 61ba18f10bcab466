Public Class TrimVideoTests
    Inherits FormTest

    ''' <summary>Opens the screen on a 10-second video, clicks it and enters its start time, 07:00:00.</summary>
    Private Function fnOpenOnVideo() As frmTrimVideo
        MakeVideo(gsVideoFolder & "v.mp4", 10)
        Dim F As New frmTrimVideo
        F.Show()
        Assert.True(WaitFor(Function() F.vaSelectVideos_Sheet1.RowCount = 1 AndAlso F.mtxtOrigVidStartDate.MaskCompleted))
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.vaSelectVideos, {New DataGridViewCellEventArgs(0, 0)})
        Assert.Equal(10, SP.VideoDuration)
        F.mtxtOrigVidStartTime.Text = "070000"
        Assert.Equal("07:00:10", F.mtxtOrigVidEndTime.Text)
        Assert.Equal("07:00:10", F.mtxtTrimmedVidEndTime.Text)
        Return F
    End Function

    <Fact>
    Public Sub Trim_WritesTheTrimmedPart()
        Dim F = fnOpenOnVideo()
        F.mtxtTrimmedVidStartTime.Text = "070002"
        F.mtxtTrimmedVidEndTime.Text = "070006"
        F.btnTrim.PerformClick()

        Dim sTrimmed = gsVideoFolder & "v-t.mp4"
        Assert.True(File.Exists(sTrimmed))
        Assert.InRange(fnProbeSeconds(sTrimmed), 3.0, 5.0)
        Assert.Equal(2, F.vaSelectVideos_Sheet1.RowCount)
    End Sub

    <Fact>
    Public Sub Trim_EndBeforeStart_SaysSoAndWritesNothing()
        Dim F = fnOpenOnVideo()
        F.mtxtTrimmedVidStartTime.Text = "070006"
        F.mtxtTrimmedVidEndTime.Text = "070002"
        Assert.True(ClickAndCatch(F.btnTrim, "MessageBoxForm"))
        Assert.False(File.Exists(gsVideoFolder & "v-t.mp4"))
    End Sub
End Class
