Public Class frmEnterStudyParms
    ' The camera's folder as the screen came in with it; each Save makes the study folder below it.
    Private gsStudyBasePath As String

    Private Sub frmEnterStudyParms_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        InitParms()
        LoadImageToPictureBox()
        LoadValuesToClassCountComboBox()
    End Sub
    Private Sub InitParms()
        gsStudyBasePath = SP.ComputerVideoFileFullPath(SP.CameraNum)
        ShowStatusMessage(1)
    End Sub
    Private Sub LoadImageToPictureBox()

        ' StretchImage fills the box without keeping the aspect ratio.
        picSnappedImage.Image = SP.SnappedImage
        picSnappedImage.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub
    Private Sub LoadValuesToClassCountComboBox()
        cmbClassCount.Items.Clear()
        cmbClassCount.Items.Add("Two Class Count")
        cmbClassCount.Items.Add("Three Class Count")
        cmbClassCount.Items.Add("Thirteen Class Count")

        ' The default is index 0, the 2-class template.
        cmbClassCount.SelectedIndex = 0
    End Sub

    Private Sub CheckIfInfoComplete()
        Dim iBadFieldCount As Short

        'Check First Grouping
        iBadFieldCount = 0
        ' Each helper returns 0 for a good field and 1 for a bad one, so the sum is the number of
        ' bad fields.
        iBadFieldCount = iBadFieldCount + fnGoodText(txtOrderNumber.Text)
        iBadFieldCount = iBadFieldCount + fnGoodText(txtIntersectionName.Text)
        iBadFieldCount = iBadFieldCount + fnGoodText(txtCity.Text)
        iBadFieldCount = iBadFieldCount + fnGoodText(txtState.Text)

        'Check Street Names
        iBadFieldCount = iBadFieldCount + fnGoodText(txtNBStreet.Text)
        iBadFieldCount = iBadFieldCount + fnGoodText(txtSBStreet.Text)
        iBadFieldCount = iBadFieldCount + fnGoodText(txtEBStreet.Text)
        iBadFieldCount = iBadFieldCount + fnGoodText(txtWBStreet.Text)

        'Check Date and Time Range 
        iBadFieldCount = iBadFieldCount + fnGoodDate(mtxtStartDate.Text)
        iBadFieldCount = iBadFieldCount + fnGoodTime(mtxtStartTime.Text)
        iBadFieldCount = iBadFieldCount + fnGoodDate(mtxtEndDate.Text)
        iBadFieldCount = iBadFieldCount + fnGoodTime(mtxtEndTime.Text)

        ' Only the button color and the status text change here; btnSave_Click still saves when
        ' fields are bad.
        If iBadFieldCount > 0 Then
            btnSave.BackColor = Color.LightPink
            ShowStatusMessage(1)
        Else
            btnSave.BackColor = Color.LightGreen
            ShowStatusMessage(2)
        End If

    End Sub
    Private Function fnGoodText(sText As String) As Short

        ' Text that is only spaces counts as empty.
        If Trim(sText).Length > 0 Then
            Return (0)
        Else
            Return (1)
        End If

    End Function
    Private Function fnGoodDate(sDate As String) As Short
        Dim bIsDate As Boolean

        ' The masked text includes the slashes, so a full entry such as "05/11/2018" is 10
        ' characters. Anything under 7 is treated as unfinished.
        If Trim(sDate).Length < 7 Then
            fnGoodDate = 1
        Else
            bIsDate = IsDate(sDate)
            If bIsDate Then
                Return 0
            Else
                Return 1
            End If
        End If
    End Function

    Private Function fnGoodTime(sTime As String) As Short
        Dim bIsTime As Boolean

        ' A full time under the "90:00:00" mask, such as "07:00:00", is 8 characters. IsDate then
        ' rejects values like "25:00:00".
        If Trim(sTime).Length < 8 Then
            fnGoodTime = 1
        Else
            bIsTime = IsDate(sTime)
            If bIsTime Then
                Return 0
            Else
                Return 1
            End If
        End If
    End Function


    Private Sub SaveXLSFile()
        Dim sExcelFileName As String
        Dim bGoodSave As Boolean
        Dim Row As Short
        Dim Column As Short

        'This will create and save the excel file in the weekly format 
        'with the uploaded images, dates, times and location names
        'using the Spread Sheet object

        Dim TemplateFileName = fnLocalPath("C:\Users\Public\Documents\COUNTcam\2_Class_Template.xls")

        ' Index order must match LoadValuesToClassCountComboBox: 0 keeps the 2-class template, 1
        ' picks 3-class, 2 picks 13-class.
        If cmbClassCount.SelectedIndex = 1 Then
            'user wants a 3 class count
            TemplateFileName = fnLocalPath("C:\Users\Public\Documents\COUNTcam\3_Class_Template.xls")
        ElseIf cmbClassCount.SelectedIndex = 2 Then
            'user wants a 13 class count
            TemplateFileName = fnLocalPath("C:\Users\Public\Documents\COUNTcam\13_Class_Template.xls")
        End If

        vaWeeklyTemplate.Visible = False


        bGoodSave = vaWeeklyTemplate.OpenExcel(TemplateFileName)

        If (bGoodSave = False) Then
            MsgBox("There was a problem opening the template file " & TemplateFileName & ". Please contact Tech Support.")
            Exit Sub
        End If

        vaWeeklyTemplate.Visible = False 'this will keep it from flashing on the screen and ruining the view

        ' Characters that a file name cannot hold become "_", so each name stays one folder.
        SP.OrderNumber = String.Join("_", txtOrderNumber.Text.Split(IO.Path.GetInvalidFileNameChars()))
        SP.IntersectionName = String.Join("_", txtIntersectionName.Text.Split(IO.Path.GetInvalidFileNameChars()))

        ' SP.OrderNumber and SP.IntersectionName must be set first, because the folder is named
        ' from them.
        CreateStudySubfolder()
        ' This call points vaWeeklyTemplate_Sheet1 at the opened template's active sheet, so it
        ' must stay before the cell writes below.
        LoadImageToGrid()


        With vaWeeklyTemplate_Sheet1 'Set Parms for the various rows and columns

            ' Spread indexes are zero-based, so (1, 5) is the second row, sixth column of the
            ' template.
            Column = 1
            Row = 0
            .Cells(Row, Column).Text = txtIntersectionName.Text 'row 0 column 1
            Row = 1
            .Cells(Row, Column).Text = txtCity.Text
            Row = 2
            .Cells(Row, Column).Text = txtState.Text
            Row = 3
            .Cells(Row, Column).Text = txtNBStreet.Text
            Row = 4
            .Cells(Row, Column).Text = txtSBStreet.Text
            Row = 5
            .Cells(Row, Column).Text = txtEBStreet.Text
            Row = 6
            .Cells(Row, Column).Text = txtWBStreet.Text

            Column = 5
            Row = 1

            .Cells(Row, Column).Text = mtxtStartDate.Text
            Row = 3
            .Cells(Row, Column).Text = mtxtEndDate.Text

            Column = 6
            Row = 1
            .Cells(Row, Column).Text = mtxtStartTime.Text
            Row = 3
            .Cells(Row, Column).Text = mtxtEndTime.Text

        End With

        'Write out workbook
        '===========================================================
        With vaWeeklyTemplate
            ' CreateStudySubfolder has already rewritten both values. With base "D:\Videos\",
            ' order "A1" and intersection "Main", the file is "D:\Videos\A1\Main\A1-Main.xls".
            sExcelFileName = SP.ComputerVideoFileFullPath(SP.CameraNum) & SP.UploadFileName(SP.CameraNum) & ".xls"
            bGoodSave = .SaveExcel(sExcelFileName)

            If bGoodSave Then
                ShowStatusMessage(3)
            Else
                MsgBox("There was a problem saving the Excel file. Please contact Tech Support.")
            End If

            vaWeeklyTemplate.Visible = False
        End With


        ' In camera mode every camera but the last only gets Select More Videos, so compression
        ' offers only once all cameras have their files.
        If SP.ProcessFromCameraMode Then
            'when in that mode need to skip select screen until last camera
            If SP.CameraNum = SP.NumCameras Then
                btnCompressVideos.Visible = True
            Else
                btnSelectMoreVideos.Visible = True
            End If
        Else
            btnCompressVideos.Visible = True
            btnSelectMoreVideos.Visible = True
        End If


    End Sub
    Private Sub CreateStudySubfolder()
        Dim sCamera1FilePath, sMiddlePath, sFinalPath As String

        'Check if the camera path already has a trailing slash, and if not - add one
        sCamera1FilePath = fnCheckForTrailingSlash(gsStudyBasePath)


        'add a middle path to store the study in it's own folder - if that doesn't exist, create it
        sMiddlePath = sCamera1FilePath & SP.OrderNumber
        If System.IO.Directory.Exists(sMiddlePath) Then
            'nothing needed this path already exists
        Else
            System.IO.Directory.CreateDirectory(sMiddlePath)
        End If
        sFinalPath = sMiddlePath & IO.Path.DirectorySeparatorChar & SP.IntersectionName

        ' Ensure this path has a trailing slash,
        ' then check if the final path exists and if not create it 
        sFinalPath = fnCheckForTrailingSlash(sFinalPath)
        If System.IO.Directory.Exists(sFinalPath) Then
            'nothing needed this path already exists
        Else
            System.IO.Directory.CreateDirectory(sFinalPath)
        End If


        ' Later reads of this camera's path now get the per-study folder, trailing slash included;
        ' a second Save starts again from gsStudyBasePath, so the folders do not nest.
        SP.ComputerVideoFileFullPath(SP.CameraNum) = sFinalPath
        SP.UploadFileName(SP.CameraNum) = SP.OrderNumber & "-" & SP.IntersectionName
    End Sub
    Private Sub LoadImageToGrid()
        Dim Row As Short
        Dim Column As Short

        'Create an image cell type.
        '===========================================================
        Dim imgCellType As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType
        imgCellType.Style = FarPoint.Win.RenderStyle.Stretch


        'Bring in image to Spread
        '===========================================================
        vaWeeklyTemplate_Sheet1 = vaWeeklyTemplate.ActiveSheet
        With vaWeeklyTemplate_Sheet1
            Row = 8
            Column = 1

            With .Cells(Row, Column)

                ' With RowSpan 20, the image covers rows 8 through 27 of column 1.
                .CellType = imgCellType
                .Value = SP.SnappedImage

                'Resize Cell
                '=====================================================
                .RowSpan = 20

            End With

            If gbEnableMapOptions Then

                Row = 5
                Column = 4
                ' "00.00000" pads to two integer digits, so 28.5 becomes "28.50000".
                .Cells(Row, Column).Text = Format(SP.StudyLatitude, "00.00000")

                Row = 6
                Column = 4
                ' "#00.00000" leaves room for a third digit, so -122.4 becomes "-122.40000".
                .Cells(Row, Column).Text = Format(SP.StudyLongitude, "#00.00000")
            Else

                Row = 5
                Column = 4
                ' With map options off, rows 5 and 6 of column 4 get no coordinates and are only
                ' whitened.
                .Cells(Row, Column).BackColor = Color.White

                Row = 6
                Column = 4

                .Cells(Row, Column).BackColor = Color.White

            End If

        End With
        ShowStatusMessage(1)
    End Sub


    Private Sub ShowStatusMessage(ByVal MsgNum As Short)

        Dim sMsg As String

        Select Case MsgNum
            Case 0
                ' A single space keeps the label visible but blank; unknown numbers hide it.
                sMsg = " "
            Case 1
                sMsg = "Enter information into ALL yellow fields."
            Case 2
                sMsg = "Click Save button to save spreadsheet file. "
            Case 3
                sMsg = "Click 'Select More Videos' or 'Compress Videos' next."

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
        ' This repaints the label before any long work that follows on the UI thread.
        Application.DoEvents() 'shows text immediately

    End Sub

#Region "Triggers for any text changes" 'Mostly call CheckIfInfoComplete()

    Private Sub vaStudyParameters_Change(sender As Object, e As FarPoint.Win.Spread.ChangeEventArgs)
        CheckIfInfoComplete()
    End Sub

    Private Sub txtOrderNumber_TextChanged(sender As Object, e As EventArgs) Handles txtOrderNumber.TextChanged
        CheckIfInfoComplete()
    End Sub

    Private Sub txtIntersectionName_TextChanged(sender As Object, e As EventArgs) Handles txtIntersectionName.TextChanged
        CheckIfInfoComplete()
    End Sub
    Private Sub txtCity_TextChanged(sender As Object, e As EventArgs) Handles txtCity.TextChanged
        CheckIfInfoComplete()
    End Sub

    Private Sub txtState_TextChanged(sender As Object, e As EventArgs) Handles txtState.TextChanged
        CheckIfInfoComplete()
    End Sub

    Private Sub mtxtStartDate_TextChanged(sender As Object, e As EventArgs) Handles mtxtStartDate.TextChanged
        CheckIfInfoComplete()
    End Sub
    Private Sub mtxtStartTime_TextChanged(sender As Object, e As EventArgs) Handles mtxtStartTime.TextChanged
        CheckIfInfoComplete()
    End Sub

    Private Sub mtxtEndDate_TextChanged(sender As Object, e As EventArgs) Handles mtxtEndDate.TextChanged
        CheckIfInfoComplete()
    End Sub

    Private Sub mtxtEndTime_TextChanged(sender As Object, e As EventArgs) Handles mtxtEndTime.TextChanged
        CheckIfInfoComplete()
    End Sub

    Private Sub txtNBStreet_TextChanged(sender As Object, e As EventArgs) Handles txtNBStreet.TextChanged
        CheckIfInfoComplete()
    End Sub

    Private Sub txtSBStreet_TextChanged(sender As Object, e As EventArgs) Handles txtSBStreet.TextChanged
        CheckIfInfoComplete()
    End Sub
    Private Sub txtEBStreet_TextChanged(sender As Object, e As EventArgs) Handles txtEBStreet.TextChanged
        CheckIfInfoComplete()
    End Sub

    Private Sub txtWBStreet_TextChanged(sender As Object, e As EventArgs) Handles txtWBStreet.TextChanged
        CheckIfInfoComplete()
    End Sub


#End Region

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveXLSFile()
    End Sub

    Private Sub btnCompressVideos_Click(sender As Object, e As EventArgs) Handles btnCompressVideos.Click
        ' The next form opens modally from inside this handler after this form is disposed.
        Me.Close()
        Me.Dispose()

        'the other two forms call back to this form and must call this form after first call - 
        'could mean resetting the oStudyParmsForm. ...
        frmCompressVideo.ShowDialog()

    End Sub


    Private Sub btnCopyNB_Click(sender As Object, e As EventArgs) Handles btnCopyNB.Click

        txtSBStreet.Text = txtNBStreet.Text


    End Sub

    Private Sub btnCopyEB_Click(sender As Object, e As EventArgs) Handles btnCopyEB.Click

        txtWBStreet.Text = txtEBStreet.Text


    End Sub

    Private Sub btnSelectMoreVideos_Click(sender As Object, e As EventArgs) Handles btnSelectMoreVideos.Click
        Me.Close()
        Me.Dispose()

        If SP.ProcessFromCameraMode Then
            SP.ReturningFromEnterStudyParms = True
            frmProcessVideosOnCameras.ShowDialog()
        Else
            frmSelectVideos.ShowDialog()
        End If


    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Me.Close()
        Me.Dispose()  'if do not have this -- when the form is called again it takes the last location and inserts it again 
        'into the select video list.
        SP.BackEnabled = True
        SP.ReturningFromEnterStudyParms = True

        If SP.ProcessFromCameraMode Then
            'back to camera count processing need to subtract is done there
            frmProcessVideosOnCameras.ShowDialog()
        Else
            'Back to select video processing need to subtract
            SP.NumVideosToCompress(SP.CameraNum) = SP.NumVideosToCompress(SP.CameraNum) - SP.NumVideosLastSelected
            frmSelectVideos.ShowDialog()
        End If


    End Sub
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
        Me.Dispose()
        frmStartup.ShowDialog()
    End Sub

    Private Sub lblStatus_Click(sender As Object, e As EventArgs) Handles lblStatus.Click

        ' This fills every field with sample values. For camera 1 of 2 the intersection is
        ' "T1of2".
        txtIntersectionName.Text = "T" & SP.CameraNum & "of" & SP.NumCameras
        txtCity.Text = "Rivertown"
        txtEBStreet.Text = "Broadway"
        txtWBStreet.Text = "Broadway"
        txtNBStreet.Text = "Main"
        txtSBStreet.Text = "Main"
        txtOrderNumber.Text = "A987654321"
        txtState.Text = "FL"
        ' Only digits are given; the mask adds the slashes and colons.
        mtxtStartDate.Text = "05112018"
        mtxtStartTime.Text = "070000"
        mtxtEndDate.Text = "05132018"
        mtxtEndTime.Text = "160000"
        CheckIfInfoComplete()

    End Sub

    Private Sub lblOrderNumber_Click(sender As Object, e As EventArgs) Handles lblOrderNumber.Click
        Dim iLen As Integer
        Dim sNum As String
        Dim sLeft As String
        Dim lNum As Long

        iLen = Len(txtOrderNumber.Text)
        sLeft = Mid(txtOrderNumber.Text, 1, 1)
        sNum = Mid(txtOrderNumber.Text, 2)
        ' Only an order number with digits after its first character can be counted up.
        If Not IsNumeric(sNum) Then Exit Sub
        ' The rest must convert to a number. "A987654321" becomes "A987654322", and leading zeros
        ' are lost, so "A007" becomes "A8".
        lNum = sNum + 1

        txtOrderNumber.Text = sLeft & lNum


    End Sub

End Class
