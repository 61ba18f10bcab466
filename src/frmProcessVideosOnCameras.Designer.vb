<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProcessVideosOnCameras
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
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProcessVideosOnCameras))
        Me.frCamera1 = New System.Windows.Forms.GroupBox()
        Me.lblCamera1 = New System.Windows.Forms.Label()
        Me.vaCam1 = New FarPoint.Win.Spread.FpSpread()
        Me.vaCam1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.btnProcessData1 = New System.Windows.Forms.Button()
        Me.frCamera2 = New System.Windows.Forms.GroupBox()
        Me.lblCamera2 = New System.Windows.Forms.Label()
        Me.vaCam2 = New FarPoint.Win.Spread.FpSpread()
        Me.vaCam2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.btnProcessData2 = New System.Windows.Forms.Button()
        Me.frCamera3 = New System.Windows.Forms.GroupBox()
        Me.lblCamera3 = New System.Windows.Forms.Label()
        Me.vaCam3 = New FarPoint.Win.Spread.FpSpread()
        Me.vaCam3_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.btnProcessData3 = New System.Windows.Forms.Button()
        Me.frCamera4 = New System.Windows.Forms.GroupBox()
        Me.lblCamera4 = New System.Windows.Forms.Label()
        Me.vaCam4 = New FarPoint.Win.Spread.FpSpread()
        Me.vaCam4_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.btnProcessData4 = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnListCameras = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.frCamera1.SuspendLayout()
        CType(Me.vaCam1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaCam1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frCamera2.SuspendLayout()
        CType(Me.vaCam2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaCam2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frCamera3.SuspendLayout()
        CType(Me.vaCam3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaCam3_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frCamera4.SuspendLayout()
        CType(Me.vaCam4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaCam4_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frCamera1
        '
        Me.frCamera1.Controls.Add(Me.lblCamera1)
        Me.frCamera1.Controls.Add(Me.vaCam1)
        Me.frCamera1.Controls.Add(Me.btnProcessData1)
        Me.frCamera1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCamera1.Location = New System.Drawing.Point(210, 12)
        Me.frCamera1.Name = "frCamera1"
        Me.frCamera1.Size = New System.Drawing.Size(399, 310)
        Me.frCamera1.TabIndex = 25
        Me.frCamera1.TabStop = False
        Me.frCamera1.Text = "Camera 1"
        Me.frCamera1.Visible = False
        '
        'lblCamera1
        '
        Me.lblCamera1.BackColor = System.Drawing.Color.SteelBlue
        Me.lblCamera1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCamera1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCamera1.ForeColor = System.Drawing.Color.White
        Me.lblCamera1.Location = New System.Drawing.Point(13, 25)
        Me.lblCamera1.Name = "lblCamera1"
        Me.lblCamera1.Size = New System.Drawing.Size(183, 30)
        Me.lblCamera1.TabIndex = 109
        Me.lblCamera1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'vaCam1
        '
        Me.vaCam1.AccessibleDescription = "vaCam1, Sheet1, Row 0, Column 0, "
        Me.vaCam1.BackColor = System.Drawing.SystemColors.Control
        Me.vaCam1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.vaCam1.Location = New System.Drawing.Point(16, 64)
        Me.vaCam1.Name = "vaCam1"
        Me.vaCam1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaCam1_Sheet1})
        Me.vaCam1.Size = New System.Drawing.Size(363, 235)
        Me.vaCam1.TabIndex = 108
        Me.vaCam1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'vaCam1_Sheet1
        '
        Me.vaCam1_Sheet1.Reset()
        Me.vaCam1_Sheet1.SheetName = "Sheet1"
        Me.vaCam1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaCam1_Sheet1.ColumnCount = 2
        Me.vaCam1_Sheet1.RowCount = 10
        Me.vaCam1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaCam1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaCam1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.vaCam1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.CornflowerBlue
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType7
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.White
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Video Name"
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType8.WordWrap = True
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType8
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.White
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Size (MB)"
        Me.vaCam1_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.vaCam1_Sheet1.Columns.Get(0).AllowAutoSort = True
        Me.vaCam1_Sheet1.Columns.Get(0).CellType = TextCellType9
        Me.vaCam1_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaCam1_Sheet1.Columns.Get(0).Label = "Video Name"
        Me.vaCam1_Sheet1.Columns.Get(0).ShowSortIndicator = False
        Me.vaCam1_Sheet1.Columns.Get(0).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaCam1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam1_Sheet1.Columns.Get(0).Width = 280.0!
        Me.vaCam1_Sheet1.Columns.Get(1).AllowAutoSort = True
        Me.vaCam1_Sheet1.Columns.Get(1).CellType = TextCellType10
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
        Me.vaCam1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.[ReadOnly]
        Me.vaCam1_Sheet1.Protect = False
        Me.vaCam1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaCam1_Sheet1.RowHeader.Visible = False
        Me.vaCam1_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btnProcessData1
        '
        Me.btnProcessData1.BackColor = System.Drawing.Color.LightGreen
        Me.btnProcessData1.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnProcessData1.FlatAppearance.BorderSize = 0
        Me.btnProcessData1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcessData1.ForeColor = System.Drawing.Color.Black
        Me.btnProcessData1.Location = New System.Drawing.Point(235, 28)
        Me.btnProcessData1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnProcessData1.Name = "btnProcessData1"
        Me.btnProcessData1.Size = New System.Drawing.Size(144, 30)
        Me.btnProcessData1.TabIndex = 22
        Me.btnProcessData1.Text = "Process Data"
        Me.btnProcessData1.UseVisualStyleBackColor = False
        '
        'frCamera2
        '
        Me.frCamera2.Controls.Add(Me.lblCamera2)
        Me.frCamera2.Controls.Add(Me.vaCam2)
        Me.frCamera2.Controls.Add(Me.btnProcessData2)
        Me.frCamera2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCamera2.Location = New System.Drawing.Point(766, 12)
        Me.frCamera2.Name = "frCamera2"
        Me.frCamera2.Size = New System.Drawing.Size(399, 310)
        Me.frCamera2.TabIndex = 27
        Me.frCamera2.TabStop = False
        Me.frCamera2.Text = "Camera 2"
        Me.frCamera2.Visible = False
        '
        'lblCamera2
        '
        Me.lblCamera2.BackColor = System.Drawing.Color.SteelBlue
        Me.lblCamera2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCamera2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCamera2.ForeColor = System.Drawing.Color.White
        Me.lblCamera2.Location = New System.Drawing.Point(16, 25)
        Me.lblCamera2.Name = "lblCamera2"
        Me.lblCamera2.Size = New System.Drawing.Size(183, 30)
        Me.lblCamera2.TabIndex = 110
        Me.lblCamera2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'vaCam2
        '
        Me.vaCam2.AccessibleDescription = "vaCam2, Sheet1, Row 0, Column 0, "
        Me.vaCam2.BackColor = System.Drawing.SystemColors.Control
        Me.vaCam2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.vaCam2.Location = New System.Drawing.Point(16, 63)
        Me.vaCam2.Name = "vaCam2"
        Me.vaCam2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaCam2_Sheet1})
        Me.vaCam2.Size = New System.Drawing.Size(363, 235)
        Me.vaCam2.TabIndex = 109
        Me.vaCam2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'vaCam2_Sheet1
        '
        Me.vaCam2_Sheet1.Reset()
        Me.vaCam2_Sheet1.SheetName = "Sheet1"
        Me.vaCam2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaCam2_Sheet1.ColumnCount = 2
        Me.vaCam2_Sheet1.RowCount = 10
        Me.vaCam2_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaCam2_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaCam2_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.vaCam2_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType11.WordWrap = True
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType11
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.White
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Video Name"
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType12.WordWrap = True
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType12
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.White
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Size (MB)"
        Me.vaCam2_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam2_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.vaCam2_Sheet1.Columns.Get(0).AllowAutoSort = True
        Me.vaCam2_Sheet1.Columns.Get(0).CellType = TextCellType13
        Me.vaCam2_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam2_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaCam2_Sheet1.Columns.Get(0).Label = "Video Name"
        Me.vaCam2_Sheet1.Columns.Get(0).ShowSortIndicator = False
        Me.vaCam2_Sheet1.Columns.Get(0).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaCam2_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam2_Sheet1.Columns.Get(0).Width = 280.0!
        Me.vaCam2_Sheet1.Columns.Get(1).AllowAutoSort = True
        Me.vaCam2_Sheet1.Columns.Get(1).CellType = TextCellType14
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
        Me.vaCam2_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.[ReadOnly]
        Me.vaCam2_Sheet1.Protect = False
        Me.vaCam2_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaCam2_Sheet1.RowHeader.Visible = False
        Me.vaCam2_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btnProcessData2
        '
        Me.btnProcessData2.BackColor = System.Drawing.Color.LightGreen
        Me.btnProcessData2.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnProcessData2.FlatAppearance.BorderSize = 0
        Me.btnProcessData2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcessData2.ForeColor = System.Drawing.Color.Black
        Me.btnProcessData2.Location = New System.Drawing.Point(235, 28)
        Me.btnProcessData2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnProcessData2.Name = "btnProcessData2"
        Me.btnProcessData2.Size = New System.Drawing.Size(144, 30)
        Me.btnProcessData2.TabIndex = 23
        Me.btnProcessData2.Text = "Process Data"
        Me.btnProcessData2.UseVisualStyleBackColor = False
        '
        'frCamera3
        '
        Me.frCamera3.Controls.Add(Me.lblCamera3)
        Me.frCamera3.Controls.Add(Me.vaCam3)
        Me.frCamera3.Controls.Add(Me.btnProcessData3)
        Me.frCamera3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCamera3.Location = New System.Drawing.Point(210, 364)
        Me.frCamera3.Name = "frCamera3"
        Me.frCamera3.Size = New System.Drawing.Size(399, 306)
        Me.frCamera3.TabIndex = 28
        Me.frCamera3.TabStop = False
        Me.frCamera3.Text = "Camera 3"
        Me.frCamera3.Visible = False
        '
        'lblCamera3
        '
        Me.lblCamera3.BackColor = System.Drawing.Color.SteelBlue
        Me.lblCamera3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCamera3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCamera3.ForeColor = System.Drawing.Color.White
        Me.lblCamera3.Location = New System.Drawing.Point(16, 25)
        Me.lblCamera3.Name = "lblCamera3"
        Me.lblCamera3.Size = New System.Drawing.Size(183, 30)
        Me.lblCamera3.TabIndex = 111
        Me.lblCamera3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'vaCam3
        '
        Me.vaCam3.AccessibleDescription = "vaCam3, Sheet1, Row 0, Column 0, "
        Me.vaCam3.BackColor = System.Drawing.SystemColors.Control
        Me.vaCam3.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.vaCam3.Location = New System.Drawing.Point(16, 63)
        Me.vaCam3.Name = "vaCam3"
        Me.vaCam3.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaCam3_Sheet1})
        Me.vaCam3.Size = New System.Drawing.Size(363, 235)
        Me.vaCam3.TabIndex = 109
        Me.vaCam3.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'vaCam3_Sheet1
        '
        Me.vaCam3_Sheet1.Reset()
        Me.vaCam3_Sheet1.SheetName = "Sheet1"
        Me.vaCam3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaCam3_Sheet1.ColumnCount = 2
        Me.vaCam3_Sheet1.RowCount = 10
        Me.vaCam3_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaCam3_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaCam3_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.vaCam3_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType15.WordWrap = True
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType15
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.White
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Video Name"
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType16.WordWrap = True
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType16
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.White
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Size (MB)"
        Me.vaCam3_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam3_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.vaCam3_Sheet1.Columns.Get(0).AllowAutoSort = True
        Me.vaCam3_Sheet1.Columns.Get(0).CellType = TextCellType17
        Me.vaCam3_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam3_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaCam3_Sheet1.Columns.Get(0).Label = "Video Name"
        Me.vaCam3_Sheet1.Columns.Get(0).ShowSortIndicator = False
        Me.vaCam3_Sheet1.Columns.Get(0).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaCam3_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam3_Sheet1.Columns.Get(0).Width = 280.0!
        Me.vaCam3_Sheet1.Columns.Get(1).AllowAutoSort = True
        Me.vaCam3_Sheet1.Columns.Get(1).CellType = TextCellType18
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
        Me.vaCam3_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.[ReadOnly]
        Me.vaCam3_Sheet1.Protect = False
        Me.vaCam3_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaCam3_Sheet1.RowHeader.Visible = False
        Me.vaCam3_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btnProcessData3
        '
        Me.btnProcessData3.BackColor = System.Drawing.Color.LightGreen
        Me.btnProcessData3.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnProcessData3.FlatAppearance.BorderSize = 0
        Me.btnProcessData3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcessData3.ForeColor = System.Drawing.Color.Black
        Me.btnProcessData3.Location = New System.Drawing.Point(235, 28)
        Me.btnProcessData3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnProcessData3.Name = "btnProcessData3"
        Me.btnProcessData3.Size = New System.Drawing.Size(144, 30)
        Me.btnProcessData3.TabIndex = 24
        Me.btnProcessData3.Text = "Process Data"
        Me.btnProcessData3.UseVisualStyleBackColor = False
        '
        'frCamera4
        '
        Me.frCamera4.Controls.Add(Me.lblCamera4)
        Me.frCamera4.Controls.Add(Me.vaCam4)
        Me.frCamera4.Controls.Add(Me.btnProcessData4)
        Me.frCamera4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCamera4.Location = New System.Drawing.Point(766, 364)
        Me.frCamera4.Name = "frCamera4"
        Me.frCamera4.Size = New System.Drawing.Size(399, 310)
        Me.frCamera4.TabIndex = 29
        Me.frCamera4.TabStop = False
        Me.frCamera4.Text = "Camera 4"
        Me.frCamera4.Visible = False
        '
        'lblCamera4
        '
        Me.lblCamera4.BackColor = System.Drawing.Color.SteelBlue
        Me.lblCamera4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCamera4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCamera4.ForeColor = System.Drawing.Color.White
        Me.lblCamera4.Location = New System.Drawing.Point(16, 28)
        Me.lblCamera4.Name = "lblCamera4"
        Me.lblCamera4.Size = New System.Drawing.Size(183, 30)
        Me.lblCamera4.TabIndex = 112
        Me.lblCamera4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'vaCam4
        '
        Me.vaCam4.AccessibleDescription = "vaCam4, Sheet1, Row 0, Column 0, "
        Me.vaCam4.BackColor = System.Drawing.SystemColors.Control
        Me.vaCam4.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.vaCam4.Location = New System.Drawing.Point(16, 63)
        Me.vaCam4.Name = "vaCam4"
        Me.vaCam4.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaCam4_Sheet1})
        Me.vaCam4.Size = New System.Drawing.Size(363, 235)
        Me.vaCam4.TabIndex = 109
        Me.vaCam4.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'vaCam4_Sheet1
        '
        Me.vaCam4_Sheet1.Reset()
        Me.vaCam4_Sheet1.SheetName = "Sheet1"
        Me.vaCam4_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.vaCam4_Sheet1.ColumnCount = 2
        Me.vaCam4_Sheet1.RowCount = 10
        Me.vaCam4_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.vaCam4_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.vaCam4_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.vaCam4_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType19.WordWrap = True
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = TextCellType19
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.White
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Video Name"
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.CornflowerBlue
        TextCellType20.WordWrap = True
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType20
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.White
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Size (MB)"
        Me.vaCam4_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam4_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.vaCam4_Sheet1.Columns.Get(0).AllowAutoSort = True
        Me.vaCam4_Sheet1.Columns.Get(0).CellType = TextCellType21
        Me.vaCam4_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaCam4_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.vaCam4_Sheet1.Columns.Get(0).Label = "Video Name"
        Me.vaCam4_Sheet1.Columns.Get(0).ShowSortIndicator = False
        Me.vaCam4_Sheet1.Columns.Get(0).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Descending
        Me.vaCam4_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.vaCam4_Sheet1.Columns.Get(0).Width = 280.0!
        Me.vaCam4_Sheet1.Columns.Get(1).AllowAutoSort = True
        Me.vaCam4_Sheet1.Columns.Get(1).CellType = TextCellType22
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
        Me.vaCam4_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.[ReadOnly]
        Me.vaCam4_Sheet1.Protect = False
        Me.vaCam4_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.vaCam4_Sheet1.RowHeader.Visible = False
        Me.vaCam4_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaCam4_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btnProcessData4
        '
        Me.btnProcessData4.BackColor = System.Drawing.Color.LightGreen
        Me.btnProcessData4.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnProcessData4.FlatAppearance.BorderSize = 0
        Me.btnProcessData4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcessData4.ForeColor = System.Drawing.Color.Black
        Me.btnProcessData4.Location = New System.Drawing.Point(235, 28)
        Me.btnProcessData4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnProcessData4.Name = "btnProcessData4"
        Me.btnProcessData4.Size = New System.Drawing.Size(144, 30)
        Me.btnProcessData4.TabIndex = 25
        Me.btnProcessData4.Text = "ProcessData"
        Me.btnProcessData4.UseVisualStyleBackColor = False
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.LightBlue
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(12, 725)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(597, 30)
        Me.lblStatus.TabIndex = 96
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DimGray
        Me.btnExit.FlatAppearance.BorderSize = 3
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(1103, 717)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(69, 38)
        Me.btnExit.TabIndex = 99
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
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
        Me.btnListCameras.Size = New System.Drawing.Size(144, 83)
        Me.btnListCameras.TabIndex = 15
        Me.btnListCameras.Text = "List Cameras"
        Me.btnListCameras.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 3
        Me.btnNext.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(919, 717)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(69, 38)
        Me.btnNext.TabIndex = 100
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'frmProcessVideosOnCameras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 764)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnListCameras)
        Me.Controls.Add(Me.frCamera1)
        Me.Controls.Add(Me.frCamera4)
        Me.Controls.Add(Me.frCamera2)
        Me.Controls.Add(Me.frCamera3)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmProcessVideosOnCameras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "COUNTcam: Process Videos On Cameras"
        Me.frCamera1.ResumeLayout(False)
        CType(Me.vaCam1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaCam1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frCamera2.ResumeLayout(False)
        CType(Me.vaCam2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaCam2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frCamera3.ResumeLayout(False)
        CType(Me.vaCam3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaCam3_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frCamera4.ResumeLayout(False)
        CType(Me.vaCam4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaCam4_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnListCameras As Button
    Friend WithEvents frCamera1 As GroupBox
    Friend WithEvents btnProcessData1 As Button
    Friend WithEvents frCamera2 As GroupBox
    Friend WithEvents btnProcessData2 As Button
    Friend WithEvents frCamera3 As GroupBox
    Friend WithEvents btnProcessData3 As Button
    Friend WithEvents frCamera4 As GroupBox
    Friend WithEvents btnProcessData4 As Button
    Friend WithEvents lblStatus As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents btnExit As Button
    Friend WithEvents btnNext As Button
    Friend WithEvents vaCam1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaCam1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents vaCam2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaCam2_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents vaCam3 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaCam3_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents vaCam4 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaCam4_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents lblCamera1 As Label
    Friend WithEvents lblCamera2 As Label
    Friend WithEvents lblCamera3 As Label
    Friend WithEvents lblCamera4 As Label
End Class
