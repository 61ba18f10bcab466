Imports System.IO

Public Class frmUploadFilesToDropbox

    Private Sub frmUploadFilesToDropbox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Message 0 keeps the label hidden until Timer1_Tick shows message 1 after the form is on
        ' screen.
        ShowStatusMessage(0)
        Timer1.Interval = 500
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so this runs once, after the form is shown.
        Timer1.Enabled = False
        ShowStatusMessage(1)
    End Sub

    Private Sub SelectFiles()
        ' Browsing starts in the original videos folder. Clearing first makes a new pick replace
        ' the list rather than add to it, and FileNames gives full paths, which UploadFiles passes
        ' on unchanged.
        OpenFileDialog1.InitialDirectory = SP.OrigVideoFileFullPath
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            lstFiles.Items.Clear()
            lstFiles.Items.AddRange(OpenFileDialog1.FileNames)
            ShowStatusMessage(2)
        End If
    End Sub

    ''' <summary>
    ''' Sends each listed file; one that fails is told and the rest still go.
    ''' </summary>
    Private Sub UploadFiles()
        Dim sFailed As String = ""

        ' With nothing listed, message 3 is shown and no upload is tried.
        If lstFiles.Items.Count = 0 Then
            ShowStatusMessage(3)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Files go in list order, and a failure does not stop the rest. Failed names are joined
        ' with ", ", so two failures read "Upload failed for a.xls, b.mp4. Check…".
        For Each sFile As String In lstFiles.Items
            lblStatus.Text = "Uploading " & Path.GetFileName(sFile) & ". Please wait..."
            Application.DoEvents()
            If Not fnUploadFileToDropbox(sFile) Then
                If sFailed <> "" Then sFailed = sFailed & ", "
                sFailed = sFailed & Path.GetFileName(sFile)
            End If
        Next
        Me.Cursor = Cursors.Default

        ' Message 4 appears only when no file failed; otherwise the failure text set below stays
        ' on the label.
        If sFailed = "" Then
            ShowStatusMessage(4)
        Else
            lblStatus.Text = "Upload failed for " & sFailed & ". Check the Dropbox settings in Preferences."
        End If
    End Sub

    Private Sub ShowStatusMessage(ByVal MsgNum As Short)
        Dim sMsg As String
        Select Case MsgNum
            Case 0
                sMsg = ""
            Case 1
                sMsg = "Click Select Files to choose the study files to upload."
            Case 2
                sMsg = "Click Upload to send the files to the server."
            Case 3
                sMsg = "No files to upload. Click Select Files first."
            Case 4
                sMsg = "All files uploaded. Click Exit to return to Startup Options screen."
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

    Private Sub btnSelectFiles_Click(sender As Object, e As EventArgs) Handles btnSelectFiles.Click
        SelectFiles()
    End Sub

    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        UploadFiles()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
        Me.Dispose()
        frmStartup.ShowDialog()
    End Sub
End Class
