Imports FarPoint.Win.Spread

Public Class frmProcessVideosOnCameras
    ''' <summary>
    ''' Camera grid number 1 to 4 used by SelectAllVideos; 0 is read as camera 1.
    ''' </summary>
    Dim gCurGridSelected As Short

    Private Sub frmProcessVideosOnCameras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim XS As Screen = Screen.PrimaryScreen
        Dim ScreenWidth As Integer = XS.Bounds.Width
        Dim ScreenHeight As Integer = XS.Bounds.Height

        ' Centres the form on the primary screen. For example, a 1920-pixel-wide screen and an
        ' 801-pixel-wide form give (1920 - 801) / 2 = 559.5, and the conversion to Integer rounds
        ' that to 560.
        Dim X As Integer = (ScreenWidth - Width) / 2
        Dim Y As Integer = (ScreenHeight - Height) / 2

        Show()
        ' Pumps the quit message that the form closed before this one left, so this modal form stays.
        Application.DoEvents()

        StartPosition = FormStartPosition.Manual
        ' The offset is added to the screen's own origin, so the centring also holds when the
        ' primary screen does not start at 0,0.
        Location = XS.Bounds.Location + New Point(X, Y)

        ' The half-second delay lets the form finish showing before the first scan or status
        ' message runs.
        Timer1.Interval = 500
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Timer1_Tick also handles Timer1.Tick, so one tick runs both handlers. Each disables the
    ''' timer, so the pair runs once per Load. When returning from another screen, this handler
    ''' rescans the drives and shows the re-enable hint; otherwise it shows the plug-in prompt.
    ''' </summary>
    Private Sub Timer1_Tick2(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        If SP.ReturningFromSnapVideoImage = True Then
            ShowStatusMessage(4)
            FindAndListCameras()
            UpdateControls()
        ElseIf SP.ReturningFromCompressVideos Then
            ShowStatusMessage(4)
            FindAndListCameras()
            UpdateControls()
        ElseIf SP.ReturningFromEnterStudyParms Then
            ShowStatusMessage(4)
            FindAndListCameras()
            UpdateControls()
        Else
            ShowStatusMessage(1)
            UpdateControls()
        End If
    End Sub

    ''' <summary>
    ''' BackEnabled decides here whether returning to this screen rescans the cameras at once or
    ''' waits for the List Cameras button.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        If SP.BackEnabled = True Then
            ShowStatusMessage(4)
            FindAndListCameras()
            UpdateControls()
        Else
            ShowStatusMessage(1)
            UpdateControls()
        End If
    End Sub

    ''' <summary>
    ''' The order matters: FindCameras fills SP.NumCameras and SP.CameraFullPath, which the other
    ''' two calls then read.
    ''' </summary>
    Private Sub FindAndListCameras()
        FindCameras()
        ListCameras()
        LoadVideoFileNamesToGrids()
    End Sub

    Private Sub FindCameras()
        Dim CN As Short

        ' Index 0 is left unused; cameras occupy slots 1 to 4, and each scan starts from empty
        ' arrays.
        ReDim SP.CameraVolumeLabel(4)
        ReDim SP.CameraFullPath(4)

        Dim CameraPath As String

        CN = 1
        For Each drive As System.IO.DriveInfo In My.Computer.FileSystem.Drives
            If drive.IsReady = True Then
                If drive.DriveType = IO.DriveType.Removable Then
                    If drive.VolumeLabel <> "" Then
                        CameraPath = fnLocalPath(drive.Name & drive.VolumeLabel & "\DV\Movie\")
                    Else
                        CameraPath = fnLocalPath(drive.Name & "\DV\Movie\")
                    End If
                    ' Only ready, removable drives with a DV\Movie folder count as cameras. They
                    ' are numbered from 1 in drive enumeration order, four at the most.
                    If CN <= 4 AndAlso System.IO.Directory.Exists(fnLocalPath(drive.Name & "\DV\Movie\")) Then
                        SP.CameraVolumeLabel(CN) = drive.Name & drive.VolumeLabel
                        SP.CameraFullPath(CN) = fnLocalPath(drive.Name & "\DV\Movie\")
                        CN = CN + 1
                    End If
                End If
            End If
        Next

        ' CN is always one past the last camera stored. For example, two matching drives leave CN
        ' = 3 and give NumCameras = 2; no match gives 0.
        SP.NumCameras = CN - 1

        ' Labels are written only for cameras found in this scan, so the label of a camera no
        ' longer present keeps its old text while ListCameras hides its frame.
        If SP.NumCameras > 0 Then lblCamera1.Text = SP.CameraVolumeLabel(1)
        If SP.NumCameras > 1 Then lblCamera2.Text = SP.CameraVolumeLabel(2)
        If SP.NumCameras > 2 Then lblCamera3.Text = SP.CameraVolumeLabel(3)
        If SP.NumCameras > 3 Then lblCamera4.Text = SP.CameraVolumeLabel(4)

        ' ReDim Preserve can resize only the last dimension, which here is the camera index, and
        ' it keeps entries already stored. It is skipped when BackEnabled is set, so a return
        ' visit leaves the sizes and contents unchanged.
        If SP.BackEnabled = False Then
            ReDim Preserve SP.VideosToCompressPath(SP.MaxNumVideosPerCamera, SP.NumCameras)
            ReDim Preserve SP.VideosToCompressLength(SP.MaxNumVideosPerCamera, SP.NumCameras)

            ReDim Preserve SP.ComputerVideoFileFullPath(SP.NumCameras)
        End If
    End Sub

    Private Sub ListCameras()
        ' A camera no longer found has its frame hidden again.
        frCamera1.Visible = SP.NumCameras > 0
        frCamera2.Visible = SP.NumCameras > 1
        frCamera3.Visible = SP.NumCameras > 2
        frCamera4.Visible = SP.NumCameras > 3
    End Sub

    Private Sub LoadVideoFileNamesToGrids()
        If SP.NumCameras > 0 Then UpdateVideoFileGrid(vaCam1.ActiveSheet, SP.CameraFullPath(1))
        If SP.NumCameras > 1 Then UpdateVideoFileGrid(vaCam2.ActiveSheet, SP.CameraFullPath(2))
        If SP.NumCameras > 2 Then UpdateVideoFileGrid(vaCam3.ActiveSheet, SP.CameraFullPath(3))
        If SP.NumCameras > 3 Then UpdateVideoFileGrid(vaCam4.ActiveSheet, SP.CameraFullPath(4))
    End Sub

    ''' <summary>
    ''' Fills one camera's grid with a row per video file: the name in column 0 and the size in
    ''' whole millions of bytes in column 1.
    ''' </summary>
    Private Sub UpdateVideoFileGrid(vaX As SheetView, sVideoPath As String)
        Dim CellX As Cell
        Dim NumFiles, C As Short

        Dim Dir As New IO.DirectoryInfo(sVideoPath)
        ' The extension test is case-sensitive, so only all-lower or all-upper .mp4 and .asf files
        ' are listed; a name such as clip.Mp4 is skipped. Sorting by name gives the grid a stable
        ' order.
        Dim FilesToCompress = From f In Dir.GetFiles()
                               Where f.Extension = ".mp4" OrElse f.Extension = ".asf" OrElse
                                     f.Extension = ".MP4" OrElse f.Extension = ".ASF"
                               Order By f.Name
                               Select f

        With vaX
            ' RowCount is set before filling, so it drops any rows left from an earlier, longer
            ' listing; an empty folder leaves zero rows.
            .RowCount = FilesToCompress.Count
            NumFiles = 0

            For Each F In FilesToCompress
                NumFiles = NumFiles + 1
                C = 0

                CellX = .Cells(NumFiles - 1, C)
                CellX.Text = F.Name

                C = 1
                CellX = .Cells(NumFiles - 1, C)
                ' Sizes are truncated, not rounded. For example, 2,500,000 bytes gives 2.5, and
                ' Int makes it 2; a file under 1,000,000 bytes shows 0.
                CellX.Text = Int(F.Length / 1000000)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Marks each processed camera's button as done. Next is shown only when at least one camera
    ''' exists and every one is processed; it is never hidden here.
    ''' </summary>
    Private Sub UpdateControls()
        Dim NC As Integer
        Dim AllCamerasProcessed As Boolean = True

        If SP.NumCameras > 0 Then
            ' CameraDataProcessed is indexed by camera number, in the same 1-based slots that
            ' FindCameras fills.
            For NC = 1 To SP.NumCameras
                If SP.CameraDataProcessed(NC) = False Then
                    AllCamerasProcessed = False
                Else
                    If NC = 1 Then UpdateButtonText(btnProcessData1)
                    If NC = 2 Then UpdateButtonText(btnProcessData2)
                    If NC = 3 Then UpdateButtonText(btnProcessData3)
                    If NC = 4 Then UpdateButtonText(btnProcessData4)
                End If
            Next
            If AllCamerasProcessed Then
                btnNext.Visible = True
                ShowStatusMessage(3)
            End If
        End If
    End Sub

    Private Sub UpdateButtonText(btnX As Button)
        ' The pink back colour is also the state that the Process Data click handlers test to tell
        ' a processed camera from an unprocessed one.
        btnX.BackColor = Color.LightPink
        btnX.ForeColor = Color.Black
        btnX.Text = "Processed!"
    End Sub

    Private Sub EnableButtonText(btnX As Button)
        btnX.BackColor = Color.LightGreen
        btnX.ForeColor = Color.Black
        btnX.Text = "Process Data"
    End Sub

    Private Sub SelectAllVideos(bClear As Boolean)
        Dim SV As SheetView
        Dim C, R As Short

        ' With no grid chosen, camera 1's sheet is used.
        If gCurGridSelected = 0 Then gCurGridSelected = 1

        Select Case gCurGridSelected
            Case 1
                SV = vaCam1_Sheet1
            Case 2
                SV = vaCam2_Sheet1
            Case 3
                SV = vaCam3_Sheet1
            Case 4
                SV = vaCam4_Sheet1
            Case Else
                SV = vaCam1_Sheet1
        End Select

        With SV
            C = 0
            ' Only column 0 of each row is selected. Clearing runs once per row but drops the
            ' whole selection each time. An empty sheet skips the loop and leaves btnNext
            ' unchanged.
            For R = 0 To .RowCount - 1
                If bClear = True Then
                    .ClearSelection()
                    btnNext.Visible = False
                Else
                    .AddSelection(R, C, 1, 1)
                    btnNext.Visible = True
                End If
            Next
        End With
    End Sub


    ''' <summary>
    ''' Codes 0, 5 and any unknown code hide the label; codes 1 to 4 show their text.
    ''' </summary>
    Private Sub ShowStatusMessage(MsgNum As Short)
        Dim StatusMsg As String

        Select Case MsgNum
            Case 0
                StatusMsg = ""
            Case 1
                StatusMsg = "Plug one or more cameras into the computer then click the List Cameras button."
            Case 2
                StatusMsg = "Click on a Process Data button to go to the Select Videos screen."
            Case 3
                StatusMsg = "Click on Next button to go to the Compress Videos screen."
            Case 4
                StatusMsg = "Click on a Process Data button to re-enable it."
            Case 5
                StatusMsg = ""
            Case Else
                StatusMsg = ""
        End Select

        If StatusMsg = "" Then
            lblStatus.Visible = False
            lblStatus.Text = ""
        Else
            lblStatus.Visible = True
            lblStatus.Text = StatusMsg
        End If

        ' Repaints the label at once, so the message appears before a slow drive scan or a form
        ' change that follows it.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Lets the user rescan after plugging cameras in; message 2 is shown even when no camera was
    ''' found.
    ''' </summary>
    Private Sub btnListCameras_Click(sender As Object, e As EventArgs) Handles btnListCameras.Click
        FindAndListCameras()
        ShowStatusMessage(2)
    End Sub

    Private Sub btnProcessData1_Click(sender As Object, e As EventArgs) Handles btnProcessData1.Click
        ' A pink button means the camera was already processed. Clicking it clears the flag and
        ' its video count, so the camera can be chosen again.
        If btnProcessData1.BackColor = Color.LightPink Then
            SP.CameraDataProcessed(1) = False
            EnableButtonText(btnProcessData1)
            SP.NumVideosToCompress(1) = 0
            ShowStatusMessage(2)
        Else
            ' Hands the camera number and its DV\Movie path to the Select Videos screen through
            ' SP. The camera is marked processed before that screen opens, so returning here shows
            ' its button as done.
            SP.CameraNum = 1
            SP.OrigVideoFileFullPath = SP.CameraFullPath(SP.CameraNum)
            ' This camera-mode flag is set by this button's handler alone.
            SP.ProcessFromCameraMode = True
            SP.CameraDataProcessed(1) = True
            ' This form is closed and disposed before the next screen opens modally, so the two
            ' never show together.
            Me.Close()
            Me.Dispose()
            frmSelectVideos.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as camera 1's button, for the second camera slot.
    ''' </summary>
    Private Sub btnProcessData2_Click(sender As Object, e As EventArgs) Handles btnProcessData2.Click
        If btnProcessData2.BackColor = Color.LightPink Then
            SP.CameraDataProcessed(2) = False
            EnableButtonText(btnProcessData2)
            SP.NumVideosToCompress(2) = 0
            ShowStatusMessage(2)
        Else
            SP.CameraNum = 2
            SP.OrigVideoFileFullPath = SP.CameraFullPath(SP.CameraNum)
            SP.CameraDataProcessed(2) = True
            Me.Close()
            Me.Dispose()
            frmSelectVideos.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as camera 1's button, for the third camera slot.
    ''' </summary>
    Private Sub btnProcessData3_Click(sender As Object, e As EventArgs) Handles btnProcessData3.Click
        If btnProcessData3.BackColor = Color.LightPink Then
            SP.CameraDataProcessed(3) = False
            EnableButtonText(btnProcessData3)
            SP.NumVideosToCompress(3) = 0
            ShowStatusMessage(2)
        Else
            SP.CameraNum = 3
            SP.OrigVideoFileFullPath = SP.CameraFullPath(SP.CameraNum)
            SP.CameraDataProcessed(3) = True
            Me.Close()
            Me.Dispose()
            frmSelectVideos.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as camera 1's button, for the fourth camera slot.
    ''' </summary>
    Private Sub btnProcessData4_Click(sender As Object, e As EventArgs) Handles btnProcessData4.Click
        If btnProcessData4.BackColor = Color.LightPink Then
            SP.CameraDataProcessed(4) = False
            EnableButtonText(btnProcessData4)
            SP.NumVideosToCompress(4) = 0
            ShowStatusMessage(2)
        Else
            SP.CameraNum = 4
            SP.OrigVideoFileFullPath = SP.CameraFullPath(SP.CameraNum)
            SP.CameraDataProcessed(4) = True
            Me.Close()
            Me.Dispose()
            frmSelectVideos.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Reachable once UpdateControls has shown the button, after every found camera is processed.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        Me.Close()
        Me.Dispose()
        frmCompressVideo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns to the startup screen, closing this form first as the other navigation buttons do.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
        Me.Dispose()
        frmStartup.ShowDialog()
    End Sub

    ''' <summary>
    ''' Selects every file in the current camera grid.
    ''' </summary>
    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs)
        SelectAllVideos(False)
    End Sub

    ''' <summary>
    ''' Clears the selection in the current camera grid and hides Next.
    ''' </summary>
    Private Sub btnClearAll_Click(sender As Object, e As EventArgs)
        SelectAllVideos(True)
    End Sub

End Class
