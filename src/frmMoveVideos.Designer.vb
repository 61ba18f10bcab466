<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMoveVideos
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
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMoveVideos))
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.frCamera1 = New System.Windows.Forms.GroupBox()
        Me.vaCam1 = New FarPoint.Win.Spread.FpSpread()
        Me.vaCam1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmbCamera1 = New System.Windows.Forms.ComboBox()
        Me.frCamera4 = New System.Windows.Forms.GroupBox()
        Me.vaCam4 = New FarPoint.Win.Spread.FpSpread()
        Me.vaCam4_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmbCamera4 = New System.Windows.Forms.ComboBox()
        Me.frCamera2 = New System.Windows.Forms.GroupBox()
        Me.vaCam2 = New FarPoint.Win.Spread.FpSpread()
        Me.vaCam2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmbCamera2 = New System.Windows.Forms.ComboBox()
        Me.frCamera3 = New System.Windows.Forms.GroupBox()
        Me.vaCam3 = New FarPoint.Win.Spread.FpSpread()
        Me.vaCam3_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmbCamera3 = New System.Windows.Forms.ComboBox()
        Me.btnListCameras = New System.Windows.Forms.Button()
        Me.vaComputerVideos = New FarPoint.Win.Spread.FpSpread()
        Me.vaComputerVideos_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.frComputerVideoFiles = New System.Windows.Forms.GroupBox()
        Me.fldrView1 = New LogicNP.FolderViewControl.FolderView()
        Me.frCOUNTcamVideoPath = New System.Windows.Forms.GroupBox()
        Me.txtCurVideoFolderPath = New System.Windows.Forms.TextBox()
        Me.btnChangeTopOfTreePath = New System.Windows.Forms.Button()
        Me.btnMoveFiles = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.diaComputerVideoPath = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnCreateNewFolder = New System.Windows.Forms.Button()
        Me.btnSelectClearAll1 = New System.Windows.Forms.Button()
        Me.btnSelectClearAll2 = New System.Windows.Forms.Button()
        Me.btnSelectClearAll3 = New System.Windows.Forms.Button()
        Me.btnSelectClearAll4 = New System.Windows.Forms.Button()
        Me.frCamera1.SuspendLayout()
        CType(Me.vaCam1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaCam1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frCamera4.SuspendLayout()
        CType(Me.vaCam4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaCam4_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frCamera2.SuspendLayout()
        CType(Me.vaCam2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaCam2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frCamera3.SuspendLayout()
        CType(Me.vaCam3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaCam3_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaComputerVideos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaComputerVideos_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frComputerVideoFiles.SuspendLayout()
        Me.frCOUNTcamVideoPath.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DimGray
        Me.btnExit.FlatAppearance.BorderSize = 3
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(1303, 720)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(69, 38)
        Me.btnExit.TabIndex = 99
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'frCamera1
        '
        Me.frCamera1.Controls.Add(Me.btnSelectClearAll1)
        Me.frCamera1.Controls.Add(Me.vaCam1)
        Me.frCamera1.Controls.Add(Me.cmbCamera1)
        Me.frCamera1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCamera1.Location = New System.Drawing.Point(12, 100)
        Me.frCamera1.Name = "frCamera1"
        Me.frCamera1.Size = New System.Drawing.Size(286, 300)
        Me.frCamera1.TabIndex = 101
        Me.frCamera1.TabStop = False
        Me.frCamera1.Text = "Camera 1"
        Me.frCamera1.Visible = False
        '
        'vaCam1
        '
        Me.vaCam1.AccessibleDescription = "vaCam1, Sheet1, Row 0, Column 0, "
        Me.vaCam1.BackColor = System.Drawing.SystemColors.Control
        Me.vaCam1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaCam1.Location = New System.Drawing.Point(6, 64)
        Me.vaCam1.Name = "vaCam1"
        Me.vaCam1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaCam1_Sheet1})
        Me.vaCam1.Size = New System.Drawing.Size(275, 235)
        Me.vaCam1.TabIndex = 107
        Me.vaCam1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'vaCam1_Sheet1
        '
        Me.vaCam1_Sheet1.Reset()
        Me.vaCam1_Sheet1.SheetName = "Sheet1"
        Me.vaCam1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'Formulas and custom names must be loaded with R1C1 reference style
        '
        Me.vaCam1_Sheet1.ColumnCount = 2
        Me.vaCam1_Sheet1.RowCount = 10
        Me.vaCam1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaCam1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaCam1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.vaCam1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.CornflowerBlue
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType1
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.White
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Video Name"
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType2.WordWrap = True
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType2
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.White
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Size (MB)"
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.vaCam1_Sheet1.Columns.Get(0).AllowAutoSort = True
        Me.vaCam1_Sheet1.Columns.Get(0).CellType = TextCellType3
        Me.vaCam1_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaCam1_Sheet1.Columns.Get(0).Label = "Video Name"
        Me.vaCam1_Sheet1.Columns.Get(0).ShowSortIndicator = False
        Me.vaCam1_Sheet1.Columns.Get(0).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaCam1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam1_Sheet1.Columns.Get(0).Width = 200.0!
        Me.vaCam1_Sheet1.Columns.Get(1).AllowAutoSort = True
        Me.vaCam1_Sheet1.Columns.Get(1).CellType = TextCellType4
        Me.vaCam1_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaCam1_Sheet1.Columns.Get(1).Label = "Size (MB)"
        Me.vaCam1_Sheet1.Columns.Get(1).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaCam1_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam1_Sheet1.Columns.Get(1).Width = 55.0!
        Me.vaCam1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaCam1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaCam1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.vaCam1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaCam1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.vaCam1_Sheet1.Protect = False
        Me.vaCam1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaCam1_Sheet1.RowHeader.Visible = False
        Me.vaCam1_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.vaCam1_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.vaCam1_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmbCamera1
        '
        Me.cmbCamera1.BackColor = System.Drawing.Color.SteelBlue
        Me.cmbCamera1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCamera1.ForeColor = System.Drawing.Color.White
        Me.cmbCamera1.FormattingEnabled = True
        Me.cmbCamera1.Location = New System.Drawing.Point(6, 28)
        Me.cmbCamera1.Name = "cmbCamera1"
        Me.cmbCamera1.Size = New System.Drawing.Size(180, 30)
        Me.cmbCamera1.TabIndex = 21
        '
        'frCamera4
        '
        Me.frCamera4.Controls.Add(Me.btnSelectClearAll4)
        Me.frCamera4.Controls.Add(Me.vaCam4)
        Me.frCamera4.Controls.Add(Me.cmbCamera4)
        Me.frCamera4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCamera4.Location = New System.Drawing.Point(304, 414)
        Me.frCamera4.Name = "frCamera4"
        Me.frCamera4.Size = New System.Drawing.Size(286, 300)
        Me.frCamera4.TabIndex = 104
        Me.frCamera4.TabStop = False
        Me.frCamera4.Text = "Camera 4"
        Me.frCamera4.Visible = False
        '
        'vaCam4
        '
        Me.vaCam4.AccessibleDescription = "vaCam4, Sheet1, Row 0, Column 0, "
        Me.vaCam4.BackColor = System.Drawing.SystemColors.Control
        Me.vaCam4.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaCam4.Location = New System.Drawing.Point(6, 64)
        Me.vaCam4.Name = "vaCam4"
        Me.vaCam4.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaCam4_Sheet1})
        Me.vaCam4.Size = New System.Drawing.Size(275, 235)
        Me.vaCam4.TabIndex = 108
        Me.vaCam4.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'vaCam4_Sheet1
        '
        Me.vaCam4_Sheet1.Reset()
        Me.vaCam4_Sheet1.SheetName = "Sheet1"
        Me.vaCam4_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'Formulas and custom names must be loaded with R1C1 reference style
        '
        Me.vaCam4_Sheet1.ColumnCount = 2
        Me.vaCam4_Sheet1.RowCount = 10
        Me.vaCam4_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaCam4_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaCam4_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.vaCam4_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType5.WordWrap = True
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType5
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.White
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Video Name"
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType6.WordWrap = True
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType6
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.White
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Size (MB)"
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam4_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.vaCam4_Sheet1.Columns.Get(0).AllowAutoSort = True
        Me.vaCam4_Sheet1.Columns.Get(0).CellType = TextCellType7
        Me.vaCam4_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam4_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaCam4_Sheet1.Columns.Get(0).Label = "Video Name"
        Me.vaCam4_Sheet1.Columns.Get(0).ShowSortIndicator = False
        Me.vaCam4_Sheet1.Columns.Get(0).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaCam4_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam4_Sheet1.Columns.Get(0).Width = 200.0!
        Me.vaCam4_Sheet1.Columns.Get(1).AllowAutoSort = True
        Me.vaCam4_Sheet1.Columns.Get(1).CellType = TextCellType8
        Me.vaCam4_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam4_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaCam4_Sheet1.Columns.Get(1).Label = "Size (MB)"
        Me.vaCam4_Sheet1.Columns.Get(1).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaCam4_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam4_Sheet1.Columns.Get(1).Width = 55.0!
        Me.vaCam4_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaCam4_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaCam4_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.vaCam4_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaCam4_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.vaCam4_Sheet1.Protect = False
        Me.vaCam4_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaCam4_Sheet1.RowHeader.Visible = False
        Me.vaCam4_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.vaCam4_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.vaCam4_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam4_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmbCamera4
        '
        Me.cmbCamera4.BackColor = System.Drawing.Color.SteelBlue
        Me.cmbCamera4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCamera4.ForeColor = System.Drawing.Color.White
        Me.cmbCamera4.FormattingEnabled = True
        Me.cmbCamera4.Location = New System.Drawing.Point(6, 28)
        Me.cmbCamera4.Name = "cmbCamera4"
        Me.cmbCamera4.Size = New System.Drawing.Size(180, 30)
        Me.cmbCamera4.TabIndex = 24
        '
        'frCamera2
        '
        Me.frCamera2.Controls.Add(Me.btnSelectClearAll2)
        Me.frCamera2.Controls.Add(Me.vaCam2)
        Me.frCamera2.Controls.Add(Me.cmbCamera2)
        Me.frCamera2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCamera2.Location = New System.Drawing.Point(12, 414)
        Me.frCamera2.Name = "frCamera2"
        Me.frCamera2.Size = New System.Drawing.Size(286, 300)
        Me.frCamera2.TabIndex = 102
        Me.frCamera2.TabStop = False
        Me.frCamera2.Text = "Camera 2"
        Me.frCamera2.Visible = False
        '
        'vaCam2
        '
        Me.vaCam2.AccessibleDescription = "vaCam2, Sheet1, Row 0, Column 0, "
        Me.vaCam2.BackColor = System.Drawing.SystemColors.Control
        Me.vaCam2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaCam2.Location = New System.Drawing.Point(6, 64)
        Me.vaCam2.Name = "vaCam2"
        Me.vaCam2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaCam2_Sheet1})
        Me.vaCam2.Size = New System.Drawing.Size(275, 235)
        Me.vaCam2.TabIndex = 108
        Me.vaCam2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'vaCam2_Sheet1
        '
        Me.vaCam2_Sheet1.Reset()
        Me.vaCam2_Sheet1.SheetName = "Sheet1"
        Me.vaCam2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'Formulas and custom names must be loaded with R1C1 reference style
        '
        Me.vaCam2_Sheet1.ColumnCount = 2
        Me.vaCam2_Sheet1.RowCount = 10
        Me.vaCam2_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaCam2_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaCam2_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.vaCam2_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType9.WordWrap = True
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType9
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.White
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Video Name"
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType10.WordWrap = True
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType10
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.White
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Size (MB)"
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam2_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.vaCam2_Sheet1.Columns.Get(0).AllowAutoSort = True
        Me.vaCam2_Sheet1.Columns.Get(0).CellType = TextCellType11
        Me.vaCam2_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam2_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaCam2_Sheet1.Columns.Get(0).Label = "Video Name"
        Me.vaCam2_Sheet1.Columns.Get(0).ShowSortIndicator = False
        Me.vaCam2_Sheet1.Columns.Get(0).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaCam2_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam2_Sheet1.Columns.Get(0).Width = 200.0!
        Me.vaCam2_Sheet1.Columns.Get(1).AllowAutoSort = True
        Me.vaCam2_Sheet1.Columns.Get(1).CellType = TextCellType12
        Me.vaCam2_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam2_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaCam2_Sheet1.Columns.Get(1).Label = "Size (MB)"
        Me.vaCam2_Sheet1.Columns.Get(1).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaCam2_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam2_Sheet1.Columns.Get(1).Width = 55.0!
        Me.vaCam2_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaCam2_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaCam2_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.vaCam2_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaCam2_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.vaCam2_Sheet1.Protect = False
        Me.vaCam2_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaCam2_Sheet1.RowHeader.Visible = False
        Me.vaCam2_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.vaCam2_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.vaCam2_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmbCamera2
        '
        Me.cmbCamera2.BackColor = System.Drawing.Color.SteelBlue
        Me.cmbCamera2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCamera2.ForeColor = System.Drawing.Color.White
        Me.cmbCamera2.FormattingEnabled = True
        Me.cmbCamera2.Location = New System.Drawing.Point(6, 28)
        Me.cmbCamera2.Name = "cmbCamera2"
        Me.cmbCamera2.Size = New System.Drawing.Size(180, 30)
        Me.cmbCamera2.TabIndex = 22
        '
        'frCamera3
        '
        Me.frCamera3.Controls.Add(Me.btnSelectClearAll3)
        Me.frCamera3.Controls.Add(Me.vaCam3)
        Me.frCamera3.Controls.Add(Me.cmbCamera3)
        Me.frCamera3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCamera3.Location = New System.Drawing.Point(304, 100)
        Me.frCamera3.Name = "frCamera3"
        Me.frCamera3.Size = New System.Drawing.Size(286, 300)
        Me.frCamera3.TabIndex = 103
        Me.frCamera3.TabStop = False
        Me.frCamera3.Text = "Camera 3"
        Me.frCamera3.Visible = False
        '
        'vaCam3
        '
        Me.vaCam3.AccessibleDescription = "vaCam3, Sheet1, Row 0, Column 0, "
        Me.vaCam3.BackColor = System.Drawing.SystemColors.Control
        Me.vaCam3.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.vaCam3.Location = New System.Drawing.Point(6, 64)
        Me.vaCam3.Name = "vaCam3"
        Me.vaCam3.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaCam3_Sheet1})
        Me.vaCam3.Size = New System.Drawing.Size(275, 235)
        Me.vaCam3.TabIndex = 108
        Me.vaCam3.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'vaCam3_Sheet1
        '
        Me.vaCam3_Sheet1.Reset()
        Me.vaCam3_Sheet1.SheetName = "Sheet1"
        Me.vaCam3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'Formulas and custom names must be loaded with R1C1 reference style
        '
        Me.vaCam3_Sheet1.ColumnCount = 2
        Me.vaCam3_Sheet1.RowCount = 10
        Me.vaCam3_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaCam3_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaCam3_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.vaCam3_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType13.WordWrap = True
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType13
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.White
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Video Name"
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType14.WordWrap = True
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType14
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.White
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Size (MB)"
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam3_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.vaCam3_Sheet1.Columns.Get(0).AllowAutoSort = True
        Me.vaCam3_Sheet1.Columns.Get(0).CellType = TextCellType15
        Me.vaCam3_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam3_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaCam3_Sheet1.Columns.Get(0).Label = "Video Name"
        Me.vaCam3_Sheet1.Columns.Get(0).ShowSortIndicator = False
        Me.vaCam3_Sheet1.Columns.Get(0).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaCam3_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam3_Sheet1.Columns.Get(0).Width = 200.0!
        Me.vaCam3_Sheet1.Columns.Get(1).AllowAutoSort = True
        Me.vaCam3_Sheet1.Columns.Get(1).CellType = TextCellType16
        Me.vaCam3_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam3_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaCam3_Sheet1.Columns.Get(1).Label = "Size (MB)"
        Me.vaCam3_Sheet1.Columns.Get(1).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaCam3_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam3_Sheet1.Columns.Get(1).Width = 55.0!
        Me.vaCam3_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaCam3_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaCam3_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.vaCam3_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaCam3_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.vaCam3_Sheet1.Protect = False
        Me.vaCam3_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaCam3_Sheet1.RowHeader.Visible = False
        Me.vaCam3_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.vaCam3_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.vaCam3_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmbCamera3
        '
        Me.cmbCamera3.BackColor = System.Drawing.Color.SteelBlue
        Me.cmbCamera3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCamera3.ForeColor = System.Drawing.Color.White
        Me.cmbCamera3.FormattingEnabled = True
        Me.cmbCamera3.Location = New System.Drawing.Point(6, 28)
        Me.cmbCamera3.Name = "cmbCamera3"
        Me.cmbCamera3.Size = New System.Drawing.Size(180, 30)
        Me.cmbCamera3.TabIndex = 23
        '
        'btnListCameras
        '
        Me.btnListCameras.BackColor = System.Drawing.Color.Transparent
        Me.btnListCameras.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnListCameras.FlatAppearance.BorderSize = 0
        Me.btnListCameras.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnListCameras.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListCameras.ForeColor = System.Drawing.Color.White
        Me.btnListCameras.Image = CType(resources.GetObject("btnListCameras.Image"), System.Drawing.Image)
        Me.btnListCameras.Location = New System.Drawing.Point(12, 11)
        Me.btnListCameras.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnListCameras.Name = "btnListCameras"
        Me.btnListCameras.Size = New System.Drawing.Size(143, 83)
        Me.btnListCameras.TabIndex = 100
        Me.btnListCameras.Text = "List Cameras"
        Me.btnListCameras.UseVisualStyleBackColor = False
        '
        'vaComputerVideos
        '
        Me.vaComputerVideos.AccessibleDescription = "vaComputerVideos, Sheet1, Row 0, Column 0, "
        Me.vaComputerVideos.BackColor = System.Drawing.SystemColors.Control
        Me.vaComputerVideos.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.vaComputerVideos.Location = New System.Drawing.Point(450, 98)
        Me.vaComputerVideos.Name = "vaComputerVideos"
        Me.vaComputerVideos.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaComputerVideos_Sheet1})
        Me.vaComputerVideos.Size = New System.Drawing.Size(320, 592)
        Me.vaComputerVideos.TabIndex = 106
        Me.vaComputerVideos.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'vaComputerVideos_Sheet1
        '
        Me.vaComputerVideos_Sheet1.Reset()
        Me.vaComputerVideos_Sheet1.SheetName = "Sheet1"
        Me.vaComputerVideos_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'Formulas and custom names must be loaded with R1C1 reference style
        '
        Me.vaComputerVideos_Sheet1.ColumnCount = 2
        Me.vaComputerVideos_Sheet1.RowCount = 100
        Me.vaComputerVideos_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaComputerVideos_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaComputerVideos_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.vaComputerVideos_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.CornflowerBlue
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType17
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.White
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Video Name"
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.CornflowerBlue
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType18
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.White
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Size (MB)"
        Me.vaComputerVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaComputerVideos_Sheet1.Columns.Get(0).AllowAutoSort = True
        Me.vaComputerVideos_Sheet1.Columns.Get(0).CellType = TextCellType19
        Me.vaComputerVideos_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaComputerVideos_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaComputerVideos_Sheet1.Columns.Get(0).Label = "Video Name"
        Me.vaComputerVideos_Sheet1.Columns.Get(0).ShowSortIndicator = False
        Me.vaComputerVideos_Sheet1.Columns.Get(0).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaComputerVideos_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaComputerVideos_Sheet1.Columns.Get(0).Width = 185.0!
        Me.vaComputerVideos_Sheet1.Columns.Get(1).AllowAutoSort = True
        Me.vaComputerVideos_Sheet1.Columns.Get(1).CellType = TextCellType20
        Me.vaComputerVideos_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaComputerVideos_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaComputerVideos_Sheet1.Columns.Get(1).Label = "Size (MB)"
        Me.vaComputerVideos_Sheet1.Columns.Get(1).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaComputerVideos_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaComputerVideos_Sheet1.Columns.Get(1).Width = 70.0!
        Me.vaComputerVideos_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaComputerVideos_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaComputerVideos_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.vaComputerVideos_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaComputerVideos_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.MultiSelect
        Me.vaComputerVideos_Sheet1.Protect = False
        Me.vaComputerVideos_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaComputerVideos_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.vaComputerVideos_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.vaComputerVideos_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaComputerVideos_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.LightBlue
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(9, 728)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(560, 30)
        Me.lblStatus.TabIndex = 108
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frComputerVideoFiles
        '
        Me.frComputerVideoFiles.Controls.Add(Me.fldrView1)
        Me.frComputerVideoFiles.Controls.Add(Me.frCOUNTcamVideoPath)
        Me.frComputerVideoFiles.Controls.Add(Me.vaComputerVideos)
        Me.frComputerVideoFiles.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frComputerVideoFiles.Location = New System.Drawing.Point(596, 12)
        Me.frComputerVideoFiles.Name = "frComputerVideoFiles"
        Me.frComputerVideoFiles.Size = New System.Drawing.Size(776, 701)
        Me.frComputerVideoFiles.TabIndex = 109
        Me.frComputerVideoFiles.TabStop = False
        Me.frComputerVideoFiles.Text = "Computer Video Files"
        '
        'fldrView1
        '
        Me.fldrView1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fldrView1.Location = New System.Drawing.Point(12, 98)
        Me.fldrView1.Name = "fldrView1"
        Me.fldrView1.Size = New System.Drawing.Size(432, 592)
        Me.fldrView1.TabIndex = 132
        Me.fldrView1.Text = " "
        Me.fldrView1.Visible = False
        '
        'frCOUNTcamVideoPath
        '
        Me.frCOUNTcamVideoPath.Controls.Add(Me.txtCurVideoFolderPath)
        Me.frCOUNTcamVideoPath.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCOUNTcamVideoPath.ForeColor = System.Drawing.Color.Black
        Me.frCOUNTcamVideoPath.Location = New System.Drawing.Point(6, 27)
        Me.frCOUNTcamVideoPath.Name = "frCOUNTcamVideoPath"
        Me.frCOUNTcamVideoPath.Size = New System.Drawing.Size(764, 65)
        Me.frCOUNTcamVideoPath.TabIndex = 111
        Me.frCOUNTcamVideoPath.TabStop = False
        Me.frCOUNTcamVideoPath.Text = "Current COUNTcam Video Files Path"
        '
        'txtCurVideoFolderPath
        '
        Me.txtCurVideoFolderPath.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurVideoFolderPath.Location = New System.Drawing.Point(6, 19)
        Me.txtCurVideoFolderPath.Name = "txtCurVideoFolderPath"
        Me.txtCurVideoFolderPath.Size = New System.Drawing.Size(752, 26)
        Me.txtCurVideoFolderPath.TabIndex = 54
        '
        'btnChangeTopOfTreePath
        '
        Me.btnChangeTopOfTreePath.BackColor = System.Drawing.Color.DimGray
        Me.btnChangeTopOfTreePath.FlatAppearance.BorderSize = 3
        Me.btnChangeTopOfTreePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeTopOfTreePath.ForeColor = System.Drawing.Color.White
        Me.btnChangeTopOfTreePath.Location = New System.Drawing.Point(930, 720)
        Me.btnChangeTopOfTreePath.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnChangeTopOfTreePath.Name = "btnChangeTopOfTreePath"
        Me.btnChangeTopOfTreePath.Size = New System.Drawing.Size(110, 38)
        Me.btnChangeTopOfTreePath.TabIndex = 82
        Me.btnChangeTopOfTreePath.Text = "Change Starting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Folder In Tree"
        Me.btnChangeTopOfTreePath.UseVisualStyleBackColor = False
        '
        'btnMoveFiles
        '
        Me.btnMoveFiles.BackColor = System.Drawing.Color.DimGray
        Me.btnMoveFiles.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoveFiles.ForeColor = System.Drawing.Color.White
        Me.btnMoveFiles.Location = New System.Drawing.Point(596, 720)
        Me.btnMoveFiles.Name = "btnMoveFiles"
        Me.btnMoveFiles.Size = New System.Drawing.Size(82, 38)
        Me.btnMoveFiles.TabIndex = 110
        Me.btnMoveFiles.Text = "Move"
        Me.btnMoveFiles.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'diaComputerVideoPath
        '
        '
        'btnCreateNewFolder
        '
        Me.btnCreateNewFolder.BackColor = System.Drawing.Color.DimGray
        Me.btnCreateNewFolder.FlatAppearance.BorderSize = 3
        Me.btnCreateNewFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreateNewFolder.ForeColor = System.Drawing.Color.White
        Me.btnCreateNewFolder.Location = New System.Drawing.Point(747, 720)
        Me.btnCreateNewFolder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCreateNewFolder.Name = "btnCreateNewFolder"
        Me.btnCreateNewFolder.Size = New System.Drawing.Size(92, 38)
        Me.btnCreateNewFolder.TabIndex = 111
        Me.btnCreateNewFolder.Text = "Create New Folder"
        Me.btnCreateNewFolder.UseVisualStyleBackColor = False
        '
        'btnSelectClearAll1
        '
        Me.btnSelectClearAll1.BackColor = System.Drawing.Color.DimGray
        Me.btnSelectClearAll1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectClearAll1.ForeColor = System.Drawing.Color.White
        Me.btnSelectClearAll1.Location = New System.Drawing.Point(192, 28)
        Me.btnSelectClearAll1.Name = "btnSelectClearAll1"
        Me.btnSelectClearAll1.Size = New System.Drawing.Size(82, 30)
        Me.btnSelectClearAll1.TabIndex = 111
        Me.btnSelectClearAll1.Text = "Select All"
        Me.btnSelectClearAll1.UseVisualStyleBackColor = False
        '
        'btnSelectClearAll2
        '
        Me.btnSelectClearAll2.BackColor = System.Drawing.Color.DimGray
        Me.btnSelectClearAll2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectClearAll2.ForeColor = System.Drawing.Color.White
        Me.btnSelectClearAll2.Location = New System.Drawing.Point(192, 28)
        Me.btnSelectClearAll2.Name = "btnSelectClearAll2"
        Me.btnSelectClearAll2.Size = New System.Drawing.Size(82, 30)
        Me.btnSelectClearAll2.TabIndex = 112
        Me.btnSelectClearAll2.Text = "Select All"
        Me.btnSelectClearAll2.UseVisualStyleBackColor = False
        '
        'btnSelectClearAll3
        '
        Me.btnSelectClearAll3.BackColor = System.Drawing.Color.DimGray
        Me.btnSelectClearAll3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectClearAll3.ForeColor = System.Drawing.Color.White
        Me.btnSelectClearAll3.Location = New System.Drawing.Point(192, 28)
        Me.btnSelectClearAll3.Name = "btnSelectClearAll3"
        Me.btnSelectClearAll3.Size = New System.Drawing.Size(82, 30)
        Me.btnSelectClearAll3.TabIndex = 113
        Me.btnSelectClearAll3.Text = "Select All"
        Me.btnSelectClearAll3.UseVisualStyleBackColor = False
        '
        'btnSelectClearAll4
        '
        Me.btnSelectClearAll4.BackColor = System.Drawing.Color.DimGray
        Me.btnSelectClearAll4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectClearAll4.ForeColor = System.Drawing.Color.White
        Me.btnSelectClearAll4.Location = New System.Drawing.Point(192, 28)
        Me.btnSelectClearAll4.Name = "btnSelectClearAll4"
        Me.btnSelectClearAll4.Size = New System.Drawing.Size(82, 30)
        Me.btnSelectClearAll4.TabIndex = 112
        Me.btnSelectClearAll4.Text = "Select All"
        Me.btnSelectClearAll4.UseVisualStyleBackColor = False
        '
        'frmMoveVideos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1384, 764)
        Me.Controls.Add(Me.btnCreateNewFolder)
        Me.Controls.Add(Me.btnChangeTopOfTreePath)
        Me.Controls.Add(Me.btnMoveFiles)
        Me.Controls.Add(Me.frComputerVideoFiles)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnListCameras)
        Me.Controls.Add(Me.frCamera1)
        Me.Controls.Add(Me.frCamera4)
        Me.Controls.Add(Me.frCamera2)
        Me.Controls.Add(Me.frCamera3)
        Me.Controls.Add(Me.btnExit)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmMoveVideos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "COUNTcam: Move Videos From Camera To Computer"
        Me.frCamera1.ResumeLayout(False)
        CType(Me.vaCam1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaCam1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frCamera4.ResumeLayout(False)
        CType(Me.vaCam4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaCam4_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frCamera2.ResumeLayout(False)
        CType(Me.vaCam2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaCam2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frCamera3.ResumeLayout(False)
        CType(Me.vaCam3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaCam3_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaComputerVideos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaComputerVideos_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frComputerVideoFiles.ResumeLayout(False)
        Me.frCOUNTcamVideoPath.ResumeLayout(False)
        Me.frCOUNTcamVideoPath.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnListCameras As System.Windows.Forms.Button
    Friend WithEvents frCamera1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbCamera1 As System.Windows.Forms.ComboBox
    Friend WithEvents frCamera4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbCamera4 As System.Windows.Forms.ComboBox
    Friend WithEvents frCamera2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbCamera2 As System.Windows.Forms.ComboBox
    Friend WithEvents frCamera3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbCamera3 As System.Windows.Forms.ComboBox
    Friend WithEvents vaComputerVideos As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaComputerVideos_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents vaCam1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaCam1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents vaCam4 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaCam4_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents vaCam2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaCam2_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents vaCam3 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaCam3_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents frComputerVideoFiles As System.Windows.Forms.GroupBox
    Friend WithEvents btnMoveFiles As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents frCOUNTcamVideoPath As System.Windows.Forms.GroupBox
    Friend WithEvents btnChangeTopOfTreePath As System.Windows.Forms.Button
    Friend WithEvents txtCurVideoFolderPath As System.Windows.Forms.TextBox
    Friend WithEvents diaComputerVideoPath As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnCreateNewFolder As System.Windows.Forms.Button
    Friend WithEvents fldrView1 As LogicNP.FolderViewControl.FolderView
    Friend WithEvents btnSelectClearAll1 As System.Windows.Forms.Button
    Friend WithEvents btnSelectClearAll4 As System.Windows.Forms.Button
    Friend WithEvents btnSelectClearAll2 As System.Windows.Forms.Button
    Friend WithEvents btnSelectClearAll3 As System.Windows.Forms.Button
End Class
