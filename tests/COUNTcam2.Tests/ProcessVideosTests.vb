Imports NPOI.HSSF.UserModel

Public Class ProcessVideosTests
    Inherits FormTest

    <Fact>
    Public Sub SelectVideos_ListsTheFolderByName_NextRecordsTheSelection()
        ' b.mp4 is made before a.mp4, so the expected a-then-b order can only come from sorting by
        ' name.
        MakeVideo(gsVideoFolder & "b.mp4", 1)
        MakeVideo(gsVideoFolder & "a.mp4", 1)
        SP.OrigVideoFileFullPath = SYS.LocalVideoFilePath
        Dim F As New frmSelectVideos
        F.Show()
        Assert.True(WaitFor(Function() F.lblStatus.Text = "Click on each video you want included."))
        Assert.Equal(2, F.vaSelectVideos.Rows.Count)
        ' FormattedValue gives the text each row shows in column 0.
        Assert.Equal({"a.mp4", "b.mp4"}, {F.vaSelectVideos.Rows(0).Cells(0).FormattedValue, F.vaSelectVideos.Rows(1).Cells(0).FormattedValue})

        F.btnSelectAll.PerformClick()
        Dim iNumAtNext As Integer
        ' The count is read inside the callback for frmSnapVideoImage, so it is the value in place
        ' when Next moves on.
        Assert.True(ClickAndCatch(F.btnNext, "frmSnapVideoImage", Sub(Snap) iNumAtNext = SP.NumVideosToCompress(1)))
        Assert.Equal(2, iNumAtNext)
        ' Skip(1) drops the empty slot 0 of the list.
        Assert.Equal({"a.mp4", "b.mp4"}, SP.OrigVideoList.Skip(1))
        Dim sFolder = fnCheckForTrailingSlash(SYS.LocalVideoFilePath)
        ' The paths are indexed (video, camera): videos 1 and 2 of camera 1, each a full path
        ' under the folder with its trailing separator.
        Assert.Equal({sFolder & "a.mp4", sFolder & "b.mp4"}, {SP.VideosToCompressPath(1, 1), SP.VideosToCompressPath(2, 1)})
    End Sub

    <Fact>
    Public Sub SelectVideos_LabelEditMakesAFolderInTheSelectedOne_PlaceholderListsNothing()
        ' An empty file is enough, because this test only makes and lists folders.
        File.WriteAllText(gsVideoFolder & "a.mp4", "")
        SP.OrigVideoFileFullPath = SYS.LocalVideoFilePath
        Dim F As New frmSelectVideos
        F.Show()
        Assert.True(WaitFor(Function() F.lblStatus.Text = "Click on each video you want included."))
        Dim Root = F.TreeView1.SelectedNode
        Root.BeginEdit()
        F.TreeView1.Controls.OfType(Of TextBox).Single().Text = "Study 7"
        ' In this tree a label edit makes a new folder under the selected one; Root keeps its
        ' text, as checked below.
        Root.EndEdit(False)
        Dim sNew = fnCheckForTrailingSlash(gsVideoFolder & "Study 7")
        Assert.True(Directory.Exists(sNew))
        Assert.Equal(sNew, SP.OrigVideoFileFullPath)
        ' The camera's computer folder and the source folder both move to the new folder, each
        ' with a trailing separator.
        Assert.Equal(sNew, SP.ComputerVideoFileFullPath(SP.CameraNum))
        ' The new folder is empty, so the grid has no rows.
        Assert.Equal(0, F.vaSelectVideos_Sheet1.RowCount)
        Assert.Equal(fnStripTrailingSlash(gsVideoFolder), Root.Text)

        ' The placeholder of a folder that could not be read.
        F.TreeView1.SelectedNode = Root.Nodes.Add("Access Denied")
        ' Selecting a node that is not a folder leaves the path on Study 7.
        Assert.Equal(sNew, SP.OrigVideoFileFullPath)
    End Sub

    ''' <summary>The study screen for camera 1 of 1 in the video folder, order number A1 entered.</summary>
    Private Function fnOpenEnterStudyParms() As frmEnterStudyParms
        SP.CameraNum = 1
        SP.NumCameras = 1
        SP.ComputerVideoFileFullPath(1) = SYS.LocalVideoFilePath
        ' A blank 64 × 48 bitmap gives the save a picture to put in the workbook; one picture is
        ' counted later.
        SP.SnappedImage = New Bitmap(64, 48)
        Dim F As New frmEnterStudyParms
        F.Show()
        ' The order number names the study folder and the file prefix, for example A1/Main at
        ' 1st/A1-Main at 1st.xls.
        F.txtOrderNumber.Text = "A1"
        Return F
    End Function

    <Fact>
    Public Sub EnterStudyParms_Save_WritesTheFieldsAndImageIntoTheChosenTemplate()
        Dim F = fnOpenEnterStudyParms()
        F.txtIntersectionName.Text = "Main at 1st"
        F.txtCity.Text = "Rivertown"
        F.txtState.Text = "FL"
        F.txtNBStreet.Text = "Main"
        F.txtSBStreet.Text = "Main"
        F.txtEBStreet.Text = "1st"
        F.txtWBStreet.Text = "1st"
        ' Only the digits are typed; the saved sheet holds "12152026" as 12/15/2026 and "070000"
        ' as 07:00:00.
        F.mtxtStartDate.Text = "12152026"
        F.mtxtStartTime.Text = "070000"
        F.mtxtEndDate.Text = "12162026"
        F.mtxtEndTime.Text = "160000"
        ' The Save button is green while the fields are filled and turns pink once the order
        ' number is cleared.
        Assert.Equal(Color.LightGreen, F.btnSave.BackColor)
        F.txtOrderNumber.Text = ""
        Assert.Equal(Color.LightPink, F.btnSave.BackColor)
        F.txtOrderNumber.Text = "A1"
        ' Index 1 picks the class count whose template titles the sheet "Three Class Count".
        F.cmbClassCount.SelectedIndex = 1
        F.btnSave.PerformClick()
        ' The second save must not nest another A1 folder inside the study folder, as checked at
        ' the end.
        F.btnSave.PerformClick()

        Assert.Equal("Click 'Select More Videos' or 'Compress Videos' next.", F.lblStatus.Text)
        Dim sFile = gsVideoFolder & Path.Combine("A1", "Main at 1st", "A1-Main at 1st.xls")
        Using fs As New FileStream(sFile, FileMode.Open, FileAccess.Read)
            Dim Wb As New HSSFWorkbook(fs)
            Dim Sh = Wb.GetSheetAt(0)
            Assert.Equal("Three Class Count", Sh.GetRow(0).GetCell(3).StringCellValue)
            ' Rows 0 to 6 of column 1 hold the seven text fields in entry order.
            Assert.Equal({"Main at 1st", "Rivertown", "FL", "Main", "Main", "1st", "1st"}, Enumerable.Range(0, 7).Select(Function(r) Sh.GetRow(r).GetCell(1).StringCellValue))
            ' The start date and time are in row 1 and the end date and time in row 3, in columns
            ' 5 and 6.
            Assert.Equal({"12/15/2026", "07:00:00", "12/16/2026", "16:00:00"}, {Sh.GetRow(1).GetCell(5).StringCellValue, Sh.GetRow(1).GetCell(6).StringCellValue, Sh.GetRow(3).GetCell(5).StringCellValue, Sh.GetRow(3).GetCell(6).StringCellValue})
            Assert.Equal(1, Wb.GetAllPictures().Count)
        End Using
        Assert.True(F.btnCompressVideos.Visible)
        Assert.False(Directory.Exists(gsVideoFolder & Path.Combine("A1", "Main at 1st", "A1")))
    End Sub

    <Fact>
    Public Sub EnterStudyParms_Save_WithoutTheTemplate_SaysSoAndWritesNothing()
        ' With the class count left at its default, saving needs the two-class template that is
        ' removed here.
        File.Delete(fnLocalPath("C:\Users\Public\Documents\COUNTcam\2_Class_Template.xls"))
        Dim F = fnOpenEnterStudyParms()
        F.txtIntersectionName.Text = "Main"
        ' A message box comes up instead of a save.
        Assert.True(ClickAndCatch(F.btnSave, "MessageBoxForm"))
        Assert.False(Directory.Exists(gsVideoFolder & "A1"))
        Assert.False(F.btnCompressVideos.Visible)
    End Sub

    <Fact>
    Public Sub ProcessVideosOnCameras_NoCamera_ListCamerasFindsNone()
        Dim F As New frmProcessVideosOnCameras
        F.Show()
        Assert.True(WaitFor(Function() F.lblStatus.Text.StartsWith("Plug one or more cameras")))
        ' As left by an earlier listing of a camera that is now unplugged.
        F.frCamera1.Visible = True
        ' Listing with no camera plugged in must set the count to zero and hide the frame left
        ' showing.
        F.btnListCameras.PerformClick()
        Assert.Equal(0, SP.NumCameras)
        Assert.False(F.frCamera1.Visible)
        Assert.Equal("Click on a Process Data button to go to the Select Videos screen.", F.lblStatus.Text)
    End Sub
End Class
