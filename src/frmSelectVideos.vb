' Lets the user pick video files for the current camera from a folder tree and a grid listing the
' videos in the selected folder. Loading is put off by a one-second timer to Init, which reserves
' the camera's slot in the shared SP state, builds the tree, selects the folder matching
' SP.OrigVideoFileFullPath and fills the grid. Selecting a tree node rewrites
' SP.OrigVideoFileFullPath and the camera's path, then relists the grid. Next copies the selected
' grid rows into SP's per-camera lists before the form is disposed and the join or snap screen
' opens.
Imports System.IO
Imports FarPoint.Win.Spread

Public Class frmSelectVideos
    Dim gSelectedRow, gCurSelectedStudyNum, gLastSelectedStudyNum As Int16
    ''' <summary>
    ''' True while Init builds and selects the tree, so AfterSelect and AfterLabelEdit ignore
    ''' selection changes made by code; ChangeTopOfTreeFolder does not set it, so that reload does
    ''' run AfterSelect.
    ''' </summary>
    Dim gbDisableEvents As Boolean
    ''' <summary>
    ''' Node highlighted by the last UpdateTree, whose colours are reset when another node is
    ''' highlighted.
    ''' </summary>
    Dim gLastNode As TreeNode = Nothing
    ''' <summary>
    ''' Node LoadTree selects after building: the root, or the last folder found whose name matches
    ''' the last folder of SP.OrigVideoFileFullPath.
    ''' </summary>
    Dim gCurDataFileNode As TreeNode
    ''' <summary>
    ''' Root folder of the tree; when empty, LoadTree falls back to a default folder.
    ''' </summary>
    Dim gsCurTopOfTreeFolder As String
    Public gFontNormal As New System.Drawing.Font("Arial", 9, FontStyle.Bold)
    Public gFontSelected As New System.Drawing.Font("Arial", 11, FontStyle.Bold)
    Public gFontFilename As New System.Drawing.Font("Arial", 8.25, FontStyle.Bold)
    Public gTreeSelectedBackColor As Color = Color.FromArgb(51, 153, 255)

    Private Sub frmSelectVideos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtCurVideoFolderPath.Text = fnStripTrailingSlash(SYS.LocalVideoFilePath)
        ShowStatusMessage(1)
        ' The loading message shows first and Init runs a second later from the timer, so the
        ' window can paint before the whole folder tree is scanned.
        Timer1.Interval = 1000
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Turned off before Init so the tick fires only once.
        Timer1.Enabled = False
        Init()
    End Sub

    Private Sub Init()
        gbDisableEvents = True
        'if doing one camera, then the top of tree is the local top of tree folder, else top of tree is the
        'parent of the C1 camera folder
        If SP.ProcessFromCameraMode Then
            gsCurTopOfTreeFolder = SP.OrigVideoFileFullPath
            SP.ComputerVideoFileFullPath(SP.CameraNum) = fnCheckForTrailingSlash(SYS.LocalVideoFilePath)
        Else
            ' Each non-camera entry into Init adds a camera slot; when coming back from the next
            ' screen, last time's slot is removed first so it is reused. Example: NumCameras 2 and
            ' CameraNum 2 with BackEnabled drop to 1 and 1, then the increments below bring both
            ' back to 2.
            If SP.BackEnabled Then
                SP.NumCameras -= 1
                SP.CameraNum -= 1
                SP.BackEnabled = False
            End If
            gsCurTopOfTreeFolder = SYS.LocalVideoFilePath
            SP.NumCameras += 1
            ' ReDim Preserve can only change an array's last dimension, which is why the camera
            ' number is the second index of these per-camera arrays.
            ReDim Preserve SP.VideosToCompressPath(SP.MaxNumVideosPerCamera, SP.NumCameras)
            ReDim Preserve SP.VideosToCompressLength(SP.MaxNumVideosPerCamera, SP.NumCameras)
            ReDim Preserve SP.ComputerVideoFileFullPath(SP.NumCameras)
            SP.CameraNum += 1
            SP.ComputerVideoFileFullPath(SP.CameraNum) = SYS.LocalVideoFilePath
        End If
        ' Events are still disabled, so LoadTree's selection does not reach AfterSelect;
        ' UpdateTree is called directly to highlight the node and set SP.OrigVideoFileFullPath,
        ' which the grid then lists.
        LoadTree()
        UpdateTree(TreeView1.SelectedNode)
        txtCurVideoFolderPath.Text = gsCurTopOfTreeFolder
        gbDisableEvents = False
        LoadCOUNTcamVideosToGrid()
        ShowStatusMessage(2)
    End Sub

    Private Sub LoadCOUNTcamVideosToGrid()
        Dim i As Int16
        Dim iCol As Int16
        Dim Cell As Cell
        Dim curFolderName As String = ""

        'read files in COUNTcam2 directory

        curFolderName = SP.OrigVideoFileFullPath
        Dim D As New System.IO.DirectoryInfo(curFolderName)
        ' The extension match is case-sensitive, so only all-lower or all-upper .mp4, .asf and
        ' .avi files are listed; a file ending in .Mp4 is skipped.
        Dim Fs = From f In D.GetFiles Where f.Extension = ".mp4" OrElse f.Extension = ".asf" OrElse f.Extension = ".MP4" OrElse f.Extension = ".ASF" OrElse f.Extension = ".AVI" OrElse f.Extension = ".avi" Order By f.Name Select f
        vaSelectVideos.Visible = True
        With vaSelectVideos.ActiveSheet
            'fill spread with all COUNTcam video files in currently selected folder
            .RowCount = Fs.Count
            i = 0
            For Each presentFile In Fs
                i += 1
                iCol = 0
                Cell = .Cells(i - 1, iCol)
                Cell.Text = presentFile.Name
                iCol = 1
                Cell = .Cells(i - 1, iCol)
                ' Size in whole megabytes of 1,000,000 bytes, rounded down: 2,500,000 bytes shows
                ' as 2.
                Cell.Text = Int(presentFile.Length / 1000000)
            Next
        End With
    End Sub
    Private Sub ReadVideoParms(ByRef VP As VideoParameters, sFullName As String)
        VP.VideoFileName = sFullName
    End Sub
    Private Sub LoadTree()
        Dim mainNode = New TreeNode()
        Dim newNode = New TreeNode()

        'treeview should only be for the selected camera
        If gsCurTopOfTreeFolder = "" Then
            gsCurTopOfTreeFolder = fnLocalPath("C:\Users\Public\Documents\COUNTcam")
        End If
        TreeView1.Nodes.Clear()
        ' The root text is a full path without a trailing slash, so a child's FullPath joins it
        ' with the system's separator into an absolute folder path.
        TreeView1.PathSeparator = IO.Path.DirectorySeparatorChar
        mainNode = TreeView1.Nodes.Add(fnStripTrailingSlash(gsCurTopOfTreeFolder))
        gCurDataFileNode = mainNode
        PopulateTreeView(gsCurTopOfTreeFolder, TreeView1.Nodes(0))
        ' When events are enabled, as from ChangeTopOfTreeFolder, this selection runs AfterSelect,
        ' which highlights the node and relists the grid.
        TreeView1.SelectedNode = gCurDataFileNode
        TreeView1.ExpandAll()
    End Sub

    Private Sub PopulateTreeView(ByVal dir As String, ByVal parentNode As TreeNode)
        Dim folder As String = String.Empty
        Dim LastDir As String
        Try
            ' Only the last folder name is compared, not the full path, so with several folders of
            ' that name the one visited last in this depth-first walk becomes the selected node.
            LastDir = fnLastDir(SP.OrigVideoFileFullPath)
            Dim folders() As String = Directory.GetDirectories(dir)
            If Not folders.Length = 0 Then
                Dim childNode As TreeNode = Nothing
                Dim vFolderName As String = String.Empty
                For Each folder In folders
                    'get the directory name...not the foilder
                    vFolderName = Path.GetFileName(folder)
                    childNode = parentNode.Nodes.Add(vFolderName)
                    ' Tag keeps the absolute path, while Text holds only the name that FullPath is
                    ' built from.
                    childNode.Tag = folder
                    ' current file folder
                    If vFolderName = LastDir Then
                        gCurDataFileNode = childNode
                    End If
                    PopulateTreeView(folder, childNode)
                Next
            End If
        Catch UAEx As UnauthorizedAccessException
            parentNode.Nodes.Add("Access Denied")
        End Try
    End Sub

    Private Sub UpdateTree(NewNode As TreeNode)
        Dim NewFullPath As String = ""

        ' Resets the previous node to the unselected colours before the new one is highlighted.
        If IsNothing(gLastNode) Then
        Else
            gLastNode.BackColor = Color.LightYellow
            gLastNode.ForeColor = Color.Blue
        End If

        NewNode.BackColor = gTreeSelectedBackColor
        NewNode.ForeColor = Color.LightYellow
        ' FullPath joins the root text and each node name with the separator, e.g. root D:\Videos
        ' and child Study1 give D:\Videos\Study1; UpdateVideoList appends file names directly to
        ' the stored path, so it needs a trailing separator.
        NewFullPath = NewNode.FullPath
        SP.OrigVideoFileFullPath = fnCheckForTrailingSlash(NewFullPath)
        txtCurVideoFolderPath.Text = SP.OrigVideoFileFullPath
        gLastNode = NewNode
    End Sub

    Private Sub ChangeTopOfTreeFolder()
        diaVideoStudyPath.SelectedPath = fnLocalPath("C:\")
        If diaVideoStudyPath.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim sNewFullPath As String = diaVideoStudyPath.SelectedPath
            Dim iLen As Int16 = Len(sNewFullPath)
            ' Mid at position Len reads the last character; a missing separator is added, so
            ' D:\Videos becomes D:\Videos\.
            If Mid(sNewFullPath, iLen, 1) <> IO.Path.DirectorySeparatorChar Then
                sNewFullPath = sNewFullPath & IO.Path.DirectorySeparatorChar
            End If
            gsCurTopOfTreeFolder = sNewFullPath
            ' SP.OrigVideoFileFullPath is not changed first, so the node matched in the new tree
            ' is found by the previous folder's name.
            LoadTree()
        End If
    End Sub

    Private Sub UpdateVideoList(CamNum As Int16)
        Dim Cell As Cell
        Dim iRow As Int16
        Dim iCol As Int16

        ' All counts are rebuilt from the grid's current selection, so calling this again replaces
        ' the camera's list rather than adding to it.
        SP.CurSelectedVideoNum = 0
        SP.NumVideosLastSelected = 0
        SP.NumVideosToCompress(CamNum) = 0

        Dim iVideoNum As Int16 = 0
        ' The lists are 1-based: iVideoNum is incremented before each write, so index 0 stays empty
        ' and the first selected video is at 1.
        ReDim SP.OrigVideoList(iVideoNum)
        With vaSelectVideos.ActiveSheet
            For iRow = 0 To .RowCount - 1
                ' A row counts when any of its cells is selected, so SelectAllVideos' single
                ' column-0 cell per row marks the whole row.
                If .IsAnyCellInRowSelected(iRow) Then
                    iVideoNum += 1
                    SP.CurSelectedVideoNum += 1
                    SP.NumVideosToCompress(CamNum) += 1  'increment number of videos to compress
                    SP.NumVideosLastSelected += 1
                    ReDim Preserve SP.OrigVideoList(iVideoNum)
                    ReDim Preserve SP.OrigVideoLength(iVideoNum)
                    iCol = 0
                    Cell = .Cells(iRow, iCol)
                    SP.OrigVideoList(iVideoNum) = Cell.Text
                    ' The camera's slot index starts at 1 and must stay within
                    ' SP.MaxNumVideosPerCamera, the first bound of these arrays. Example: rows 0
                    ' and 2 selected in D:\V\ fill slots 1 and 2 with D:\V\ plus each file name.
                    SP.VideosToCompressPath(SP.NumVideosToCompress(CamNum), CamNum) = SP.OrigVideoFileFullPath & Cell.Text
                    iCol = 1
                    Cell = .Cells(iRow, iCol)
                    SP.OrigVideoLength(iVideoNum) = Cell.Text
                    SP.VideosToCompressLength(SP.NumVideosToCompress(CamNum), CamNum) = Cell.Text
                End If
            Next
        End With
    End Sub

    Private Sub SelectAllVideos(bClear As Boolean)
        Dim iRow As Int16
        Dim iCol As Int16
        With vaSelectVideos_Sheet1
            iCol = 0
            For iRow = 0 To .RowCount - 1
                ' With zero rows the loop does not run, so the Next button keeps its current
                ' visibility.
                If bClear Then
                    .ClearSelection()
                    btnNext.Visible = False
                Else
                    .AddSelection(iRow, iCol, 1, 1)
                    btnNext.Visible = True
                End If
            Next
        End With
    End Sub


    Private Sub TreeView1_AfterLabelEdit(sender As Object, e As NodeLabelEditEventArgs) Handles TreeView1.AfterLabelEdit
        If gbDisableEvents Then Exit Sub
        ' Label is Nothing when the edit is cancelled or the text is left unchanged, so no folder
        ' is made.
        If e.Label Is Nothing Then Exit Sub
        'New folder name has just been entered in treeview

        Dim NewFolderName As String
        ' The new folder is made under the currently selected folder, the edited node, which keeps
        ' its own name; the new folder gets a node of its own below it.
        NewFolderName = SP.OrigVideoFileFullPath & e.Label
        ' Example: D:\Videos\Study1\ and label Day2 give D:\Videos\Study1\Day2, which lacks the
        ' trailing separator until AfterSelect below resets the path.
        FileIO.FileSystem.CreateDirectory(NewFolderName)
        SP.OrigVideoFileFullPath = NewFolderName
        txtCurVideoFolderPath.Text = SP.OrigVideoFileFullPath

        Dim Node As TreeNode
        Node = e.Node.Nodes.Add(e.Label)
        e.CancelEdit = True
        ' Unlike nodes from PopulateTreeView, this Tag holds only the name; paths are still taken
        ' from FullPath.
        Node.Tag = e.Label
        Node.Text = e.Label
        ' Selecting the new node points the path, the camera's folder and the grid at the new folder.
        TreeView1.SelectedNode = Node
    End Sub

    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        If gbDisableEvents Then Exit Sub
        ' The Access Denied placeholder is no folder, so there is nothing to list.
        If Not Directory.Exists(e.Node.FullPath) Then Exit Sub
        'Tree view node has been selected...load cammera file array grid
        Dim NewFullPath As String = ""
        UpdateTree(e.Node)
        NewFullPath = e.Node.FullPath
        SP.OrigVideoFileFullPath = fnCheckForTrailingSlash(NewFullPath)
        ' Besides the path UpdateTree stores, the folder becomes the current camera's entry in
        ' SP.ComputerVideoFileFullPath.
        SP.ComputerVideoFileFullPath(SP.CameraNum) = SP.OrigVideoFileFullPath
        txtCurVideoFolderPath.Text = SP.OrigVideoFileFullPath
        LoadCOUNTcamVideosToGrid()
    End Sub

    Private Sub vaSelectVideos_CellClick(sender As Object, e As CellClickEventArgs) Handles vaSelectVideos.CellClick
        ' A header click sorts by that column; any other click shows Next, since at least one
        ' video has been picked.
        If e.ColumnHeader Then
            vaSelectVideos.ActiveSheet.AutoSortColumn(e.Column)
        Else
            gSelectedRow = e.Row
            btnNext.Visible = True
            ShowStatusMessage(3)
        End If
    End Sub

    Private Sub ShowStatusMessage(MsgNum As Int16)
        Dim sMsg As String
        Select Case MsgNum
            Case 0
                sMsg = ""
            Case 1
                sMsg = "Loading list of COUNTcam videos. Please wait..."
            Case 2
                sMsg = "Click on each video you want included."
            Case 3
                If SP.JoinVideosMode Then
                    sMsg = "Click Next to go to the Join Videos screen."
                Else
                    sMsg = "Click Next to go to the Snap Image screen."
                End If
            Case Else
                sMsg = ""
        End Select

        If sMsg = "" Then
            lblStatus.Visible = False
            lblStatus.Text = ""
        Else
            lblStatus.Visible = True
            lblStatus.Text = sMsg
        End If
        ' DoEvents lets the label repaint at once, which matters when the message comes just
        ' before long work such as the tree scan.
        Application.DoEvents()
    End Sub

    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        SelectAllVideos(False)
    End Sub

    Private Sub btnClearAll_Click(sender As Object, e As EventArgs) Handles btnClearAll.Click
        SelectAllVideos(True)
    End Sub

    Private Sub btnChangeTopOfTreePath_Click(sender As Object, e As EventArgs) Handles btnChangeTopOfTreePath.Click
        ChangeTopOfTreeFolder()
    End Sub
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ' The selection must be copied out of the grid before Dispose frees the form and its
        ' controls.
        UpdateVideoList(SP.CameraNum)
        Me.Close()
        Me.Dispose()
        If SP.JoinVideosMode Then
            frmJoinVideos.ShowDialog()
        Else
            frmSnapVideoImage.ShowDialog()
        End If
    End Sub


    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
        Me.Dispose()
        ' Returns to the start screen without copying any selection into SP.
        frmStartup.ShowDialog()
    End Sub
End Class
