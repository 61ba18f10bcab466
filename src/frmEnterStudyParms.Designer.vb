<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnterStudyParms
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.frUploadVideoName = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtIntersectionName = New System.Windows.Forms.TextBox()
        Me.lblVideoName = New System.Windows.Forms.Label()
        Me.lblOrderNumber = New System.Windows.Forms.Label()
        Me.txtOrderNumber = New System.Windows.Forms.TextBox()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblStartDateTimeT = New System.Windows.Forms.Label()
        Me.lblEndDateTimeT = New System.Windows.Forms.Label()
        Me.lblNBStreetT = New System.Windows.Forms.Label()
        Me.txtNBStreet = New System.Windows.Forms.TextBox()
        Me.lblSBStreetT = New System.Windows.Forms.Label()
        Me.txtSBStreet = New System.Windows.Forms.TextBox()
        Me.lblEBStreetT = New System.Windows.Forms.Label()
        Me.txtEBStreet = New System.Windows.Forms.TextBox()
        Me.lblWBStreetT = New System.Windows.Forms.Label()
        Me.txtWBStreet = New System.Windows.Forms.TextBox()
        Me.frStudyParms = New System.Windows.Forms.GroupBox()
        Me.cmbClassCount = New System.Windows.Forms.ComboBox()
        Me.lblClassCount = New System.Windows.Forms.Label()
        Me.btnCopyEB = New System.Windows.Forms.Button()
        Me.btnCopyNB = New System.Windows.Forms.Button()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.mtxtEndTime = New System.Windows.Forms.MaskedTextBox()
        Me.mtxtStartTime = New System.Windows.Forms.MaskedTextBox()
        Me.mtxtEndDate = New System.Windows.Forms.MaskedTextBox()
        Me.mtxtStartDate = New System.Windows.Forms.MaskedTextBox()
        Me.lblStateT = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.picSnappedImage = New System.Windows.Forms.PictureBox()
        Me.btnSelectMoreVideos = New System.Windows.Forms.Button()
        Me.btnCompressVideos = New System.Windows.Forms.Button()
        Me.vaWeeklyTemplate = New FarPoint.Win.Spread.FpSpread()
        Me.vaWeeklyTemplate_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.frUploadVideoName.SuspendLayout()
        Me.frStudyParms.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picSnappedImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaWeeklyTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaWeeklyTemplate_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DimGray
        Me.btnExit.FlatAppearance.BorderSize = 3
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(1103, 712)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(69, 46)
        Me.btnExit.TabIndex = 98
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSave.FlatAppearance.BorderSize = 3
        Me.btnSave.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(12, 661)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(120, 50)
        Me.btnSave.TabIndex = 123
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.LightBlue
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(12, 729)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(591, 29)
        Me.lblStatus.TabIndex = 101
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frUploadVideoName
        '
        Me.frUploadVideoName.Controls.Add(Me.Label2)
        Me.frUploadVideoName.Controls.Add(Me.txtIntersectionName)
        Me.frUploadVideoName.Controls.Add(Me.lblVideoName)
        Me.frUploadVideoName.Controls.Add(Me.lblOrderNumber)
        Me.frUploadVideoName.Controls.Add(Me.txtOrderNumber)
        Me.frUploadVideoName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frUploadVideoName.Location = New System.Drawing.Point(12, 12)
        Me.frUploadVideoName.Name = "frUploadVideoName"
        Me.frUploadVideoName.Size = New System.Drawing.Size(591, 114)
        Me.frUploadVideoName.TabIndex = 102
        Me.frUploadVideoName.TabStop = False
        Me.frUploadVideoName.Text = "Enter Information to Create File To Upload (based on template here)"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(137, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 30)
        Me.Label2.TabIndex = 106
        Me.Label2.Text = "+"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIntersectionName
        '
        Me.txtIntersectionName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIntersectionName.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntersectionName.Location = New System.Drawing.Point(167, 71)
        Me.txtIntersectionName.Name = "txtIntersectionName"
        Me.txtIntersectionName.Size = New System.Drawing.Size(411, 62)
        Me.txtIntersectionName.TabIndex = 104
        '
        'lblVideoName
        '
        Me.lblVideoName.BackColor = System.Drawing.Color.SteelBlue
        Me.lblVideoName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoName.ForeColor = System.Drawing.Color.White
        Me.lblVideoName.Location = New System.Drawing.Point(167, 34)
        Me.lblVideoName.Name = "lblVideoName"
        Me.lblVideoName.Size = New System.Drawing.Size(411, 22)
        Me.lblVideoName.TabIndex = 103
        Me.lblVideoName.Text = "Intersection Name"
        Me.lblVideoName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOrderNumber
        '
        Me.lblOrderNumber.BackColor = System.Drawing.Color.SteelBlue
        Me.lblOrderNumber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderNumber.ForeColor = System.Drawing.Color.White
        Me.lblOrderNumber.Location = New System.Drawing.Point(7, 34)
        Me.lblOrderNumber.Name = "lblOrderNumber"
        Me.lblOrderNumber.Size = New System.Drawing.Size(130, 22)
        Me.lblOrderNumber.TabIndex = 102
        Me.lblOrderNumber.Text = "Order Number"
        Me.lblOrderNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOrderNumber
        '
        Me.txtOrderNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOrderNumber.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrderNumber.Location = New System.Drawing.Point(7, 71)
        Me.txtOrderNumber.Name = "txtOrderNumber"
        Me.txtOrderNumber.Size = New System.Drawing.Size(130, 62)
        Me.txtOrderNumber.TabIndex = 92
        '
        'lblCity
        '
        Me.lblCity.BackColor = System.Drawing.Color.SteelBlue
        Me.lblCity.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.ForeColor = System.Drawing.Color.White
        Me.lblCity.Location = New System.Drawing.Point(6, 28)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(172, 26)
        Me.lblCity.TabIndex = 113
        Me.lblCity.Text = "City"
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCity
        '
        Me.txtCity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCity.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(184, 28)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(394, 53)
        Me.txtCity.TabIndex = 113
        '
        'lblStartDateTimeT
        '
        Me.lblStartDateTimeT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblStartDateTimeT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartDateTimeT.ForeColor = System.Drawing.Color.White
        Me.lblStartDateTimeT.Location = New System.Drawing.Point(6, 105)
        Me.lblStartDateTimeT.Name = "lblStartDateTimeT"
        Me.lblStartDateTimeT.Size = New System.Drawing.Size(172, 29)
        Me.lblStartDateTimeT.TabIndex = 117
        Me.lblStartDateTimeT.Text = "Start Date - Time"
        Me.lblStartDateTimeT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndDateTimeT
        '
        Me.lblEndDateTimeT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblEndDateTimeT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndDateTimeT.ForeColor = System.Drawing.Color.White
        Me.lblEndDateTimeT.Location = New System.Drawing.Point(6, 145)
        Me.lblEndDateTimeT.Name = "lblEndDateTimeT"
        Me.lblEndDateTimeT.Size = New System.Drawing.Size(172, 26)
        Me.lblEndDateTimeT.TabIndex = 119
        Me.lblEndDateTimeT.Text = "End Date - Time"
        Me.lblEndDateTimeT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNBStreetT
        '
        Me.lblNBStreetT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblNBStreetT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNBStreetT.ForeColor = System.Drawing.Color.White
        Me.lblNBStreetT.Location = New System.Drawing.Point(6, 185)
        Me.lblNBStreetT.Name = "lblNBStreetT"
        Me.lblNBStreetT.Size = New System.Drawing.Size(172, 26)
        Me.lblNBStreetT.TabIndex = 121
        Me.lblNBStreetT.Text = "Northbound Street"
        Me.lblNBStreetT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNBStreet
        '
        Me.txtNBStreet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNBStreet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNBStreet.Location = New System.Drawing.Point(184, 185)
        Me.txtNBStreet.Name = "txtNBStreet"
        Me.txtNBStreet.Size = New System.Drawing.Size(350, 53)
        Me.txtNBStreet.TabIndex = 119
        '
        'lblSBStreetT
        '
        Me.lblSBStreetT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblSBStreetT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSBStreetT.ForeColor = System.Drawing.Color.White
        Me.lblSBStreetT.Location = New System.Drawing.Point(6, 225)
        Me.lblSBStreetT.Name = "lblSBStreetT"
        Me.lblSBStreetT.Size = New System.Drawing.Size(172, 26)
        Me.lblSBStreetT.TabIndex = 123
        Me.lblSBStreetT.Text = "Southbound Street"
        Me.lblSBStreetT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSBStreet
        '
        Me.txtSBStreet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSBStreet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSBStreet.Location = New System.Drawing.Point(184, 225)
        Me.txtSBStreet.Name = "txtSBStreet"
        Me.txtSBStreet.Size = New System.Drawing.Size(350, 53)
        Me.txtSBStreet.TabIndex = 120
        '
        'lblEBStreetT
        '
        Me.lblEBStreetT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblEBStreetT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEBStreetT.ForeColor = System.Drawing.Color.White
        Me.lblEBStreetT.Location = New System.Drawing.Point(6, 265)
        Me.lblEBStreetT.Name = "lblEBStreetT"
        Me.lblEBStreetT.Size = New System.Drawing.Size(172, 28)
        Me.lblEBStreetT.TabIndex = 125
        Me.lblEBStreetT.Text = "Eastbound Street"
        Me.lblEBStreetT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEBStreet
        '
        Me.txtEBStreet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEBStreet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEBStreet.Location = New System.Drawing.Point(184, 265)
        Me.txtEBStreet.Name = "txtEBStreet"
        Me.txtEBStreet.Size = New System.Drawing.Size(350, 53)
        Me.txtEBStreet.TabIndex = 121
        '
        'lblWBStreetT
        '
        Me.lblWBStreetT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblWBStreetT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWBStreetT.ForeColor = System.Drawing.Color.White
        Me.lblWBStreetT.Location = New System.Drawing.Point(6, 305)
        Me.lblWBStreetT.Name = "lblWBStreetT"
        Me.lblWBStreetT.Size = New System.Drawing.Size(172, 26)
        Me.lblWBStreetT.TabIndex = 127
        Me.lblWBStreetT.Text = "Westbound Street"
        Me.lblWBStreetT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWBStreet
        '
        Me.txtWBStreet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtWBStreet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWBStreet.Location = New System.Drawing.Point(184, 305)
        Me.txtWBStreet.Name = "txtWBStreet"
        Me.txtWBStreet.Size = New System.Drawing.Size(350, 53)
        Me.txtWBStreet.TabIndex = 122
        '
        'frStudyParms
        '
        Me.frStudyParms.Controls.Add(Me.cmbClassCount)
        Me.frStudyParms.Controls.Add(Me.lblClassCount)
        Me.frStudyParms.Controls.Add(Me.btnCopyEB)
        Me.frStudyParms.Controls.Add(Me.btnCopyNB)
        Me.frStudyParms.Controls.Add(Me.txtState)
        Me.frStudyParms.Controls.Add(Me.mtxtEndTime)
        Me.frStudyParms.Controls.Add(Me.mtxtStartTime)
        Me.frStudyParms.Controls.Add(Me.mtxtEndDate)
        Me.frStudyParms.Controls.Add(Me.mtxtStartDate)
        Me.frStudyParms.Controls.Add(Me.lblStateT)
        Me.frStudyParms.Controls.Add(Me.lblWBStreetT)
        Me.frStudyParms.Controls.Add(Me.txtWBStreet)
        Me.frStudyParms.Controls.Add(Me.txtCity)
        Me.frStudyParms.Controls.Add(Me.lblEBStreetT)
        Me.frStudyParms.Controls.Add(Me.lblCity)
        Me.frStudyParms.Controls.Add(Me.txtEBStreet)
        Me.frStudyParms.Controls.Add(Me.lblSBStreetT)
        Me.frStudyParms.Controls.Add(Me.txtSBStreet)
        Me.frStudyParms.Controls.Add(Me.lblNBStreetT)
        Me.frStudyParms.Controls.Add(Me.lblStartDateTimeT)
        Me.frStudyParms.Controls.Add(Me.txtNBStreet)
        Me.frStudyParms.Controls.Add(Me.lblEndDateTimeT)
        Me.frStudyParms.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frStudyParms.Location = New System.Drawing.Point(12, 147)
        Me.frStudyParms.Name = "frStudyParms"
        Me.frStudyParms.Size = New System.Drawing.Size(591, 374)
        Me.frStudyParms.TabIndex = 129
        Me.frStudyParms.TabStop = False
        Me.frStudyParms.Text = "Study Parameters (Fill all fields)"
        '
        'cmbClassCount
        '
        Me.cmbClassCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbClassCount.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmbClassCount.FormattingEnabled = True
        Me.cmbClassCount.Location = New System.Drawing.Point(184, 345)
        Me.cmbClassCount.Name = "cmbClassCount"
        Me.cmbClassCount.Size = New System.Drawing.Size(350, 54)
        Me.cmbClassCount.TabIndex = 136
        '
        'lblClassCount
        '
        Me.lblClassCount.BackColor = System.Drawing.Color.SteelBlue
        Me.lblClassCount.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClassCount.ForeColor = System.Drawing.Color.White
        Me.lblClassCount.Location = New System.Drawing.Point(6, 345)
        Me.lblClassCount.Name = "lblClassCount"
        Me.lblClassCount.Size = New System.Drawing.Size(172, 26)
        Me.lblClassCount.TabIndex = 135
        Me.lblClassCount.Text = "Count Type"
        Me.lblClassCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCopyEB
        '
        Me.btnCopyEB.BackColor = System.Drawing.Color.DimGray
        Me.btnCopyEB.FlatAppearance.BorderSize = 3
        Me.btnCopyEB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyEB.ForeColor = System.Drawing.Color.White
        Me.btnCopyEB.Location = New System.Drawing.Point(540, 294)
        Me.btnCopyEB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCopyEB.Name = "btnCopyEB"
        Me.btnCopyEB.Size = New System.Drawing.Size(45, 37)
        Me.btnCopyEB.TabIndex = 134
        Me.btnCopyEB.Text = "Copy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "EB"
        Me.btnCopyEB.UseVisualStyleBackColor = False
        '
        'btnCopyNB
        '
        Me.btnCopyNB.BackColor = System.Drawing.Color.DimGray
        Me.btnCopyNB.FlatAppearance.BorderSize = 3
        Me.btnCopyNB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyNB.ForeColor = System.Drawing.Color.White
        Me.btnCopyNB.Location = New System.Drawing.Point(540, 214)
        Me.btnCopyNB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCopyNB.Name = "btnCopyNB"
        Me.btnCopyNB.Size = New System.Drawing.Size(45, 37)
        Me.btnCopyNB.TabIndex = 133
        Me.btnCopyNB.Text = "Copy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NB"
        Me.btnCopyNB.UseVisualStyleBackColor = False
        '
        'txtState
        '
        Me.txtState.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtState.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(184, 68)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(113, 53)
        Me.txtState.TabIndex = 114
        '
        'mtxtEndTime
        '
        Me.mtxtEndTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mtxtEndTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtEndTime.Location = New System.Drawing.Point(333, 145)
        Me.mtxtEndTime.Mask = "90:00:00"
        Me.mtxtEndTime.Name = "mtxtEndTime"
        Me.mtxtEndTime.Size = New System.Drawing.Size(127, 53)
        Me.mtxtEndTime.TabIndex = 118
        '
        'mtxtStartTime
        '
        Me.mtxtStartTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mtxtStartTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtStartTime.Location = New System.Drawing.Point(333, 105)
        Me.mtxtStartTime.Mask = "90:00:00"
        Me.mtxtStartTime.Name = "mtxtStartTime"
        Me.mtxtStartTime.Size = New System.Drawing.Size(127, 53)
        Me.mtxtStartTime.TabIndex = 116
        '
        'mtxtEndDate
        '
        Me.mtxtEndDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mtxtEndDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtEndDate.Location = New System.Drawing.Point(184, 145)
        Me.mtxtEndDate.Mask = "00/00/0000"
        Me.mtxtEndDate.Name = "mtxtEndDate"
        Me.mtxtEndDate.Size = New System.Drawing.Size(116, 53)
        Me.mtxtEndDate.TabIndex = 117
        Me.mtxtEndDate.ValidatingType = GetType(Date)
        '
        'mtxtStartDate
        '
        Me.mtxtStartDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mtxtStartDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtStartDate.Location = New System.Drawing.Point(184, 105)
        Me.mtxtStartDate.Mask = "00/00/0000"
        Me.mtxtStartDate.Name = "mtxtStartDate"
        Me.mtxtStartDate.Size = New System.Drawing.Size(113, 53)
        Me.mtxtStartDate.TabIndex = 115
        Me.mtxtStartDate.ValidatingType = GetType(Date)
        '
        'lblStateT
        '
        Me.lblStateT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblStateT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateT.ForeColor = System.Drawing.Color.White
        Me.lblStateT.Location = New System.Drawing.Point(6, 68)
        Me.lblStateT.Name = "lblStateT"
        Me.lblStateT.Size = New System.Drawing.Size(172, 26)
        Me.lblStateT.TabIndex = 129
        Me.lblStateT.Text = "State"
        Me.lblStateT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.picSnappedImage)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(609, 147)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(562, 374)
        Me.GroupBox1.TabIndex = 130
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Snapped Image"
        '
        'picSnappedImage
        '
        Me.picSnappedImage.BackColor = System.Drawing.Color.White
        Me.picSnappedImage.Location = New System.Drawing.Point(13, 19)
        Me.picSnappedImage.Name = "picSnappedImage"
        Me.picSnappedImage.Size = New System.Drawing.Size(537, 343)
        Me.picSnappedImage.TabIndex = 0
        Me.picSnappedImage.TabStop = False
        '
        'btnSelectMoreVideos
        '
        Me.btnSelectMoreVideos.BackColor = System.Drawing.Color.DimGray
        Me.btnSelectMoreVideos.FlatAppearance.BorderSize = 3
        Me.btnSelectMoreVideos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectMoreVideos.ForeColor = System.Drawing.Color.White
        Me.btnSelectMoreVideos.Location = New System.Drawing.Point(783, 712)
        Me.btnSelectMoreVideos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSelectMoreVideos.Name = "btnSelectMoreVideos"
        Me.btnSelectMoreVideos.Size = New System.Drawing.Size(102, 46)
        Me.btnSelectMoreVideos.TabIndex = 131
        Me.btnSelectMoreVideos.Text = "Select More Videos"
        Me.btnSelectMoreVideos.UseVisualStyleBackColor = False
        Me.btnSelectMoreVideos.Visible = False
        '
        'btnCompressVideos
        '
        Me.btnCompressVideos.BackColor = System.Drawing.Color.DimGray
        Me.btnCompressVideos.FlatAppearance.BorderSize = 3
        Me.btnCompressVideos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompressVideos.ForeColor = System.Drawing.Color.White
        Me.btnCompressVideos.Location = New System.Drawing.Point(931, 712)
        Me.btnCompressVideos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCompressVideos.Name = "btnCompressVideos"
        Me.btnCompressVideos.Size = New System.Drawing.Size(102, 46)
        Me.btnCompressVideos.TabIndex = 132
        Me.btnCompressVideos.Text = "Compress Videos"
        Me.btnCompressVideos.UseVisualStyleBackColor = False
        Me.btnCompressVideos.Visible = False
        '
        'vaWeeklyTemplate
        '
        Me.vaWeeklyTemplate.AccessibleDescription = "vaWeeklyTemplate, Sheet1, Row 0, Column 0, "
        Me.vaWeeklyTemplate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vaWeeklyTemplate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.vaWeeklyTemplate.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaWeeklyTemplate.Location = New System.Drawing.Point(609, 741)
        Me.vaWeeklyTemplate.Name = "vaWeeklyTemplate"
        Me.vaWeeklyTemplate.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaWeeklyTemplate_Sheet1})
        Me.vaWeeklyTemplate.Size = New System.Drawing.Size(10, 17)
        Me.vaWeeklyTemplate.TabIndex = 135
        Me.vaWeeklyTemplate.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaWeeklyTemplate.VisualStyles = FarPoint.Win.VisualStyles.Off
        '
        'vaWeeklyTemplate_Sheet1
        '
        Me.vaWeeklyTemplate_Sheet1.Reset()
        Me.vaWeeklyTemplate_Sheet1.SheetName = "Sheet1"
        Me.vaWeeklyTemplate_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaWeeklyTemplate_Sheet1.ColumnCount = 1
        Me.vaWeeklyTemplate_Sheet1.RowCount = 100
        Me.vaWeeklyTemplate_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.vaWeeklyTemplate_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaWeeklyTemplate_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.vaWeeklyTemplate_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.vaWeeklyTemplate_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.vaWeeklyTemplate_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.vaWeeklyTemplate_Sheet1.ColumnHeader.Rows.Get(0).Height = 40.0!
        Me.vaWeeklyTemplate_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.DefaultStyle.Locked = False
        Me.vaWeeklyTemplate_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.vaWeeklyTemplate_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaWeeklyTemplate_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.vaWeeklyTemplate_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.vaWeeklyTemplate_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.vaWeeklyTemplate_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.vaWeeklyTemplate_Sheet1.Protect = False
        Me.vaWeeklyTemplate_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaWeeklyTemplate_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.vaWeeklyTemplate_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.vaWeeklyTemplate_Sheet1.SheetCornerStyle.Locked = False
        Me.vaWeeklyTemplate_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.vaWeeklyTemplate_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaWeeklyTemplate_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DimGray
        Me.btnBack.FlatAppearance.BorderSize = 3
        Me.btnBack.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(622, 713)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(65, 46)
        Me.btnBack.TabIndex = 136
        Me.btnBack.Text = "Back"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'frmEnterStudyParms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1176, 764)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.vaWeeklyTemplate)
        Me.Controls.Add(Me.btnCompressVideos)
        Me.Controls.Add(Me.btnSelectMoreVideos)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.frStudyParms)
        Me.Controls.Add(Me.frUploadVideoName)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmEnterStudyParms"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "COUNTcam:  Enter Study Parameters and Save Data"
        Me.frUploadVideoName.ResumeLayout(False)
        Me.frUploadVideoName.PerformLayout()
        Me.frStudyParms.ResumeLayout(False)
        Me.frStudyParms.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.picSnappedImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaWeeklyTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaWeeklyTemplate_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents lblStatus As Label
    Friend WithEvents frUploadVideoName As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtIntersectionName As TextBox
    Friend WithEvents lblVideoName As Label
    Friend WithEvents lblOrderNumber As Label
    Friend WithEvents txtOrderNumber As TextBox
    Friend WithEvents lblCity As Label
    Friend WithEvents txtCity As TextBox
    Friend WithEvents lblStartDateTimeT As Label
    Friend WithEvents lblEndDateTimeT As Label
    Friend WithEvents lblNBStreetT As Label
    Friend WithEvents txtNBStreet As TextBox
    Friend WithEvents lblSBStreetT As Label
    Friend WithEvents txtSBStreet As TextBox
    Friend WithEvents lblEBStreetT As Label
    Friend WithEvents txtEBStreet As TextBox
    Friend WithEvents lblWBStreetT As Label
    Friend WithEvents txtWBStreet As TextBox
    Friend WithEvents frStudyParms As GroupBox
    Friend WithEvents lblStateT As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents picSnappedImage As PictureBox
    Friend WithEvents mtxtStartDate As MaskedTextBox
    Friend WithEvents txtState As TextBox
    Friend WithEvents mtxtEndTime As MaskedTextBox
    Friend WithEvents mtxtStartTime As MaskedTextBox
    Friend WithEvents mtxtEndDate As MaskedTextBox
    Friend WithEvents btnSelectMoreVideos As Button
    Friend WithEvents btnCompressVideos As Button
    Friend WithEvents vaWeeklyTemplate As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaWeeklyTemplate_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnCopyEB As Button
    Friend WithEvents btnCopyNB As Button
    Friend WithEvents btnBack As Button
    Friend WithEvents lblClassCount As Label
    Friend WithEvents cmbClassCount As ComboBox
End Class
