Imports System.IO
Public Class frmStartup

    Private Sub Startup_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        'Put the form in the middle of the screen.
        Dim objScreen As Screen
        Dim intw As Integer
        Dim inth As Integer
        Dim intl As Integer
        Dim intt As Integer
        objScreen = Screen.PrimaryScreen
        intw = objScreen.Bounds.Width
        inth = objScreen.Bounds.Height
        ' "/" gives a Double, which is rounded when stored in an Integer. For example, (1920 -
        ' 971) / 2 = 474.5 is stored as 474.
        intl = (intw - Me.Width) / 2
        intt = (inth - Me.Height) / 2
        Me.Show()
        ' Pumps the quit message that the form closed before this one left, so this modal form stays.
        Application.DoEvents()
        ' Switching to Manual makes the Location set below stick, instead of the designer's
        ' CenterScreen setting.
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = objScreen.Bounds.Location + New Point(intl, intt)

        ' The half-second timer defers the startup checks until after the form is shown.
        ' Timer1_Tick turns the timer off first, so this work runs only once.
        Timer1.Interval = 500
        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim strMsg As String
        Dim Response As MsgBoxResult
        Dim VersionNum As String

        '********************************************************************************
        ' This Procedure runs once when the form first loads so that the initial form
        ' operation can begin. Certain variables need to be declared and initialized.
        '********************************************************************************
        Timer1.Enabled = False
        VersionNum = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." &
                     My.Application.Info.Version.Build
        ' This replaces the title that was set in the designer.
        Me.Text = "COUNTcam Uploader [Ver " & VersionNum & "] Startup Options"

        'Check if VLC is installed.
        If fnIsVLCInstalled() = False Then
            strMsg = "The VLC program does not appear to be installed on this computer." & vbCrLf &
            "Please install VLC before continuing." & vbCrLf &
            "Press Ok to quit. " &
            "Press Cancel to ignore this message and continue."
            Response = MsgBox(strMsg, MsgBoxStyle.OkCancel)
            ' Ok ends the process at once through End, and no form closing events run. Cancel
            ' carries on without VLC.
            If Response = MsgBoxResult.Ok Then
                End
            End If
        End If

        '******************************************************************************************
        'Initialize values.
        '******************************************************************************************
        ReDim SP.ComputerVideoFileFullPath(4)
        ' Each ReDim to (4) gives indexes 0 to 4, one slot per camera for up to five cameras. Like
        ' the array above, it discards any earlier contents.
        ReDim SP.UploadFileName(4)
        ReDim SP.NumVideosToCompress(4)
        ReDim SP.CameraDataProcessed(4)

        'One to five cameras. We'll set in Main to 5 as the maximum number of cameras.
        ' That's because we'll never know how many cameras are plugged in at any time.
        SP.MaxNumVideosPerCamera = 700

        ShowStatusMessage(1)
    End Sub

    ''' <summary>
    ''' Only the fixed install paths are checked. A VLC installed anywhere else is reported as
    ''' missing.
    ''' </summary>
    Private Function fnIsVLCInstalled() As Boolean
        'Check if VLC Mediaplayer is installed on this computer.
        'Is it in the C:\Program Files (x86)" folder or the "C:\Program Files (x86) folder?
        Dim TestFilePath As String = ""
        ' A 32-bit system has no (x86) folder, so only Program Files is tried. On 64-bit, Program
        ' Files is tried first and then (x86).
        If gbOSIs64Bit = False Then
            TestFilePath = fnLocalPath("C:\Program Files\VideoLAN\VLC\vlc.exe")
            If File.Exists(TestFilePath) Then
                Return True
            Else
                Return False
            End If
        Else
            TestFilePath = fnLocalPath("C:\Program Files\VideoLAN\VLC\vlc.exe")
            If File.Exists(TestFilePath) Then
                Return True
            Else
                TestFilePath = fnLocalPath("C:\Program Files (x86)\VideoLAN\VLC\vlc.exe")
                If File.Exists(TestFilePath) Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Only message 1 has text. Any other number, including one outside 0 to 5, hides the label.
    ''' </summary>
    Private Sub ShowStatusMessage(ByVal MsgNum As Short)
        '********************************************************************************
        ' Procedure that displays status messages using the lblStatus control.
        '********************************************************************************
        Dim strMsg As String
        Select Case MsgNum
            Case 0
                strMsg = ""
            Case 1 'Startup
                strMsg = "Click one of the buttons to process your videos or run a utility."
            Case 2
                strMsg = ""
            Case 3
                strMsg = ""
            Case 4
                strMsg = ""
            Case 5
                strMsg = ""
            Case Else
                strMsg = ""
        End Select

        'Display the message.
        If strMsg = "" Then
            lblStatus.Visible = False
            lblStatus.Text = ""
        Else
            lblStatus.Visible = True
            lblStatus.Text = strMsg
        End If

        ' DoEvents repaints the label right away, and it also processes any pending clicks.
        Application.DoEvents()
    End Sub

    Private Sub btnPreferences_Click(sender As Object, e As System.EventArgs) Handles btnPreferences.Click

        '******************************************************************************************
        ' Call the Preferences Form to display the user preferences and allow the user 
        ' to modify file paths used by the program.
        '******************************************************************************************

        frmPreferences.ShowDialog()
    End Sub

    Private Sub btnProcessVideosOnCameras_Click(sender As Object, e As System.EventArgs) Handles btnProcessVideosOnCameras.Click

        '******************************************************************************************
        ' Call the form that starts processing videos that are on up to five cameras.
        '******************************************************************************************

        'Close this form.
        Me.Close()
        ' This form is disposed before the shared settings are set and the next form is shown.
        ' Nothing after this point may touch this form's controls.
        Me.Dispose()

        ' The return flags are cleared so the camera form starts a new run rather than resuming.
        SP.ProcessFromCameraMode = True
        SP.ReturningFromSnapVideoImage = False
        SP.ReturningFromCompressVideos = False
        SP.ReturningFromEnterStudyParms = False

        'Call the form to start processing videos.
        frmProcessVideosOnCameras.ShowDialog()
    End Sub

    Private Sub btnMoveVideosFromCameras_Click(sender As Object, e As System.EventArgs) Handles btnMoveVideosFromCameras.Click

        '******************************************************************************************
        ' Call the form that starts moving video files from up to five cameras to the
        ' a folder on this computer.
        ' No database functions are done.
        '******************************************************************************************

        'Close this form.
        Me.Close()
        Me.Dispose()

        ' The move starts from the local video folder in the system settings.
        SP.OrigVideoFileFullPath = SYS.LocalVideoFilePath
        frmMoveVideos.ShowDialog()
    End Sub

    Private Sub btnProcessVideosOnComputer_Click(sender As Object, e As System.EventArgs) Handles btnProcessVideosOnComputer.Click

        '******************************************************************************************
        ' Call the form that starts processing videos that are on a folder on the computer and
        ' that deal with processing one camera at a time.
        '******************************************************************************************

        'Close this form.
        Me.Close()
        Me.Dispose()

        SP.ProcessFromCameraMode = False
        SP.ReturningFromSnapVideoImage = False
        SP.ReturningFromCompressVideos = False
        SP.ReturningFromEnterStudyParms = False
        SP.JoinVideosMode = False
        SP.OrigVideoFileFullPath = SYS.LocalVideoFilePath
        ' Zero cameras tells the next form that no camera has been chosen yet.
        SP.CameraNum = 0
        SP.NumCameras = 0
        frmSelectVideos.ShowDialog()
    End Sub

    Private Sub btnJoinVideos_Click(sender As Object, e As System.EventArgs) Handles btnJoinVideos.Click

        '******************************************************************************************
        ' Call the form that starts processing videos that are on a folder on the computer and
        ' that deal with compressing videos on multiple cameras that are to be joined.
        '******************************************************************************************

        'Close this form.
        Me.Close()
        Me.Dispose()

        SP.ProcessFromCameraMode = False
        ' Join mode is the only setting that differs from the Process Videos on Computer path.
        SP.JoinVideosMode = True
        SP.OrigVideoFileFullPath = SYS.LocalVideoFilePath
        SP.CameraNum = 0
        SP.NumCameras = 0
        frmSelectVideos.ShowDialog()
    End Sub

    Private Sub btnUploadToDropbox_Click(sender As Object, e As System.EventArgs) Handles btnUploadToDropbox.Click

        '******************************************************************************************
        ' Call the form that starts uploading the files that have been processed on the computer
        ' to Dropbox on the cloud.
        '******************************************************************************************

        Me.Close() 'Close this form.
        Me.Dispose()

        ' The modes are cleared so the upload form does not inherit the camera or join settings.
        SP.ProcessFromCameraMode = False
        SP.JoinVideosMode = False
        SP.OrigVideoFileFullPath = SYS.LocalVideoFilePath
        SP.CameraNum = 0
        SP.NumCameras = 0
        frmUploadFilesToDropbox.ShowDialog()
    End Sub

    Private Sub btnTrimVideo_Click(sender As Object, e As System.EventArgs) Handles btnTrimVideo.Click

        '******************************************************************************************
        ' Call the form that trims the beginning and/or end of a video on this computer.
        '******************************************************************************************

        'Close this form.
        Me.Close()
        Me.Dispose()

        ' The modes are cleared so the trim form works on a single local video, not in camera or
        ' join mode.
        SP.ProcessFromCameraMode = False
        SP.JoinVideosMode = False
        SP.OrigVideoFileFullPath = SYS.LocalVideoFilePath
        SP.CameraNum = 0
        SP.NumCameras = 0
        frmTrimVideo.ShowDialog()
    End Sub

    ''' <summary>
    ''' End stops the process at once, without raising the form closing events.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As System.EventArgs) Handles btnExit.Click
        End
    End Sub

End Class
