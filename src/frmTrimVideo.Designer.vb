<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrimVideo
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
        Me.components = New System.ComponentModel.Container()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTrimVideo))
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnTrim = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.frVideoFiles = New System.Windows.Forms.GroupBox()
        Me.vaSelectVideos = New FarPoint.Win.Spread.FpSpread()
        Me.vaSelectVideos_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.mtxtTrimmedVidEndTime = New System.Windows.Forms.MaskedTextBox()
        Me.mtxtTrimmedVidEndDate = New System.Windows.Forms.MaskedTextBox()
        Me.lblTrimmedVidEndDateTimeT = New System.Windows.Forms.Label()
        Me.mtxtTrimmedVidStartTime = New System.Windows.Forms.MaskedTextBox()
        Me.mtxtTrimmedVidStartDate = New System.Windows.Forms.MaskedTextBox()
        Me.lblTrimmedVidStartDateTimeT = New System.Windows.Forms.Label()
        Me.mtxtOrigVidStartTime = New System.Windows.Forms.MaskedTextBox()
        Me.mtxtOrigVidStartDate = New System.Windows.Forms.MaskedTextBox()
        Me.lblOrigVidStartDateTimeT = New System.Windows.Forms.Label()
        Me.pnlVideo = New System.Windows.Forms.Panel()
        Me.AxVLC = New AxAXVLC.AxVLCPlugin2()
        Me.btnChangeTopOfTreePath = New System.Windows.Forms.Button()
        Me.txtCurVideoFolderPath = New System.Windows.Forms.TextBox()
        Me.lblCam1VideoFilePathT = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.diaSelectVideoStudy = New System.Windows.Forms.OpenFileDialog()
        Me.diaVideoStudyPath = New System.Windows.Forms.FolderBrowserDialog()
        Me.frVideoParms = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.mtxtOrigVidEndTime = New System.Windows.Forms.MaskedTextBox()
        Me.lblOrigVidEndDateTimeT = New System.Windows.Forms.Label()
        Me.mtxtOrigVidEndDate = New System.Windows.Forms.MaskedTextBox()
        Me.txtTrimTime = New System.Windows.Forms.TextBox()
        Me.frVideoFiles.SuspendLayout()
        CType(Me.vaSelectVideos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSelectVideos_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlVideo.SuspendLayout()
        CType(Me.AxVLC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frVideoParms.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.LightBlue
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(12, 726)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(573, 29)
        Me.lblStatus.TabIndex = 91
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnTrim
        '
        Me.btnTrim.BackColor = System.Drawing.Color.DimGray
        Me.btnTrim.FlatAppearance.BorderSize = 3
        Me.btnTrim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrim.ForeColor = System.Drawing.Color.White
        Me.btnTrim.Location = New System.Drawing.Point(808, 722)
        Me.btnTrim.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnTrim.Name = "btnTrim"
        Me.btnTrim.Size = New System.Drawing.Size(97, 35)
        Me.btnTrim.TabIndex = 90
        Me.btnTrim.Text = "Trim"
        Me.btnTrim.UseVisualStyleBackColor = False
        Me.btnTrim.Visible = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DimGray
        Me.btnExit.FlatAppearance.BorderSize = 3
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(1061, 722)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(60, 35)
        Me.btnExit.TabIndex = 89
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'frVideoFiles
        '
        Me.frVideoFiles.BackColor = System.Drawing.Color.WhiteSmoke
        Me.frVideoFiles.Controls.Add(Me.vaSelectVideos)
        Me.frVideoFiles.Controls.Add(Me.TreeView1)
        Me.frVideoFiles.Location = New System.Drawing.Point(12, 40)
        Me.frVideoFiles.Name = "frVideoFiles"
        Me.frVideoFiles.Size = New System.Drawing.Size(582, 680)
        Me.frVideoFiles.TabIndex = 92
        Me.frVideoFiles.TabStop = False
        '
        'vaSelectVideos
        '
        Me.vaSelectVideos.AccessibleDescription = "vaSelectVideos, Sheet1, Row 0, Column 0, "
        Me.vaSelectVideos.BackColor = System.Drawing.SystemColors.Control
        Me.vaSelectVideos.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.vaSelectVideos.Location = New System.Drawing.Point(6, 338)
        Me.vaSelectVideos.Name = "vaSelectVideos"
        Me.vaSelectVideos.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSelectVideos_Sheet1})
        Me.vaSelectVideos.Size = New System.Drawing.Size(564, 336)
        Me.vaSelectVideos.TabIndex = 94
        Me.vaSelectVideos.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'vaSelectVideos_Sheet1
        '
        Me.vaSelectVideos_Sheet1.Reset()
        Me.vaSelectVideos_Sheet1.SheetName = "Sheet1"
        Me.vaSelectVideos_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaSelectVideos_Sheet1.ColumnCount = 2
        Me.vaSelectVideos_Sheet1.RowCount = 100
        Me.vaSelectVideos_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaSelectVideos_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaSelectVideos_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.vaSelectVideos_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.SteelBlue
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType1
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.White
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Video Name"
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.On
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.SteelBlue
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType2
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.White
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Size (MB)"
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.On
        Me.vaSelectVideos_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.vaSelectVideos_Sheet1.Columns.Get(0).AllowAutoSort = True
        Me.vaSelectVideos_Sheet1.Columns.Get(0).CellType = TextCellType3
        Me.vaSelectVideos_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaSelectVideos_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaSelectVideos_Sheet1.Columns.Get(0).Label = "Video Name"
        Me.vaSelectVideos_Sheet1.Columns.Get(0).ShowSortIndicator = False
        Me.vaSelectVideos_Sheet1.Columns.Get(0).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaSelectVideos_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSelectVideos_Sheet1.Columns.Get(0).Width = 400.0!
        Me.vaSelectVideos_Sheet1.Columns.Get(1).AllowAutoSort = True
        Me.vaSelectVideos_Sheet1.Columns.Get(1).CellType = TextCellType4
        Me.vaSelectVideos_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaSelectVideos_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaSelectVideos_Sheet1.Columns.Get(1).Label = "Size (MB)"
        Me.vaSelectVideos_Sheet1.Columns.Get(1).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaSelectVideos_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaSelectVideos_Sheet1.Columns.Get(1).Width = 100.0!
        Me.vaSelectVideos_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaSelectVideos_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaSelectVideos_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.vaSelectVideos_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaSelectVideos_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.vaSelectVideos_Sheet1.Protect = False
        Me.vaSelectVideos_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaSelectVideos_Sheet1.Rows.Default.Height = 30.0!
        Me.vaSelectVideos_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.vaSelectVideos_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.vaSelectVideos_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.On
        Me.vaSelectVideos_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.White
        Me.TreeView1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.ForeColor = System.Drawing.Color.Blue
        Me.TreeView1.LabelEdit = True
        Me.TreeView1.Location = New System.Drawing.Point(6, 10)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(564, 322)
        Me.TreeView1.TabIndex = 91
        '
        'mtxtTrimmedVidEndTime
        '
        Me.mtxtTrimmedVidEndTime.BackColor = System.Drawing.Color.White
        Me.mtxtTrimmedVidEndTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtTrimmedVidEndTime.Location = New System.Drawing.Point(401, 620)
        Me.mtxtTrimmedVidEndTime.Mask = "90:00:00"
        Me.mtxtTrimmedVidEndTime.Name = "mtxtTrimmedVidEndTime"
        Me.mtxtTrimmedVidEndTime.Size = New System.Drawing.Size(109, 26)
        Me.mtxtTrimmedVidEndTime.TabIndex = 125
        Me.mtxtTrimmedVidEndTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtTrimmedVidEndTime.Visible = False
        '
        'mtxtTrimmedVidEndDate
        '
        Me.mtxtTrimmedVidEndDate.BackColor = System.Drawing.Color.White
        Me.mtxtTrimmedVidEndDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtTrimmedVidEndDate.Location = New System.Drawing.Point(280, 620)
        Me.mtxtTrimmedVidEndDate.Mask = "00/00/0000"
        Me.mtxtTrimmedVidEndDate.Name = "mtxtTrimmedVidEndDate"
        Me.mtxtTrimmedVidEndDate.Size = New System.Drawing.Size(113, 26)
        Me.mtxtTrimmedVidEndDate.TabIndex = 124
        Me.mtxtTrimmedVidEndDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtTrimmedVidEndDate.ValidatingType = GetType(Date)
        Me.mtxtTrimmedVidEndDate.Visible = False
        '
        'lblTrimmedVidEndDateTimeT
        '
        Me.lblTrimmedVidEndDateTimeT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblTrimmedVidEndDateTimeT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrimmedVidEndDateTimeT.ForeColor = System.Drawing.Color.White
        Me.lblTrimmedVidEndDateTimeT.Location = New System.Drawing.Point(281, 588)
        Me.lblTrimmedVidEndDateTimeT.Name = "lblTrimmedVidEndDateTimeT"
        Me.lblTrimmedVidEndDateTimeT.Size = New System.Drawing.Size(224, 29)
        Me.lblTrimmedVidEndDateTimeT.TabIndex = 126
        Me.lblTrimmedVidEndDateTimeT.Text = "Trimmed End Date - Time"
        Me.lblTrimmedVidEndDateTimeT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTrimmedVidEndDateTimeT.Visible = False
        '
        'mtxtTrimmedVidStartTime
        '
        Me.mtxtTrimmedVidStartTime.BackColor = System.Drawing.Color.White
        Me.mtxtTrimmedVidStartTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtTrimmedVidStartTime.Location = New System.Drawing.Point(124, 620)
        Me.mtxtTrimmedVidStartTime.Mask = "90:00:00"
        Me.mtxtTrimmedVidStartTime.Name = "mtxtTrimmedVidStartTime"
        Me.mtxtTrimmedVidStartTime.Size = New System.Drawing.Size(109, 26)
        Me.mtxtTrimmedVidStartTime.TabIndex = 122
        Me.mtxtTrimmedVidStartTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtTrimmedVidStartTime.Visible = False
        '
        'mtxtTrimmedVidStartDate
        '
        Me.mtxtTrimmedVidStartDate.BackColor = System.Drawing.Color.White
        Me.mtxtTrimmedVidStartDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtTrimmedVidStartDate.Location = New System.Drawing.Point(5, 620)
        Me.mtxtTrimmedVidStartDate.Mask = "00/00/0000"
        Me.mtxtTrimmedVidStartDate.Name = "mtxtTrimmedVidStartDate"
        Me.mtxtTrimmedVidStartDate.Size = New System.Drawing.Size(113, 26)
        Me.mtxtTrimmedVidStartDate.TabIndex = 121
        Me.mtxtTrimmedVidStartDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtTrimmedVidStartDate.ValidatingType = GetType(Date)
        Me.mtxtTrimmedVidStartDate.Visible = False
        '
        'lblTrimmedVidStartDateTimeT
        '
        Me.lblTrimmedVidStartDateTimeT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblTrimmedVidStartDateTimeT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrimmedVidStartDateTimeT.ForeColor = System.Drawing.Color.White
        Me.lblTrimmedVidStartDateTimeT.Location = New System.Drawing.Point(5, 588)
        Me.lblTrimmedVidStartDateTimeT.Name = "lblTrimmedVidStartDateTimeT"
        Me.lblTrimmedVidStartDateTimeT.Size = New System.Drawing.Size(228, 29)
        Me.lblTrimmedVidStartDateTimeT.TabIndex = 123
        Me.lblTrimmedVidStartDateTimeT.Text = "Trimmed Start Date - Time"
        Me.lblTrimmedVidStartDateTimeT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTrimmedVidStartDateTimeT.Visible = False
        '
        'mtxtOrigVidStartTime
        '
        Me.mtxtOrigVidStartTime.BackColor = System.Drawing.Color.White
        Me.mtxtOrigVidStartTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtOrigVidStartTime.Location = New System.Drawing.Point(125, 397)
        Me.mtxtOrigVidStartTime.Mask = "90:00:00"
        Me.mtxtOrigVidStartTime.Name = "mtxtOrigVidStartTime"
        Me.mtxtOrigVidStartTime.Size = New System.Drawing.Size(109, 26)
        Me.mtxtOrigVidStartTime.TabIndex = 119
        Me.mtxtOrigVidStartTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtxtOrigVidStartDate
        '
        Me.mtxtOrigVidStartDate.BackColor = System.Drawing.Color.White
        Me.mtxtOrigVidStartDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtOrigVidStartDate.Location = New System.Drawing.Point(6, 397)
        Me.mtxtOrigVidStartDate.Mask = "00/00/0000"
        Me.mtxtOrigVidStartDate.Name = "mtxtOrigVidStartDate"
        Me.mtxtOrigVidStartDate.Size = New System.Drawing.Size(113, 26)
        Me.mtxtOrigVidStartDate.TabIndex = 118
        Me.mtxtOrigVidStartDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtOrigVidStartDate.ValidatingType = GetType(Date)
        '
        'lblOrigVidStartDateTimeT
        '
        Me.lblOrigVidStartDateTimeT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblOrigVidStartDateTimeT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrigVidStartDateTimeT.ForeColor = System.Drawing.Color.White
        Me.lblOrigVidStartDateTimeT.Location = New System.Drawing.Point(6, 365)
        Me.lblOrigVidStartDateTimeT.Name = "lblOrigVidStartDateTimeT"
        Me.lblOrigVidStartDateTimeT.Size = New System.Drawing.Size(228, 29)
        Me.lblOrigVidStartDateTimeT.TabIndex = 120
        Me.lblOrigVidStartDateTimeT.Text = "Video Start Date - Time"
        Me.lblOrigVidStartDateTimeT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlVideo
        '
        Me.pnlVideo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlVideo.Controls.Add(Me.AxVLC)
        Me.pnlVideo.Location = New System.Drawing.Point(6, 10)
        Me.pnlVideo.Name = "pnlVideo"
        Me.pnlVideo.Size = New System.Drawing.Size(508, 325)
        Me.pnlVideo.TabIndex = 117
        '
        'AxVLC
        '
        Me.AxVLC.Enabled = True
        Me.AxVLC.Location = New System.Drawing.Point(3, 3)
        Me.AxVLC.Name = "AxVLC"
        Me.AxVLC.OcxState = CType(resources.GetObject("AxVLC.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxVLC.Size = New System.Drawing.Size(501, 318)
        Me.AxVLC.TabIndex = 117
        '
        'btnChangeTopOfTreePath
        '
        Me.btnChangeTopOfTreePath.BackColor = System.Drawing.Color.DimGray
        Me.btnChangeTopOfTreePath.FlatAppearance.BorderSize = 3
        Me.btnChangeTopOfTreePath.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeTopOfTreePath.ForeColor = System.Drawing.Color.White
        Me.btnChangeTopOfTreePath.Location = New System.Drawing.Point(952, 5)
        Me.btnChangeTopOfTreePath.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnChangeTopOfTreePath.Name = "btnChangeTopOfTreePath"
        Me.btnChangeTopOfTreePath.Size = New System.Drawing.Size(169, 37)
        Me.btnChangeTopOfTreePath.TabIndex = 93
        Me.btnChangeTopOfTreePath.Text = "Change Starting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Folder In Tree"
        Me.btnChangeTopOfTreePath.UseVisualStyleBackColor = False
        '
        'txtCurVideoFolderPath
        '
        Me.txtCurVideoFolderPath.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurVideoFolderPath.Location = New System.Drawing.Point(111, 9)
        Me.txtCurVideoFolderPath.Name = "txtCurVideoFolderPath"
        Me.txtCurVideoFolderPath.Size = New System.Drawing.Size(821, 25)
        Me.txtCurVideoFolderPath.TabIndex = 92
        '
        'lblCam1VideoFilePathT
        '
        Me.lblCam1VideoFilePathT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblCam1VideoFilePathT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCam1VideoFilePathT.ForeColor = System.Drawing.Color.White
        Me.lblCam1VideoFilePathT.Location = New System.Drawing.Point(9, 9)
        Me.lblCam1VideoFilePathT.Name = "lblCam1VideoFilePathT"
        Me.lblCam1VideoFilePathT.Size = New System.Drawing.Size(96, 28)
        Me.lblCam1VideoFilePathT.TabIndex = 89
        Me.lblCam1VideoFilePathT.Text = "Video File Path"
        Me.lblCam1VideoFilePathT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        '
        'diaSelectVideoStudy
        '
        '
        'frVideoParms
        '
        Me.frVideoParms.BackColor = System.Drawing.Color.WhiteSmoke
        Me.frVideoParms.Controls.Add(Me.DateTimePicker1)
        Me.frVideoParms.Controls.Add(Me.mtxtOrigVidEndTime)
        Me.frVideoParms.Controls.Add(Me.lblOrigVidEndDateTimeT)
        Me.frVideoParms.Controls.Add(Me.mtxtOrigVidEndDate)
        Me.frVideoParms.Controls.Add(Me.pnlVideo)
        Me.frVideoParms.Controls.Add(Me.mtxtOrigVidStartTime)
        Me.frVideoParms.Controls.Add(Me.lblOrigVidStartDateTimeT)
        Me.frVideoParms.Controls.Add(Me.mtxtTrimmedVidEndTime)
        Me.frVideoParms.Controls.Add(Me.lblTrimmedVidStartDateTimeT)
        Me.frVideoParms.Controls.Add(Me.mtxtOrigVidStartDate)
        Me.frVideoParms.Controls.Add(Me.mtxtTrimmedVidStartDate)
        Me.frVideoParms.Controls.Add(Me.mtxtTrimmedVidStartTime)
        Me.frVideoParms.Controls.Add(Me.lblTrimmedVidEndDateTimeT)
        Me.frVideoParms.Controls.Add(Me.mtxtTrimmedVidEndDate)
        Me.frVideoParms.Location = New System.Drawing.Point(600, 40)
        Me.frVideoParms.Name = "frVideoParms"
        Me.frVideoParms.Size = New System.Drawing.Size(521, 680)
        Me.frVideoParms.TabIndex = 127
        Me.frVideoParms.TabStop = False
        Me.frVideoParms.Visible = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.CalendarForeColor = System.Drawing.Color.White
        Me.DateTimePicker1.CalendarMonthBackground = System.Drawing.Color.LightGray
        Me.DateTimePicker1.CustomFormat = "MM/dd/yyyy"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(10, 429)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(109, 22)
        Me.DateTimePicker1.TabIndex = 130
        Me.DateTimePicker1.Value = New Date(2019, 3, 17, 0, 0, 0, 0)
        '
        'mtxtOrigVidEndTime
        '
        Me.mtxtOrigVidEndTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mtxtOrigVidEndTime.Enabled = False
        Me.mtxtOrigVidEndTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtOrigVidEndTime.Location = New System.Drawing.Point(405, 397)
        Me.mtxtOrigVidEndTime.Mask = "90:00:00"
        Me.mtxtOrigVidEndTime.Name = "mtxtOrigVidEndTime"
        Me.mtxtOrigVidEndTime.Size = New System.Drawing.Size(109, 26)
        Me.mtxtOrigVidEndTime.TabIndex = 128
        Me.mtxtOrigVidEndTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOrigVidEndDateTimeT
        '
        Me.lblOrigVidEndDateTimeT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblOrigVidEndDateTimeT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrigVidEndDateTimeT.ForeColor = System.Drawing.Color.White
        Me.lblOrigVidEndDateTimeT.Location = New System.Drawing.Point(285, 365)
        Me.lblOrigVidEndDateTimeT.Name = "lblOrigVidEndDateTimeT"
        Me.lblOrigVidEndDateTimeT.Size = New System.Drawing.Size(229, 29)
        Me.lblOrigVidEndDateTimeT.TabIndex = 129
        Me.lblOrigVidEndDateTimeT.Text = "Video End Date - Time"
        Me.lblOrigVidEndDateTimeT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mtxtOrigVidEndDate
        '
        Me.mtxtOrigVidEndDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mtxtOrigVidEndDate.Enabled = False
        Me.mtxtOrigVidEndDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtOrigVidEndDate.Location = New System.Drawing.Point(286, 397)
        Me.mtxtOrigVidEndDate.Mask = "00/00/0000"
        Me.mtxtOrigVidEndDate.Name = "mtxtOrigVidEndDate"
        Me.mtxtOrigVidEndDate.Size = New System.Drawing.Size(113, 26)
        Me.mtxtOrigVidEndDate.TabIndex = 127
        Me.mtxtOrigVidEndDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtOrigVidEndDate.ValidatingType = GetType(Date)
        '
        'txtTrimTime
        '
        Me.txtTrimTime.BackColor = System.Drawing.Color.LightBlue
        Me.txtTrimTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrimTime.ForeColor = System.Drawing.Color.Black
        Me.txtTrimTime.Location = New System.Drawing.Point(600, 727)
        Me.txtTrimTime.Name = "txtTrimTime"
        Me.txtTrimTime.Size = New System.Drawing.Size(37, 26)
        Me.txtTrimTime.TabIndex = 128
        Me.txtTrimTime.Text = "0"
        Me.txtTrimTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmTrimVideo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1129, 764)
        Me.Controls.Add(Me.txtTrimTime)
        Me.Controls.Add(Me.frVideoParms)
        Me.Controls.Add(Me.frVideoFiles)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnTrim)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblCam1VideoFilePathT)
        Me.Controls.Add(Me.txtCurVideoFolderPath)
        Me.Controls.Add(Me.btnChangeTopOfTreePath)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmTrimVideo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select and Trim Video"
        Me.frVideoFiles.ResumeLayout(False)
        CType(Me.vaSelectVideos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSelectVideos_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlVideo.ResumeLayout(False)
        CType(Me.AxVLC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frVideoParms.ResumeLayout(False)
        Me.frVideoParms.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblStatus As Label
    Friend WithEvents btnTrim As Button
    Friend WithEvents btnExit As Button
    Friend WithEvents frVideoFiles As GroupBox
    Friend WithEvents btnChangeTopOfTreePath As Button
    Friend WithEvents txtCurVideoFolderPath As TextBox
    Friend WithEvents TreeView1 As TreeView
    Friend WithEvents lblCam1VideoFilePathT As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents diaSelectVideoStudy As OpenFileDialog
    Friend WithEvents diaVideoStudyPath As FolderBrowserDialog
    Friend WithEvents vaSelectVideos As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaSelectVideos_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlVideo As Panel
    Friend WithEvents AxVLC As AxAXVLC.AxVLCPlugin2
    Friend WithEvents mtxtTrimmedVidEndTime As MaskedTextBox
    Friend WithEvents mtxtTrimmedVidEndDate As MaskedTextBox
    Friend WithEvents lblTrimmedVidEndDateTimeT As Label
    Friend WithEvents mtxtTrimmedVidStartTime As MaskedTextBox
    Friend WithEvents mtxtTrimmedVidStartDate As MaskedTextBox
    Friend WithEvents lblTrimmedVidStartDateTimeT As Label
    Friend WithEvents mtxtOrigVidStartTime As MaskedTextBox
    Friend WithEvents mtxtOrigVidStartDate As MaskedTextBox
    Friend WithEvents lblOrigVidStartDateTimeT As Label
    Friend WithEvents frVideoParms As GroupBox
    Friend WithEvents mtxtOrigVidEndTime As MaskedTextBox
    Friend WithEvents lblOrigVidEndDateTimeT As Label
    Friend WithEvents mtxtOrigVidEndDate As MaskedTextBox
    Public WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents txtTrimTime As TextBox
End Class
