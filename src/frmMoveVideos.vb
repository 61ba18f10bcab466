' Lets the user move video files from removable camera drives into a folder on the computer. After
' the form is shown, a one-shot timer loads a folder tree and a grid of the videos in the chosen
' computer folder. The List Cameras button scans removable drives for a DV\Movie folder and fills
' up to four camera grids. The Move button moves the selected camera rows into the folder held in
' SP.ComputerVideoFileFullPath(SP.CameraNum), which tree selection, the Enter key and folder
' renames all set before reloading the computer grid. gbDisableEvents and gbEditFolderNameMode
' make tree events return early while the code itself is changing the tree.
Option Explicit On
Option Strict On

Imports System.IO
Imports FarPoint.Win.Spread
Imports LogicNP.FolderViewControl

Public Class frmMoveVideos
    Dim gSelectedRow As Short
    ''' <summary>
    ''' While True, fldrView1_AfterSelect returns at once, so setting RootFolder and SelectedNode in
    ''' code does not reload the grid once per event.
    ''' </summary>
    Private gbDisableEvents As Boolean
    ''' <summary>
    ''' Set by btnCreateNewFolder_Click and cleared only by the next AfterLabelEdit; until then,
    ''' tree selections are ignored.
    ''' </summary>
    Dim gbEditFolderNameMode As Boolean
    Dim gbOkToMoveFiles As Boolean
    Dim gLastNode As TreeNode = Nothing
    Dim gCurSelectedStudyNum As Short
    Dim gLastSelectedStudyNum As Short
    Dim gCurDataFileNode As TreeNode
    ''' <summary>
    ''' Empty until the first tree load, which fills it from SYS.LocalVideoFilePath; a folder picked
    ''' in the dialog is stored with a trailing separator.
    ''' </summary>
    Dim gsCurTopOfTreeFolder As String
    Public gFontNormal As Font = New Font("Arial", 9, FontStyle.Bold)
    Public gFontSelected As Font = New Font("Arial", 11, FontStyle.Bold)
    Public gFontFilename As Font = New Font("Arial", 8.25!, FontStyle.Bold)
    ''' <summary>
    ''' Each gbClearN is True when the next click of button N should clear the selection;
    ''' ToggleSelectClearButton flips it together with the button text.
    ''' </summary>
    Public gbClear1 As Boolean
    Public gbClear2 As Boolean
    Public gbClear3 As Boolean
    Public gbClear4 As Boolean

Private Sub frmMoveVideos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim iHt, iWd As Integer
    Dim iTop, iLeft As Integer

    Dim currScreen As Screen = Screen.PrimaryScreen
    iWd = currScreen.Bounds.Width
    iHt = currScreen.Bounds.Height
    ' Centres the form on the primary screen, e.g. a 1920-wide screen and an 800-wide form give a
    ' left offset of 560.
    iLeft = CInt((iWd - Me.Width) / 2)
    iTop = CInt((iHt - Me.Height) / 2)

    ' set the startup form position
    Me.Show()
    ' Pumps the quit message that the form closed before this one left, so this modal form stays.
    Application.DoEvents()
    Me.StartPosition = FormStartPosition.Manual
    Me.Location = currScreen.Bounds.Location + CType(New Drawing.Point(iLeft, iTop), Drawing.Size)

    ' The half-second delay lets the shown form paint before the slower tree and grid loading runs
    ' in the tick.
    Timer1.Interval = 500
    Timer1.Enabled = True
End Sub

Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    ' Disabled first, so the tick runs only once.
    Timer1.Enabled = False
    SP.CameraNum = 1
    ' Without Preserve this clears the array and leaves indices 0 and 1; only element 1, matching
    ' CameraNum, is used by this form.
    ReDim SP.ComputerVideoFileFullPath(1)
    LoadComputerVideoFileTree()
    ShowStatusMessage(1)
End Sub
Private Sub InitControls()
    FindCameras()
    ListCameras()
    LoadVideoFileNamesToGrids()
    ShowStatusMessage(2)
End Sub

Private Sub LoadComputerVideoFileTree()
    ' The flag is set before the tree changes and cleared only after the grid has loaded.
    gbDisableEvents = True
    If gsCurTopOfTreeFolder = "" Then
        gsCurTopOfTreeFolder = SYS.LocalVideoFilePath
        txtCurVideoFolderPath.Text = gsCurTopOfTreeFolder
    End If
    fldrView1.RootFolder = gsCurTopOfTreeFolder

    Dim theNode As FOVTreeNode = fldrView1.GetNode(SYS.LocalVideoFilePath, True)
    fldrView1.SelectedNode = theNode
    fldrView1.Visible = True

    txtCurVideoFolderPath.Text = fldrView1.RootFolder
    ' The destination becomes the top of the tree, not the node just selected, until the user
    ' picks another folder.
    SP.ComputerVideoFileFullPath(SP.CameraNum) = gsCurTopOfTreeFolder
    LoadCOUNTcamVideosToGrid()
    gbDisableEvents = False
End Sub

Private Sub LoadCOUNTcamVideosToGrid()
    Dim iRow As Short
    Dim iCol As Short
    Dim sVideoPath As String = ""
    Dim CurCell As Cell
    sVideoPath = SP.ComputerVideoFileFullPath(SP.CameraNum)

    Dim di As New IO.DirectoryInfo(sVideoPath)

    ' The folder is read once, when the query is built; files.Count and the loop below each filter
    ' and sort that same listing. Only all-lowercase or all-uppercase extensions match, so
    ' "clip.Mp4" is left out.
    Dim files = From file In di.GetFiles()
                Where _
                    file.Extension = ".mp4" OrElse
                    file.Extension = ".asf" OrElse
                    file.Extension = ".MP4" OrElse
                    file.Extension = ".ASF"
                Order By file.Name
                Select file
    With vaComputerVideos
        .Visible = True

        Dim sh = vaComputerVideos.ActiveSheet
        sh.RowCount = files.Count


        'Load videos
        For Each fi In files
            ' iRow starts at 0 and is raised before use, so the first file goes to sheet row 0.
            iRow = CShort(iRow + 1)
            iCol = 0
            CurCell = sh.Cells(iRow - 1, iCol)
            CurCell.Text = fi.Name

            iCol = 1
            CurCell = sh.Cells(iRow - 1, iCol)
            ' Size in whole millions of bytes, e.g. 25,600,000 bytes shows as 25.
            CurCell.Text = CType(Int(fi.Length / 1000000), String)
        Next
    End With
End Sub

Private Sub ChangeTopOfTreeFolder()
    With Me.diaComputerVideoPath
        .SelectedPath = fnLocalPath("C:\")
        If .ShowDialog = DialogResult.OK Then
            Dim tpath As String = .SelectedPath
            ' For "D:\Videos" the last character is not a separator, so the path becomes
            ' "D:\Videos\"; "D:\" is kept as it is. Cancelling the dialog leaves the tree
            ' unchanged.
            Dim ln As Short = CShort(Len(tpath))
            'Make sure path ends with the separator
            If (Mid(tpath, ln, 1) <> IO.Path.DirectorySeparatorChar) Then
                tpath = tpath & IO.Path.DirectorySeparatorChar
            End If
            gsCurTopOfTreeFolder = tpath
            LoadComputerVideoFileTree()
        End If
    End With
End Sub

Private Sub FindCameras()
    Dim drv As DriveInfo
    Dim sVideoDir As String
    Dim iCam As Short
    Dim cam(8) As String

    ' Found cameras fill cam from index 1 upward, so iCam - 1 is the number found.
    iCam = 1
    For Each drv In My.Computer.FileSystem.Drives
        If drv.IsReady Then
            If drv.DriveType = DriveType.Removable Then
                sVideoDir = fnLocalPath(drv.Name & "\DV\Movie\")
                If Directory.Exists(sVideoDir) Then
                    ' Stored paths end with a separator because MoveFiles and the grids append
                    ' file names directly to them.
                    cam(iCam) = fnLocalPath(drv.Name & "DV\Movie\")
                    iCam += CShort(1)
                End If
            End If
        End If
    Next
    SP.NumCameras = CShort(iCam - 1)

    'Show only the cameras that were found
    cmbCamera1.Items.Clear()
    cmbCamera2.Items.Clear()
    cmbCamera3.Items.Clear()
    cmbCamera4.Items.Clear()
    ' Every combo lists every found camera path, and combo N starts on camera N, so the user can
    ' point any frame at a different drive.
    For iCam = 1 To SP.NumCameras
        cmbCamera1.Items.Add(cam(iCam))
        cmbCamera2.Items.Add(cam(iCam))
        cmbCamera3.Items.Add(cam(iCam))
        cmbCamera4.Items.Add(cam(iCam))
    Next
    If SP.NumCameras > 0 Then cmbCamera1.Text = cam(1)
    If SP.NumCameras > 1 Then cmbCamera2.Text = cam(2)
    If SP.NumCameras > 2 Then cmbCamera3.Text = cam(3)
    If SP.NumCameras > 3 Then cmbCamera4.Text = cam(4)
End Sub

Private Sub ListCameras()
    ' A camera no longer found has its frame hidden again.
    frCamera1.Visible = SP.NumCameras > 0
    frCamera2.Visible = SP.NumCameras > 1
    frCamera3.Visible = SP.NumCameras > 2
    frCamera4.Visible = SP.NumCameras > 3
End Sub

Private Sub LoadVideoFileNamesToGrids()
    ' Each grid is filled from its combo's current text, so the grid follows whatever path the
    ' user left in that combo.
    If SP.NumCameras > 0 Then UpdateVideoFileGrid(vaCam1.ActiveSheet, cmbCamera1.Text)
    If SP.NumCameras > 1 Then UpdateVideoFileGrid(vaCam2.ActiveSheet, cmbCamera2.Text)
    If SP.NumCameras > 2 Then UpdateVideoFileGrid(vaCam3.ActiveSheet, cmbCamera3.Text)
    If SP.NumCameras > 3 Then UpdateVideoFileGrid(vaCam4.ActiveSheet, cmbCamera4.Text)
End Sub

Private Sub UpdateVideoFileGrid(ByVal vaX As FarPoint.Win.Spread.SheetView, ByVal sVideoPath As String)
    Dim iRow As Short
    Dim iCol As Short
    Dim CurCell As Cell

    Dim di As New IO.DirectoryInfo(sVideoPath)

    Dim files = From file In di.GetFiles()
                Where _
                    file.Extension = ".mp4" OrElse
                    file.Extension = ".asf" OrElse
                    file.Extension = ".MP4" OrElse
                    file.Extension = ".ASF"
                Order By file.Name
                Select file

    vaX.RowCount = files.Count

    'Load videos
    For Each fi In files
        iRow = CShort(iRow + 1)
        iCol = 0
        CurCell = vaX.Cells(iRow - 1, iCol)
        CurCell.Text = fi.Name

        iCol = 1
        CurCell = vaX.Cells(iRow - 1, iCol)
        CurCell.Text = CType(Int(fi.Length / 1000000), String)
    Next
End Sub

Private Sub MoveAllFiles()
    ' All cameras move into the same computer folder, in order 1 to 4; message 2 then replaces the
    ' last "Moving..." text.
    If SP.NumCameras > 0 Then MoveFiles(vaCam1_Sheet1, cmbCamera1.Text)
    If SP.NumCameras > 1 Then MoveFiles(vaCam2_Sheet1, cmbCamera2.Text)
    If SP.NumCameras > 2 Then MoveFiles(vaCam3_Sheet1, cmbCamera3.Text)
    If SP.NumCameras > 3 Then MoveFiles(vaCam4_Sheet1, cmbCamera4.Text)
    ShowStatusMessage(2)
End Sub

Private Sub MoveFiles(ByVal vaX As FarPoint.Win.Spread.SheetView, ByVal sCameraPath As String)
    Dim CurCell As Cell
    Dim sSelFile As String
    Dim sVideoFilePath As String = SP.ComputerVideoFileFullPath(SP.CameraNum)
    Dim sVideoFileFullPath As String

    Dim iRow As Short
    Dim iCol As Short
    With vaX
        Dim rCount = .RowCount
        ' Holds the names actually moved; it has rCount + 1 slots, enough for every row.
        Dim arr(rCount) As String
        Dim iRowMoved As Short = 0
        iCol = 0
        For iRow = 0 To CShort(.RowCount - 1)
            If .IsAnyCellInRowSelected(iRow) Then
                CurCell = .Cells(iRow, iCol)
                sSelFile = CurCell.Text
                sVideoFileFullPath = sCameraPath & sSelFile
                sVideoFilePath = SP.ComputerVideoFileFullPath(SP.CameraNum) & sSelFile
                ' A file whose name already exists in the destination is not moved, and its row
                ' stays in the camera grid.
                If (File.Exists(sVideoFilePath)) Then
                Else
                    lblStatus.Text = "Moving " & sSelFile & ". Please wait..."
                    ' Lets the label repaint before the move, which blocks the form until it
                    ' finishes.
                    Application.DoEvents()
                    FileIO.FileSystem.MoveFile(sVideoFileFullPath, sVideoFilePath)
                    arr(iRowMoved) = sSelFile
                    iRowMoved = CShort(iRowMoved + 1)
                End If
            End If
        Next

        ' Rows are removed only after the selection pass so the row indices scanned above do not
        ' shift mid-loop. Each name removes its first matching row, and Exit For leaves the inner
        ' loop right after RemoveRows changes the row count.
        For i = 0 To iRowMoved - 1
            For iRow = 0 To CShort(.RowCount - 1)
                CurCell = .Cells(iRow, iCol)
                If CurCell.Text = arr(i) Then
                    .RemoveRows(iRow, 1)
                    Exit For
                End If
            Next
        Next
    End With

    '--- Load new videos
    LoadCOUNTcamVideosToGrid()
End Sub

Private Sub SelectAllVideos(ByVal CamNum As Short, ByVal bClear As Boolean)
    Dim iCol As Short = 0
    Dim iRow As Short
    Dim vaX As SheetView


    ' Any number other than 2, 3 or 4 uses camera 1's sheet.
    Select Case CamNum
        Case 1
            vaX = vaCam1_Sheet1
        Case 2
            vaX = vaCam2_Sheet1
        Case 3
            vaX = vaCam3_Sheet1
        Case 4
            vaX = vaCam4_Sheet1
        Case Else
            vaX = vaCam1_Sheet1
    End Select

    With vaX
        For iRow = 0 To CShort(.RowCount - 1)
            ' Clearing removes the whole sheet selection; selecting adds column 0 of each row. The
            ' button still toggles when the grid has no rows.
            If bClear = True Then
                .ClearSelection()
            Else
                .AddSelection(iRow, iCol, 1, 1)
            End If
        Next
    End With
    ToggleSelectClearButton(CamNum)
End Sub

Private Sub ToggleSelectClearButton(ByVal CamNum As Short)
    '--- Update select all button text/functionality to clear all
    Select Case CamNum
        Case 1
            If Me.btnSelectClearAll1.Text = "Clear All" Then
                btnSelectClearAll1.Text = "Select All"
                gbClear1 = False
            Else
                btnSelectClearAll1.Text = "Clear All"
                gbClear1 = True
            End If
        Case 2
            If Me.btnSelectClearAll2.Text = "Clear All" Then
                btnSelectClearAll2.Text = "Select All"
                gbClear2 = False
            Else
                btnSelectClearAll2.Text = "Clear All"
                gbClear2 = True
            End If
        Case 3
            If Me.btnSelectClearAll3.Text = "Clear All" Then
                btnSelectClearAll3.Text = "Select All"
                gbClear3 = False
            Else
                btnSelectClearAll3.Text = "Clear All"
                gbClear3 = True
            End If
        Case 4
            If Me.btnSelectClearAll4.Text = "Clear All" Then
                btnSelectClearAll4.Text = "Select All"
                gbClear4 = False
            Else
                btnSelectClearAll4.Text = "Clear All"
                gbClear4 = True
            End If
    End Select
End Sub

Private Sub ShowStatusMessage(ByVal MsgNum As Short)
    Dim sMsg As String

    ' Messages 0 and 3 to 5, and any other number, give empty text, which hides the label.
    Select Case MsgNum
        Case 0 : sMsg = ""
        Case 1 : sMsg = "Plug one or more cameras into the computer then click the List Cameras button."
        Case 2 : sMsg = "Click on Video Files you want to move, then click Move button."
        Case 3 : sMsg = ""
        Case 4 : sMsg = ""
        Case 5 : sMsg = ""
        Case Else : sMsg = ""
    End Select

    If sMsg = "" Then
        lblStatus.Visible = False
        lblStatus.Text = ""
    Else
        lblStatus.Visible = True
        lblStatus.Text = sMsg
    End If
    Application.DoEvents()
End Sub

Private Sub fldrView1_AfterSelect(ByVal sender As Object, ByVal e As LogicNP.FolderViewControl.FolderViewEventArgs) Handles fldrView1.AfterSelect
    If gbDisableEvents = True Then Exit Sub
    If gbEditFolderNameMode = True Then Exit Sub


    Dim sNewFolder As String = e.Node.Path
    ' The selected folder becomes the move destination, stored with a trailing slash so file names
    ' can be appended directly.
    SP.ComputerVideoFileFullPath(SP.CameraNum) = fnCheckForTrailingSlash(sNewFolder)
    txtCurVideoFolderPath.Text = SP.ComputerVideoFileFullPath(SP.CameraNum)
    LoadCOUNTcamVideosToGrid()
End Sub

Private Sub frmMoveVideos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
    ' KeyPreview is on, so Enter is seen here from any control on the form.
    ' No node is selected when the tree's top folder does not hold the local video folder.
    If e.KeyCode = Keys.Enter AndAlso fldrView1.SelectedNode IsNot Nothing Then
        SP.ComputerVideoFileFullPath(SP.CameraNum) = fnCheckForTrailingSlash(fldrView1.SelectedNode.Path)
        txtCurVideoFolderPath.Text = SP.ComputerVideoFileFullPath(SP.CameraNum)
        LoadCOUNTcamVideosToGrid()
    End If
End Sub

Private Sub fldrView1_AfterLabelEdit(ByVal sender As Object, ByVal e As LogicNP.FolderViewControl.FolderViewNodeLabelEditEventArgs) Handles fldrView1.AfterLabelEdit
    ' The first label edit after btnCreateNewFolder_Click only ends that mode, leaving the
    ' destination as it was.
    If gbEditFolderNameMode = True Then
        gbEditFolderNameMode = False
        Exit Sub
    End If

    ' A Nothing label means the edit was cancelled, so nothing changes.
    If e.Label Is Nothing Then Exit Sub
    Dim sOldPath As String = SP.ComputerVideoFileFullPath(SP.CameraNum)
    Dim sOldPathNoBackSlash As String = fnStripTrailingSlash(sOldPath)
    ' The new name is applied to the current destination folder, e.g. "D:\Videos\Site1\" with
    ' label "Site2" gives "D:\Videos\Site2\".
    Dim sOldParentPath As String = IO.Directory.GetParent(sOldPathNoBackSlash).FullName
    Dim sNewPath As String = sOldParentPath & IO.Path.DirectorySeparatorChar & e.Label & IO.Path.DirectorySeparatorChar
    If (Not IO.Directory.Exists(sNewPath)) Then
        '--- COUNTcam is not going to create empty folders.
        '--- User must copy video files to folder created by user in File Manager. After that, user can name the new folder in COUNT
    End If

    SP.ComputerVideoFileFullPath(SP.CameraNum) = fnCheckForTrailingSlash(sNewPath)
    txtCurVideoFolderPath.Text = SP.ComputerVideoFileFullPath(SP.CameraNum)
    Application.DoEvents()
    fldrView1.RefreshTree()
    fldrView1.Update()
    fldrView1.Refresh()
    ' The tree is rebuilt before the renamed folder is selected, and the node path is given
    ' without its trailing slash.
    fldrView1.SelectNode(fnStripTrailingSlash(sNewPath), False)
    LoadCOUNTcamVideosToGrid()

End Sub

Private Sub btnCreateNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateNewFolder.Click
    ' Set before CreateNewFolder so the selection and the label edit it triggers do not change the
    ' destination.
    gbEditFolderNameMode = True
    Dim node = fldrView1.CreateNewFolder(True)
    fldrView1.SelectedNode = node
End Sub

Private Sub btnChangeTopOfTreePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeTopOfTreePath.Click
    ChangeTopOfTreeFolder()
End Sub

Private Sub btnSelectClearAll1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectClearAll1.Click
    SelectAllVideos(1, gbClear1)
End Sub

Private Sub btnSelectClearAll2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectClearAll2.Click
    SelectAllVideos(2, gbClear2)
End Sub

Private Sub btnSelectClearAll3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectClearAll3.Click
    SelectAllVideos(3, gbClear3)
End Sub

Private Sub btnSelectClearAll4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectClearAll4.Click
    SelectAllVideos(4, gbClear4)
End Sub

Private Sub btnListCameras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListCameras.Click
    InitControls()
End Sub

Private Sub btnMoveFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveFiles.Click
    MoveAllFiles()
End Sub

Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
    Me.Close()
    Me.Dispose()
    ' ShowDialog blocks inside this click handler until the startup form closes.
    frmStartup.ShowDialog()
End Sub

End Class
