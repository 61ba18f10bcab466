Imports System.IO

Public Class frmSnapVideoImage
    Private gSnappedImage As Image

    Private Sub frmSnapVideoImage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowStatusMessage(1)
        Timer1.Interval = 500
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so the list is loaded once, after the form is shown.
        Timer1.Enabled = False
        Dim i As Short
        lstVideos.Items.Clear()
        ' SP.OrigVideoList is 1-based; index 0 is not used.
        For i = 1 To UBound(SP.OrigVideoList)
            lstVideos.Items.Add(SP.OrigVideoList(i))
        Next
        If lstVideos.Items.Count > 0 Then lstVideos.SelectedIndex = 0
        ShowStatusMessage(2)
    End Sub

    ''' <summary>
    ''' Grabs the frame at the entered time of the selected video with ffmpeg and shows it.
    ''' </summary>
    Private Sub SnapImage()
        Dim sImageFile As String = Path.Combine(Path.GetTempPath(), "COUNTcamSnap.png")
        Dim sVideo As String = SP.OrigVideoFileFullPath & lstVideos.Text

        If File.Exists(sImageFile) Then File.Delete(sImageFile)
        ShowStatusMessage(3)
        Me.Cursor = Cursors.WaitCursor
        fnRunFFMPEG("-ss " & mtxtSnapTime.Text & " -i " & Chr(34) & sVideo & Chr(34) & " -frames:v 1 -y " & Chr(34) & sImageFile & Chr(34))
        Me.Cursor = Cursors.Default

        ' No image is written when the time is past the end of the video.
        If File.Exists(sImageFile) Then
            ' The image is copied so that the file is not kept open.
            Using fs As New FileStream(sImageFile, FileMode.Open, FileAccess.Read)
                gSnappedImage = New Bitmap(Image.FromStream(fs))
            End Using
            File.Delete(sImageFile)
            picSnappedImage.Image = gSnappedImage
            ShowStatusMessage(4)
        Else
            ShowStatusMessage(6)
        End If
    End Sub

    Private Sub ShowStatusMessage(ByVal MsgNum As Short)
        Dim sMsg As String
        Select Case MsgNum
            Case 0
                sMsg = ""
            Case 1
                sMsg = "Loading list of selected videos. Please wait..."
            Case 2
                sMsg = "Click on a video, enter the time into it and click Snap Image."
            Case 3
                sMsg = "Snapping image, please wait..."
            Case 4
                sMsg = "Click Next to go to the Enter Study Parameters screen."
            Case 5
                sMsg = "Snap an image from one of the videos before clicking Next."
            Case 6
                sMsg = "No image could be snapped at that time. Check the time and try again."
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
        Application.DoEvents()
    End Sub

    Private Sub btnSnap_Click(sender As Object, e As EventArgs) Handles btnSnap.Click
        SnapImage()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If gSnappedImage Is Nothing Then
            ShowStatusMessage(5)
            Exit Sub
        End If
        SP.SnappedImage = gSnappedImage
        Me.Close()
        Me.Dispose()
        frmEnterStudyParms.ShowDialog()
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Me.Close()
        Me.Dispose()
        If SP.ProcessFromCameraMode Then
            SP.ReturningFromSnapVideoImage = True
            frmProcessVideosOnCameras.ShowDialog()
        Else
            ' As in frmEnterStudyParms: the videos last selected are taken off before selecting again.
            SP.BackEnabled = True
            SP.NumVideosToCompress(SP.CameraNum) = SP.NumVideosToCompress(SP.CameraNum) - SP.NumVideosLastSelected
            frmSelectVideos.ShowDialog()
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
        Me.Dispose()
        frmStartup.ShowDialog()
    End Sub
End Class
