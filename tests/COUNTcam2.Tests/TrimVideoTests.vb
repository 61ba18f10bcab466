''' <summary>
''' Exercises the trim screen on a 10-second test video, opened by fnOpenOnVideo with a 07:00:00
''' start. A trim writes a "-t" file beside the original and lists it as a second row. An end time
''' before the start time only shows a message box. Exit during a trim ends the trim before Startup
''' Options opens, and a label edit in the folder tree makes a subfolder.
''' </summary>
Public Class TrimVideoTests
    Inherits FormTest

    ''' <summary>Opens the screen on a 10-second video, clicks it and enters its start time, 07:00:00.</summary>
    Private Function fnOpenOnVideo() As frmTrimVideo
        MakeVideo(gsVideoFolder & "v.mp4", 10)
        Dim F As New frmTrimVideo
        F.Show()
        Assert.True(WaitFor(Function() F.vaSelectVideos_Sheet1.RowCount = 1 AndAlso F.mtxtOrigVidStartDate.MaskCompleted))
        ' OnCellClick is protected, so it is invoked by reflection to act as a click on the first
        ' cell, which loads the video's 10-second duration into SP.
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
        ' 07:00:02 to 07:00:06 is 4 seconds, and the range allows a second either way.
        Assert.InRange(fnProbeSeconds(sTrimmed), 3.0, 5.0)
        Assert.Equal(2, F.vaSelectVideos_Sheet1.RowCount)
    End Sub

    <Fact>
    Public Sub Trim_ExitDuringTheTrim_StopsItBeforeLeaving()
        Dim F = fnOpenOnVideo()
        Dim bClicked, bStartupShown, bTrimOverAtStartup As Boolean
        Dim Startup As frmStartup = Nothing
        ' A 1 ms timer waits for the wait cursor, which shows the trim is under way, and clicks
        ' Exit while btnTrim's click has not yet returned.
        Dim T As New Timer With {.Interval = 1}
        AddHandler T.Tick, Sub()
                               If Not bClicked AndAlso F.Cursor = Cursors.WaitCursor Then
                                   bClicked = True
                                   ClickAndCatch(F.btnExit, "frmStartup", Sub(S)
                                                                             bStartupShown = True
                                                                             bTrimOverAtStartup = F.Cursor <> Cursors.WaitCursor
                                                                         End Sub)
                               End If
                               If Startup IsNot Nothing Then Exit Sub
                               ' This catches a Startup Options that ClickAndCatch did not catch,
                               ' and records whether the trim was already over when it showed.
                               Startup = Application.OpenForms.OfType(Of frmStartup).FirstOrDefault(Function(x) x.Visible AndAlso x.Text.Contains("[Ver "))
                               If Startup Is Nothing Then Exit Sub
                               If Not bStartupShown Then bTrimOverAtStartup = F.Cursor <> Cursors.WaitCursor
                               bStartupShown = True
                               Startup.Close()
                           End Sub
        T.Start()
        F.btnTrim.PerformClick()
        T.Stop()
        Startup.Dispose()
        Assert.True(bClicked)
        Assert.True(bStartupShown)
        Assert.True(bTrimOverAtStartup)
        Assert.True(F.IsDisposed)
    End Sub

    <Fact>
    Public Sub TreeLabelEdit_MakesAFolderInTheSelectedOne_CancelKeepsTheName()
        Directory.CreateDirectory(gsVideoFolder & "Day1")
        Dim F As New frmTrimVideo
        F.Show()
        ' The root node and its single child Day1 show once the tree has loaded the video folder.
        Assert.True(WaitFor(Function() F.TreeView1.Nodes.Count = 1 AndAlso F.TreeView1.Nodes(0).Nodes.Count = 1))
        Dim Day1 = F.TreeView1.Nodes(0).Nodes(0)
        F.TreeView1.SelectedNode = Day1
        Day1.BeginEdit()
        ' Escape in the edit box cancels the edit.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.TreeView1.Controls.OfType(Of TextBox).Single(), {New KeyEventArgs(Keys.Escape)})
        Assert.Equal("Day1", Day1.Text)
        Assert.Empty(Day1.Nodes)
        ' Selecting Day1 pointed SP at its folder with a trailing separator, and the cancelled
        ' edit left that path as it was.
        Assert.Equal(gsVideoFolder & "Day1" & Path.DirectorySeparatorChar, SP.OrigVideoFileFullPath)

        Day1.BeginEdit()
        F.TreeView1.Controls.OfType(Of TextBox).Single().Text = "Study 7"
        ' Ending the edit with a new label makes that folder inside Day1 and points SP at it,
        ' while Day1 keeps its own label.
        Day1.EndEdit(False)
        Dim sNew = gsVideoFolder & Path.Combine("Day1", "Study 7")
        Assert.True(Directory.Exists(sNew))
        Assert.Equal(sNew & Path.DirectorySeparatorChar, SP.OrigVideoFileFullPath)
        Assert.Equal("Day1", Day1.Text)

        ' The placeholder of a folder that could not be read.
        F.TreeView1.SelectedNode = Day1.Nodes.Add("Access Denied")
        ' Selecting that placeholder leaves SP on the last real folder.
        Assert.Equal(sNew & Path.DirectorySeparatorChar, SP.OrigVideoFileFullPath)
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
