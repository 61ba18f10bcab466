Imports LogicNP.FolderViewControl

Public Class MoveVideosTests
    Inherits FormTest

    ''' <summary>
    ''' Column 0 of every row, in row order, gives the file names the grid shows.
    ''' </summary>
    Private Function fnGridNames(F As frmMoveVideos) As String()
        Return Enumerable.Range(0, F.vaComputerVideos_Sheet1.RowCount).Select(Function(r) F.vaComputerVideos_Sheet1.Cells(r, 0).Text).ToArray()
    End Function

    <Fact>
    Public Sub GridFollowsTheSelectedFolder_NewFolderIsNamedOnDisk()
        File.WriteAllText(gsVideoFolder & "top.mp4", "")
        Directory.CreateDirectory(gsVideoFolder & "Day1")
        File.WriteAllText(gsVideoFolder & Path.Combine("Day1", "d1.mp4"), "")
        Dim F As New frmMoveVideos
        F.Show()
        Assert.True(WaitFor(Function() F.lblStatus.Text.StartsWith("Plug one or more cameras")))
        ' Day1/d1.mp4 is not listed, so the grid shows only the selected folder's own files.
        Assert.Equal({"top.mp4"}, fnGridNames(F))

        ' At start the selected node is the video folder, and Day1 is among its children; Single
        ' fails unless exactly one child matches.
        Dim Day1 = F.fldrView1.SelectedNode.Nodes.OfType(Of FOVTreeNode).Single(Function(n) n.Text = "Day1")
        F.fldrView1.SelectedNode = Day1
        Assert.Equal({"d1.mp4"}, fnGridNames(F))
        ' A node's Path has no trailing separator, while the text box shows the folder with one.
        Assert.Equal(fnCheckForTrailingSlash(Day1.Path), F.txtCurVideoFolderPath.Text)

        F.btnCreateNewFolder.PerformClick()
        Dim Edit = F.fldrView1.Controls.OfType(Of TextBox).Single()
        Edit.Text = "Study 7"
        ' EndEdit(False) commits the typed name instead of canceling it.
        F.fldrView1.SelectedNode.EndEdit(False)
        Assert.True(Directory.Exists(Path.Combine(Day1.Path, "Study 7")))
        ' The rename moved the new folder instead of making a second one.
        Assert.False(Directory.Exists(Path.Combine(Day1.Path, "New Folder")))
        Assert.Contains("Study 7", F.fldrView1.GetNode(Day1.Path, True).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
    End Sub

    <Fact>
    Public Sub Enter_WithNoFolderSelected_KeepsTheFolder()
        Dim sOther = fnLocalPath("C:\Program Files\")
        Dim F As New frmMoveVideos
        F.Show()
        Assert.True(WaitFor(Function() F.lblStatus.Text.StartsWith("Plug one or more cameras")))
        ' As Change Starting Folder In Tree does with a folder that does not hold the local video folder.
        Dim Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' Private members are reached by reflection; a misspelt name makes GetField return Nothing
        ' and the SetValue call fail.
        GetType(frmMoveVideos).GetField("gsCurTopOfTreeFolder", Flags).SetValue(F, sOther)
        GetType(frmMoveVideos).GetMethod("LoadComputerVideoFileTree", Flags).Invoke(F, Nothing)
        ' The video folder lies outside the new top folder, so no node is selected.
        Assert.Null(F.fldrView1.SelectedNode)
        ' OnKeyUp is protected, so it is found through reflection; calling it on F still runs the
        ' form's own override, if it has one.
        GetType(Form).GetMethod("OnKeyUp", Flags).Invoke(F, {New KeyEventArgs(Keys.Enter)})
        Assert.Equal(sOther, F.txtCurVideoFolderPath.Text)
    End Sub
End Class
