Imports System.IO

Public Class frmCompressVideo

    ''' <summary>
    ''' Order of work: message 1 shows, Timer1_Tick fills the list half a second later and shows
    ''' message 2, and Compress then reads the same SP arrays the list was filled from.
    ''' </summary>
    Private Sub frmCompressVideo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowStatusMessage(1)
        ' Only the camera screen can be gone back to.
        btnBack.Visible = SP.ProcessFromCameraMode
        Timer1.Interval = 500
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so the list is loaded once, after the form is shown.
        Timer1.Enabled = False
        Dim iCam, iVid As Short
        lstVideos.Items.Clear()
        ' The SP arrays are 1-based and indexed video first, then camera, so the third video of
        ' camera 2 is VideosToCompressPath(3, 2); a camera whose count is 0 adds no line.
        For iCam = 1 To SP.NumCameras
            For iVid = 1 To SP.NumVideosToCompress(iCam)
                lstVideos.Items.Add("Camera " & iCam & ":  " & SP.VideosToCompressPath(iVid, iCam) & "  (" & SP.VideosToCompressLength(iVid, iCam) & " MB)")
            Next
        Next
        ShowStatusMessage(2)
    End Sub

    ''' <summary>
    ''' For each camera: compresses its videos into the study folder, joins the parts in order into
    ''' the study video, then deletes and uploads as the settings say. A camera with a video that
    ''' fails gets no study video.
    ''' </summary>
    Private Sub CompressVideos()
        Dim iCam, iVid As Short
        Dim sVideo, sPart, sStudyVideo, sEncoder As String
        Dim sFailed As String = ""
        Dim bCameraOK As Boolean

        ' Hardware acceleration encodes on the graphics card at the CQ value instead of the CRF.
        If SYS.UseHardwareAcceleration Then
            ' The encoder text starts with a space because it is pasted between the quoted input
            ' path and " -y". It is built once, so every camera uses the same setting.
            sEncoder = " -c:v h264_nvenc -cq " & SYS.FFMPEG_CQ_Value
        Else
            sEncoder = " -c:v libx264 -crf " & SYS.FFMPEG_CRF_Value
        End If

        Me.Cursor = Cursors.WaitCursor
        For iCam = 1 To SP.NumCameras
            ' Each camera gets a fresh list, so its parts never mix with another camera's. Parts
            ' are added in video-index order, which is the order fnJoinVideos joins them in.
            Dim sParts As New List(Of String)
            bCameraOK = True
            For iVid = 1 To SP.NumVideosToCompress(iCam)
                sVideo = SP.VideosToCompressPath(iVid, iCam)
                ' ComputerVideoFileFullPath is joined by plain concatenation, so it must end with
                ' a separator: "D:\Study\Cam1\" and "E:\DCIM\0001.MOV" give
                ' "D:\Study\Cam1\0001-c.mp4".
                sPart = SP.ComputerVideoFileFullPath(iCam) & Path.GetFileNameWithoutExtension(sVideo) & "-c.mp4"
                lblStatus.Text = "Camera " & iCam & ": compressing " & Path.GetFileName(sVideo) & " (" & iVid & " of " & SP.NumVideosToCompress(iCam) & "). Please wait..."
                Application.DoEvents()
                ' -y lets ffmpeg overwrite a part left by an earlier run without asking, and
                ' Chr(34) quotes both paths so spaces in them survive.
                If Not fnRunFFMPEG("-i " & Chr(34) & sVideo & Chr(34) & sEncoder & " -y " & Chr(34) & sPart & Chr(34)) Then
                    sFailed = sFailed & " " & Path.GetFileName(sVideo)
                    bCameraOK = False
                    ' A failed video stops only this camera: its remaining videos, join, deletions
                    ' and uploads are skipped, and the next camera still runs. The leading space
                    ' makes the label read "Problem with 0003.MOV. Contact…".
                    Exit For
                End If
                sParts.Add(sPart)
            Next

            If bCameraOK Then
                sStudyVideo = SP.ComputerVideoFileFullPath(iCam) & SP.UploadFileName(iCam) & ".mp4"
                lblStatus.Text = "Camera " & iCam & ": joining the compressed videos into " & Path.GetFileName(sStudyVideo) & ". Please wait..."
                Application.DoEvents()
                If fnJoinVideos(sParts, sStudyVideo) Then
                    ' Deletion happens only after a successful join, so a failed join keeps both
                    ' the parts and the originals for another try.
                    If SYS.DeleteCompressedVideos Then sParts.ForEach(Sub(s) File.Delete(s))
                    If SYS.DeleteOrigVideos Then
                        For iVid = 1 To SP.NumVideosToCompress(iCam)
                            File.Delete(SP.VideosToCompressPath(iVid, iCam))
                        Next
                    End If
                    If SYS.UploadFilesToDropbox Then
                        lblStatus.Text = "Camera " & iCam & ": uploading " & Path.GetFileName(sStudyVideo) & ". Please wait..."
                        Application.DoEvents()
                        ' Each failed upload is recorded separately and does not stop the next
                        ' one; the .xls is taken from the same folder under the same
                        ' UploadFileName as the video.
                        If Not fnUploadFileToDropbox(sStudyVideo) Then sFailed = sFailed & " upload of " & Path.GetFileName(sStudyVideo)
                        If Not fnUploadFileToDropbox(SP.ComputerVideoFileFullPath(iCam) & SP.UploadFileName(iCam) & ".xls") Then sFailed = sFailed & " upload of " & SP.UploadFileName(iCam) & ".xls"
                    End If
                Else
                    sFailed = sFailed & " " & Path.GetFileName(sStudyVideo)
                End If
            End If
        Next
        Me.Cursor = Cursors.Default

        ' sFailed stays empty only when every camera compressed, joined and, where set, uploaded;
        ' otherwise the label keeps the combined list instead of message 3.
        If sFailed = "" Then
            ShowStatusMessage(3)
        Else
            lblStatus.Text = "Problem with" & sFailed & ". Contact Tech Support for help."
        End If
    End Sub

    ''' <summary>
    ''' Message numbers choose fixed texts; 0 and any unknown number hide the label. DoEvents paints
    ''' the change at once because callers go straight on to slow work.
    ''' </summary>
    Private Sub ShowStatusMessage(ByVal MsgNum As Short)
        Dim sMsg As String
        Select Case MsgNum
            Case 0
                sMsg = ""
            Case 1
                sMsg = "Loading list of videos to compress. Please wait..."
            Case 2
                sMsg = "Click Compress to compress and join the videos of each camera."
            Case 3
                sMsg = "All videos compressed and joined. Click Exit to return to Startup Options screen."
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

    Private Sub btnCompress_Click(sender As Object, e As EventArgs) Handles btnCompress.Click
        CompressVideos()
    End Sub

    ''' <summary>
    ''' This form is closed and disposed first; ShowDialog then blocks inside this handler until the
    ''' camera screen closes.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Me.Close()
        Me.Dispose()
        SP.ReturningFromCompressVideos = True
        frmProcessVideosOnCameras.ShowDialog()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
        Me.Dispose()
        frmStartup.ShowDialog()
    End Sub
End Class
