<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectVideos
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
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.frCOUNTcamVideoPath = New System.Windows.Forms.GroupBox()
        Me.btnChangeTopOfTreePath = New System.Windows.Forms.Button()
        Me.txtCurVideoFolderPath = New System.Windows.Forms.TextBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.diaSelectVideoStudy = New System.Windows.Forms.OpenFileDialog()
        Me.diaVideoStudyPath = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.vaSelectVideos = New FarPoint.Win.Spread.FpSpread()
        Me.vaSelectVideos_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.frVideoFiles = New System.Windows.Forms.GroupBox()
        Me.btnClearAll = New System.Windows.Forms.Button()
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.frCOUNTcamVideoPath.SuspendLayout()
        CType(Me.vaSelectVideos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vaSelectVideos_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frVideoFiles.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 3
        Me.btnNext.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(992, 717)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 40)
        Me.btnNext.TabIndex = 10
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DimGray
        Me.btnExit.FlatAppearance.BorderSize = 3
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(1112, 717)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(60, 40)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'frCOUNTcamVideoPath
        '
        Me.frCOUNTcamVideoPath.Controls.Add(Me.btnChangeTopOfTreePath)
        Me.frCOUNTcamVideoPath.Controls.Add(Me.txtCurVideoFolderPath)
        Me.frCOUNTcamVideoPath.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCOUNTcamVideoPath.ForeColor = System.Drawing.Color.Black
        Me.frCOUNTcamVideoPath.Location = New System.Drawing.Point(3, 12)
        Me.frCOUNTcamVideoPath.Name = "frCOUNTcamVideoPath"
        Me.frCOUNTcamVideoPath.Size = New System.Drawing.Size(1169, 56)
        Me.frCOUNTcamVideoPath.TabIndex = 57
        Me.frCOUNTcamVideoPath.TabStop = False
        Me.frCOUNTcamVideoPath.Text = "Current COUNTcam Video Files Path"
        '
        'btnChangeTopOfTreePath
        '
        Me.btnChangeTopOfTreePath.BackColor = System.Drawing.Color.DimGray
        Me.btnChangeTopOfTreePath.FlatAppearance.BorderSize = 3
        Me.btnChangeTopOfTreePath.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeTopOfTreePath.ForeColor = System.Drawing.Color.White
        Me.btnChangeTopOfTreePath.Location = New System.Drawing.Point(1043, 12)
        Me.btnChangeTopOfTreePath.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnChangeTopOfTreePath.Name = "btnChangeTopOfTreePath"
        Me.btnChangeTopOfTreePath.Size = New System.Drawing.Size(109, 37)
        Me.btnChangeTopOfTreePath.TabIndex = 82
        Me.btnChangeTopOfTreePath.Text = "Change Starting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Folder In Tree"
        Me.btnChangeTopOfTreePath.UseVisualStyleBackColor = False
        '
        'txtCurVideoFolderPath
        '
        Me.txtCurVideoFolderPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurVideoFolderPath.Location = New System.Drawing.Point(6, 19)
        Me.txtCurVideoFolderPath.Name = "txtCurVideoFolderPath"
        Me.txtCurVideoFolderPath.Size = New System.Drawing.Size(1016, 22)
        Me.txtCurVideoFolderPath.TabIndex = 54
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.White
        Me.TreeView1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.ForeColor = System.Drawing.Color.Blue
        Me.TreeView1.LabelEdit = True
        Me.TreeView1.Location = New System.Drawing.Point(6, 19)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(355, 613)
        Me.TreeView1.TabIndex = 81
        '
        'Timer1
        '
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.LightBlue
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(0, 724)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(660, 29)
        Me.lblStatus.TabIndex = 82
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'vaSelectVideos
        '
        Me.vaSelectVideos.AccessibleDescription = "vaSelectVideos, Sheet1, Row 0, Column 0, "
        Me.vaSelectVideos.BackColor = System.Drawing.SystemColors.Control
        Me.vaSelectVideos.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.vaSelectVideos.Location = New System.Drawing.Point(373, 19)
        Me.vaSelectVideos.Name = "vaSelectVideos"
        Me.vaSelectVideos.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.vaSelectVideos_Sheet1})
        Me.vaSelectVideos.Size = New System.Drawing.Size(782, 582)
        Me.vaSelectVideos.TabIndex = 83
        Me.vaSelectVideos.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'vaSelectVideos_Sheet1
        '
        Me.vaSelectVideos_Sheet1.Reset()
        Me.vaSelectVideos_Sheet1.SheetName = "Sheet1"
        ' Formulas and custom names must be loaded with R1C1 reference style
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
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.SteelBlue
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).CellType = TextCellType2
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.White
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Size (MB)"
        Me.vaSelectVideos_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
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
        Me.vaSelectVideos_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.vaSelectVideos_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frVideoFiles
        '
        Me.frVideoFiles.Controls.Add(Me.btnClearAll)
        Me.frVideoFiles.Controls.Add(Me.btnSelectAll)
        Me.frVideoFiles.Controls.Add(Me.TreeView1)
        Me.frVideoFiles.Controls.Add(Me.vaSelectVideos)
        Me.frVideoFiles.Location = New System.Drawing.Point(9, 74)
        Me.frVideoFiles.Name = "frVideoFiles"
        Me.frVideoFiles.Size = New System.Drawing.Size(1161, 638)
        Me.frVideoFiles.TabIndex = 84
        Me.frVideoFiles.TabStop = False
        '
        'btnClearAll
        '
        Me.btnClearAll.BackColor = System.Drawing.Color.DimGray
        Me.btnClearAll.FlatAppearance.BorderSize = 3
        Me.btnClearAll.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearAll.ForeColor = System.Drawing.Color.White
        Me.btnClearAll.Location = New System.Drawing.Point(513, 606)
        Me.btnClearAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Size = New System.Drawing.Size(95, 26)
        Me.btnClearAll.TabIndex = 85
        Me.btnClearAll.Text = "Clear All"
        Me.btnClearAll.UseVisualStyleBackColor = False
        '
        'btnSelectAll
        '
        Me.btnSelectAll.BackColor = System.Drawing.Color.DimGray
        Me.btnSelectAll.FlatAppearance.BorderSize = 3
        Me.btnSelectAll.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectAll.ForeColor = System.Drawing.Color.White
        Me.btnSelectAll.Location = New System.Drawing.Point(373, 606)
        Me.btnSelectAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(95, 26)
        Me.btnSelectAll.TabIndex = 84
        Me.btnSelectAll.Text = "Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = False
        '
        'frmSelectVideos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1184, 764)
        Me.Controls.Add(Me.frVideoFiles)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.frCOUNTcamVideoPath)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnExit)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmSelectVideos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "COUNTcam: Select Videos To Process"
        Me.frCOUNTcamVideoPath.ResumeLayout(False)
        Me.frCOUNTcamVideoPath.PerformLayout()
        CType(Me.vaSelectVideos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vaSelectVideos_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frVideoFiles.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnNext As Button
    Friend WithEvents btnExit As Button
    Friend WithEvents frCOUNTcamVideoPath As GroupBox
    Friend WithEvents btnChangeTopOfTreePath As Button
    Friend WithEvents txtCurVideoFolderPath As TextBox
    Friend WithEvents TreeView1 As TreeView
    Friend WithEvents Timer1 As Timer
    Friend WithEvents diaSelectVideoStudy As OpenFileDialog
    Friend WithEvents diaVideoStudyPath As FolderBrowserDialog
    Friend WithEvents lblStatus As Label
    Friend WithEvents vaSelectVideos As FarPoint.Win.Spread.FpSpread
    Friend WithEvents vaSelectVideos_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents frVideoFiles As GroupBox
    Friend WithEvents btnSelectAll As Button
    Friend WithEvents btnClearAll As Button
End Class
