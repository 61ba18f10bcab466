Imports System.IO

Public Class frmJoinVideos

    Private Sub frmJoinVideos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        ' The joined video is named after its folder unless the user names it.
        txtJoinedFileName.Text = fnLastDir(SP.OrigVideoFileFullPath)
        ShowStatusMessage(2)
    End Sub

    ''' <summary>
    ''' Joins the listed videos in order into the named video in their folder, then uploads it when
    ''' the settings say so.
    ''' </summary>
    Private Sub JoinVideos()
        Dim sJoinedVideo As String

        ' A name that is blank or only spaces stops the join before anything runs. The trimmed
        ' text is also what goes into the file name.
        If Trim(txtJoinedFileName.Text) = "" Then
            ShowStatusMessage(3)
            Exit Sub
        End If
        ' The path is built by concatenation, so the folder must end with a separator:
        ' "C:\Videos\Site4\" and "Site4" give "C:\Videos\Site4\Site4.mp4".
        sJoinedVideo = SP.OrigVideoFileFullPath & Trim(txtJoinedFileName.Text) & ".mp4"
        Dim sVideos As New List(Of String)
        ' The join order is the list order, which is the order of SP.OrigVideoList.
        For Each sName As String In lstVideos.Items
            sVideos.Add(SP.OrigVideoFileFullPath & sName)
        Next

        ShowStatusMessage(4)
        Me.Cursor = Cursors.WaitCursor
        ' bOK is reused for the upload, so message 7 covers either failure. The upload is tried
        ' only after a successful join.
        Dim bOK As Boolean = fnJoinVideos(sVideos, sJoinedVideo)
        If bOK AndAlso SYS.UploadFilesToDropbox Then
            ShowStatusMessage(5)
            bOK = fnUploadFileToDropbox(sJoinedVideo)
        End If
        Me.Cursor = Cursors.Default

        If bOK Then
            ShowStatusMessage(6)
        Else
            ShowStatusMessage(7)
        End If
    End Sub

    ''' <summary>
    ''' The message numbers match the calls in this form; 0 and unknown numbers hide the label, and
    ''' DoEvents repaints before the slow join or upload.
    ''' </summary>
    Private Sub ShowStatusMessage(ByVal MsgNum As Short)
        Dim sMsg As String
        Select Case MsgNum
            Case 0
                sMsg = ""
            Case 1
                sMsg = "Loading list of videos to join. Please wait..."
            Case 2
                sMsg = "Enter the name of the joined video and click Join."
            Case 3
                sMsg = "Enter a name for the joined video first."
            Case 4
                sMsg = "Joining videos, please wait..."
            Case 5
                sMsg = "Uploading the joined video, please wait..."
            Case 6
                sMsg = "Videos joined. Click Exit to return to Startup Options screen."
            Case 7
                sMsg = "Problem joining or uploading the videos. Contact Tech Support for help."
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

    Private Sub btnJoin_Click(sender As Object, e As EventArgs) Handles btnJoin.Click
        JoinVideos()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
        Me.Dispose()
        frmStartup.ShowDialog()
    End Sub
End Class
