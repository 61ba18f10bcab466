<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreferences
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreferences))
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.frDefault = New System.Windows.Forms.GroupBox()
        Me.chkUploadFilesAfterJoining = New System.Windows.Forms.CheckBox()
        Me.lblHardwareAccelNote = New System.Windows.Forms.Label()
        Me.chkHardwareAccelEnabled = New System.Windows.Forms.CheckBox()
        Me.chkDeleteOrigVideos = New System.Windows.Forms.CheckBox()
        Me.lblAccountID = New System.Windows.Forms.Label()
        Me.lblCompressionValue = New System.Windows.Forms.Label()
        Me.txtAccountID = New System.Windows.Forms.TextBox()
        Me.txtCompressionValue = New System.Windows.Forms.TextBox()
        Me.chkDeleteCompressedVideos = New System.Windows.Forms.CheckBox()
        Me.frPaths = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.chkCreateSubFolder = New System.Windows.Forms.CheckBox()
        Me.btnEditLocalVideoFilesPath = New System.Windows.Forms.Button()
        Me.txtLocalVideoFilesPath = New System.Windows.Forms.TextBox()
        Me.lblLocalVideoFilesPath = New System.Windows.Forms.Label()
        Me.diaFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.txtStartLatitude = New System.Windows.Forms.TextBox()
        Me.lblStartLatitude = New System.Windows.Forms.Label()
        Me.txtStartLongitude = New System.Windows.Forms.TextBox()
        Me.lblStartLongitude = New System.Windows.Forms.Label()
        Me.txtStartZoom = New System.Windows.Forms.TextBox()
        Me.lblStartZoom = New System.Windows.Forms.Label()
        Me.frMapOptions = New System.Windows.Forms.GroupBox()
        Me.frGenerateTestVideos = New System.Windows.Forms.GroupBox()
        Me.lblDirections = New System.Windows.Forms.Label()
        Me.lblNumCopies = New System.Windows.Forms.Label()
        Me.txtNumCopies = New System.Windows.Forms.TextBox()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.lblFileToCopy = New System.Windows.Forms.Label()
        Me.txtFileToCopy = New System.Windows.Forms.TextBox()
        Me.frFFMPEGSettings = New System.Windows.Forms.GroupBox()
        Me.lblCRFValue = New System.Windows.Forms.Label()
        Me.txtCRFValue = New System.Windows.Forms.TextBox()
        Me.txtCQValue = New System.Windows.Forms.TextBox()
        Me.lblCQValue = New System.Windows.Forms.Label()
        Me.txtDropboxAccessToken = New System.Windows.Forms.TextBox()
        Me.frDropboxOptions = New System.Windows.Forms.GroupBox()
        Me.lblChunkSizeMB = New System.Windows.Forms.Label()
        Me.txtDropboxChunkSizeMB = New System.Windows.Forms.TextBox()
        Me.lblDropboxAccessToken = New System.Windows.Forms.Label()
        Me.frDefault.SuspendLayout()
        Me.frPaths.SuspendLayout()
        Me.frMapOptions.SuspendLayout()
        Me.frGenerateTestVideos.SuspendLayout()
        Me.frFFMPEGSettings.SuspendLayout()
        Me.frDropboxOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.LightBlue
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(11, 609)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(668, 30)
        Me.lblStatus.TabIndex = 81
        Me.lblStatus.Text = "Edit settings then click Ok to save. Click Cancel to exit without saving."
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatus.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.DimGray
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(920, 597)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(79, 42)
        Me.btnCancel.TabIndex = 80
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.DimGray
        Me.btnOk.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.White
        Me.btnOk.Location = New System.Drawing.Point(776, 597)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(79, 43)
        Me.btnOk.TabIndex = 82
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'frDefault
        '
        Me.frDefault.Controls.Add(Me.chkUploadFilesAfterJoining)
        Me.frDefault.Controls.Add(Me.lblHardwareAccelNote)
        Me.frDefault.Controls.Add(Me.chkHardwareAccelEnabled)
        Me.frDefault.Controls.Add(Me.chkDeleteOrigVideos)
        Me.frDefault.Controls.Add(Me.lblAccountID)
        Me.frDefault.Controls.Add(Me.lblCompressionValue)
        Me.frDefault.Controls.Add(Me.txtAccountID)
        Me.frDefault.Controls.Add(Me.txtCompressionValue)
        Me.frDefault.Controls.Add(Me.chkDeleteCompressedVideos)
        Me.frDefault.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frDefault.ForeColor = System.Drawing.Color.Black
        Me.frDefault.Location = New System.Drawing.Point(14, 135)
        Me.frDefault.Name = "frDefault"
        Me.frDefault.Size = New System.Drawing.Size(398, 295)
        Me.frDefault.TabIndex = 84
        Me.frDefault.TabStop = False
        Me.frDefault.Text = "Default Settings"
        '
        'chkUploadFilesAfterJoining
        '
        Me.chkUploadFilesAfterJoining.BackColor = System.Drawing.Color.SteelBlue
        Me.chkUploadFilesAfterJoining.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUploadFilesAfterJoining.ForeColor = System.Drawing.Color.White
        Me.chkUploadFilesAfterJoining.Location = New System.Drawing.Point(7, 95)
        Me.chkUploadFilesAfterJoining.Name = "chkUploadFilesAfterJoining"
        Me.chkUploadFilesAfterJoining.Size = New System.Drawing.Size(385, 25)
        Me.chkUploadFilesAfterJoining.TabIndex = 111
        Me.chkUploadFilesAfterJoining.Text = "Upload Files After Joining"
        Me.chkUploadFilesAfterJoining.UseVisualStyleBackColor = False
        '
        'lblHardwareAccelNote
        '
        Me.lblHardwareAccelNote.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHardwareAccelNote.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHardwareAccelNote.ForeColor = System.Drawing.Color.Black
        Me.lblHardwareAccelNote.Location = New System.Drawing.Point(6, 160)
        Me.lblHardwareAccelNote.Name = "lblHardwareAccelNote"
        Me.lblHardwareAccelNote.Size = New System.Drawing.Size(386, 52)
        Me.lblHardwareAccelNote.TabIndex = 110
        Me.lblHardwareAccelNote.Text = "Requires compatible NVIDIA video card and properly" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "installed libraries. Contact Northwind Traffic for" &
    " details."
        Me.lblHardwareAccelNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkHardwareAccelEnabled
        '
        Me.chkHardwareAccelEnabled.BackColor = System.Drawing.Color.SteelBlue
        Me.chkHardwareAccelEnabled.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHardwareAccelEnabled.ForeColor = System.Drawing.Color.White
        Me.chkHardwareAccelEnabled.Location = New System.Drawing.Point(6, 135)
        Me.chkHardwareAccelEnabled.Name = "chkHardwareAccelEnabled"
        Me.chkHardwareAccelEnabled.Size = New System.Drawing.Size(385, 25)
        Me.chkHardwareAccelEnabled.TabIndex = 102
        Me.chkHardwareAccelEnabled.Text = "Use Hardware Acceleration When Compressing Videos"
        Me.chkHardwareAccelEnabled.UseVisualStyleBackColor = False
        '
        'chkDeleteOrigVideos
        '
        Me.chkDeleteOrigVideos.BackColor = System.Drawing.Color.SteelBlue
        Me.chkDeleteOrigVideos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeleteOrigVideos.ForeColor = System.Drawing.Color.White
        Me.chkDeleteOrigVideos.Location = New System.Drawing.Point(7, 25)
        Me.chkDeleteOrigVideos.Name = "chkDeleteOrigVideos"
        Me.chkDeleteOrigVideos.Size = New System.Drawing.Size(385, 25)
        Me.chkDeleteOrigVideos.TabIndex = 100
        Me.chkDeleteOrigVideos.Text = "Delete Original Videos After Joining"
        Me.chkDeleteOrigVideos.UseVisualStyleBackColor = False
        '
        'lblAccountID
        '
        Me.lblAccountID.BackColor = System.Drawing.Color.Silver
        Me.lblAccountID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountID.ForeColor = System.Drawing.Color.White
        Me.lblAccountID.Location = New System.Drawing.Point(6, 222)
        Me.lblAccountID.Name = "lblAccountID"
        Me.lblAccountID.Size = New System.Drawing.Size(202, 25)
        Me.lblAccountID.TabIndex = 109
        Me.lblAccountID.Text = "Account ID"
        Me.lblAccountID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAccountID.Visible = False
        '
        'lblCompressionValue
        '
        Me.lblCompressionValue.BackColor = System.Drawing.Color.Silver
        Me.lblCompressionValue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompressionValue.ForeColor = System.Drawing.Color.White
        Me.lblCompressionValue.Location = New System.Drawing.Point(6, 261)
        Me.lblCompressionValue.Name = "lblCompressionValue"
        Me.lblCompressionValue.Size = New System.Drawing.Size(202, 25)
        Me.lblCompressionValue.TabIndex = 107
        Me.lblCompressionValue.Text = "Video Compression Value"
        Me.lblCompressionValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCompressionValue.Visible = False
        '
        'txtAccountID
        '
        Me.txtAccountID.BackColor = System.Drawing.Color.Silver
        Me.txtAccountID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountID.Location = New System.Drawing.Point(236, 222)
        Me.txtAccountID.Name = "txtAccountID"
        Me.txtAccountID.Size = New System.Drawing.Size(67, 22)
        Me.txtAccountID.TabIndex = 110
        Me.txtAccountID.Visible = False
        '
        'txtCompressionValue
        '
        Me.txtCompressionValue.BackColor = System.Drawing.Color.Silver
        Me.txtCompressionValue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompressionValue.Location = New System.Drawing.Point(236, 261)
        Me.txtCompressionValue.Name = "txtCompressionValue"
        Me.txtCompressionValue.Size = New System.Drawing.Size(67, 22)
        Me.txtCompressionValue.TabIndex = 108
        Me.txtCompressionValue.Visible = False
        '
        'chkDeleteCompressedVideos
        '
        Me.chkDeleteCompressedVideos.BackColor = System.Drawing.Color.SteelBlue
        Me.chkDeleteCompressedVideos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeleteCompressedVideos.ForeColor = System.Drawing.Color.White
        Me.chkDeleteCompressedVideos.Location = New System.Drawing.Point(7, 60)
        Me.chkDeleteCompressedVideos.Name = "chkDeleteCompressedVideos"
        Me.chkDeleteCompressedVideos.Size = New System.Drawing.Size(385, 25)
        Me.chkDeleteCompressedVideos.TabIndex = 101
        Me.chkDeleteCompressedVideos.Text = "Delete Compressed Videos After Joining"
        Me.chkDeleteCompressedVideos.UseVisualStyleBackColor = False
        '
        'frPaths
        '
        Me.frPaths.Controls.Add(Me.Label1)
        Me.frPaths.Controls.Add(Me.TextBox1)
        Me.frPaths.Controls.Add(Me.chkCreateSubFolder)
        Me.frPaths.Controls.Add(Me.btnEditLocalVideoFilesPath)
        Me.frPaths.Controls.Add(Me.txtLocalVideoFilesPath)
        Me.frPaths.Controls.Add(Me.lblLocalVideoFilesPath)
        Me.frPaths.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frPaths.ForeColor = System.Drawing.Color.Black
        Me.frPaths.Location = New System.Drawing.Point(14, 8)
        Me.frPaths.Name = "frPaths"
        Me.frPaths.Size = New System.Drawing.Size(946, 113)
        Me.frPaths.TabIndex = 85
        Me.frPaths.TabStop = False
        Me.frPaths.Text = "Default Paths"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(409, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(202, 25)
        Me.Label1.TabIndex = 112
        Me.Label1.Text = "Account ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Silver
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(639, 72)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(67, 22)
        Me.TextBox1.TabIndex = 113
        Me.TextBox1.Visible = False
        '
        'chkCreateSubFolder
        '
        Me.chkCreateSubFolder.BackColor = System.Drawing.Color.Silver
        Me.chkCreateSubFolder.Checked = True
        Me.chkCreateSubFolder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCreateSubFolder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCreateSubFolder.ForeColor = System.Drawing.Color.White
        Me.chkCreateSubFolder.Location = New System.Drawing.Point(9, 72)
        Me.chkCreateSubFolder.Name = "chkCreateSubFolder"
        Me.chkCreateSubFolder.Size = New System.Drawing.Size(306, 25)
        Me.chkCreateSubFolder.TabIndex = 101
        Me.chkCreateSubFolder.Text = "Create Subfolder for Each Study"
        Me.chkCreateSubFolder.UseVisualStyleBackColor = False
        Me.chkCreateSubFolder.Visible = False
        '
        'btnEditLocalVideoFilesPath
        '
        Me.btnEditLocalVideoFilesPath.BackColor = System.Drawing.Color.DimGray
        Me.btnEditLocalVideoFilesPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditLocalVideoFilesPath.ForeColor = System.Drawing.Color.White
        Me.btnEditLocalVideoFilesPath.Location = New System.Drawing.Point(883, 21)
        Me.btnEditLocalVideoFilesPath.Name = "btnEditLocalVideoFilesPath"
        Me.btnEditLocalVideoFilesPath.Size = New System.Drawing.Size(57, 32)
        Me.btnEditLocalVideoFilesPath.TabIndex = 99
        Me.btnEditLocalVideoFilesPath.Text = "Edit"
        Me.btnEditLocalVideoFilesPath.UseVisualStyleBackColor = False
        '
        'txtLocalVideoFilesPath
        '
        Me.txtLocalVideoFilesPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocalVideoFilesPath.Location = New System.Drawing.Point(321, 26)
        Me.txtLocalVideoFilesPath.Name = "txtLocalVideoFilesPath"
        Me.txtLocalVideoFilesPath.Size = New System.Drawing.Size(556, 22)
        Me.txtLocalVideoFilesPath.TabIndex = 98
        '
        'lblLocalVideoFilesPath
        '
        Me.lblLocalVideoFilesPath.BackColor = System.Drawing.Color.SteelBlue
        Me.lblLocalVideoFilesPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalVideoFilesPath.ForeColor = System.Drawing.Color.White
        Me.lblLocalVideoFilesPath.Location = New System.Drawing.Point(6, 26)
        Me.lblLocalVideoFilesPath.Name = "lblLocalVideoFilesPath"
        Me.lblLocalVideoFilesPath.Size = New System.Drawing.Size(309, 25)
        Me.lblLocalVideoFilesPath.TabIndex = 97
        Me.lblLocalVideoFilesPath.Text = "Path to Compressed and Joined Video Files"
        Me.lblLocalVideoFilesPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStartLatitude
        '
        Me.txtStartLatitude.BackColor = System.Drawing.Color.Silver
        Me.txtStartLatitude.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartLatitude.Location = New System.Drawing.Point(137, 25)
        Me.txtStartLatitude.Name = "txtStartLatitude"
        Me.txtStartLatitude.Size = New System.Drawing.Size(67, 22)
        Me.txtStartLatitude.TabIndex = 106
        '
        'lblStartLatitude
        '
        Me.lblStartLatitude.BackColor = System.Drawing.Color.Silver
        Me.lblStartLatitude.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartLatitude.ForeColor = System.Drawing.Color.White
        Me.lblStartLatitude.Location = New System.Drawing.Point(6, 25)
        Me.lblStartLatitude.Name = "lblStartLatitude"
        Me.lblStartLatitude.Size = New System.Drawing.Size(112, 22)
        Me.lblStartLatitude.TabIndex = 105
        Me.lblStartLatitude.Text = "Start Latitude"
        Me.lblStartLatitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStartLongitude
        '
        Me.txtStartLongitude.BackColor = System.Drawing.Color.Silver
        Me.txtStartLongitude.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartLongitude.Location = New System.Drawing.Point(137, 61)
        Me.txtStartLongitude.Name = "txtStartLongitude"
        Me.txtStartLongitude.Size = New System.Drawing.Size(67, 22)
        Me.txtStartLongitude.TabIndex = 108
        '
        'lblStartLongitude
        '
        Me.lblStartLongitude.BackColor = System.Drawing.Color.Silver
        Me.lblStartLongitude.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartLongitude.ForeColor = System.Drawing.Color.White
        Me.lblStartLongitude.Location = New System.Drawing.Point(6, 61)
        Me.lblStartLongitude.Name = "lblStartLongitude"
        Me.lblStartLongitude.Size = New System.Drawing.Size(112, 22)
        Me.lblStartLongitude.TabIndex = 107
        Me.lblStartLongitude.Text = "Start Longitude"
        Me.lblStartLongitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStartZoom
        '
        Me.txtStartZoom.BackColor = System.Drawing.Color.Silver
        Me.txtStartZoom.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartZoom.Location = New System.Drawing.Point(137, 98)
        Me.txtStartZoom.Name = "txtStartZoom"
        Me.txtStartZoom.Size = New System.Drawing.Size(67, 22)
        Me.txtStartZoom.TabIndex = 110
        '
        'lblStartZoom
        '
        Me.lblStartZoom.BackColor = System.Drawing.Color.Silver
        Me.lblStartZoom.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartZoom.ForeColor = System.Drawing.Color.White
        Me.lblStartZoom.Location = New System.Drawing.Point(6, 98)
        Me.lblStartZoom.Name = "lblStartZoom"
        Me.lblStartZoom.Size = New System.Drawing.Size(112, 22)
        Me.lblStartZoom.TabIndex = 109
        Me.lblStartZoom.Text = "Start Zoom"
        Me.lblStartZoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frMapOptions
        '
        Me.frMapOptions.Controls.Add(Me.txtStartZoom)
        Me.frMapOptions.Controls.Add(Me.lblStartLatitude)
        Me.frMapOptions.Controls.Add(Me.lblStartZoom)
        Me.frMapOptions.Controls.Add(Me.txtStartLatitude)
        Me.frMapOptions.Controls.Add(Me.txtStartLongitude)
        Me.frMapOptions.Controls.Add(Me.lblStartLongitude)
        Me.frMapOptions.Location = New System.Drawing.Point(786, 332)
        Me.frMapOptions.Name = "frMapOptions"
        Me.frMapOptions.Size = New System.Drawing.Size(213, 134)
        Me.frMapOptions.TabIndex = 103
        Me.frMapOptions.TabStop = False
        Me.frMapOptions.Text = "Map Options"
        Me.frMapOptions.Visible = False
        '
        'frGenerateTestVideos
        '
        Me.frGenerateTestVideos.Controls.Add(Me.lblDirections)
        Me.frGenerateTestVideos.Controls.Add(Me.lblNumCopies)
        Me.frGenerateTestVideos.Controls.Add(Me.txtNumCopies)
        Me.frGenerateTestVideos.Controls.Add(Me.btnStart)
        Me.frGenerateTestVideos.Controls.Add(Me.lblFileToCopy)
        Me.frGenerateTestVideos.Controls.Add(Me.txtFileToCopy)
        Me.frGenerateTestVideos.Location = New System.Drawing.Point(516, 135)
        Me.frGenerateTestVideos.Name = "frGenerateTestVideos"
        Me.frGenerateTestVideos.Size = New System.Drawing.Size(483, 170)
        Me.frGenerateTestVideos.TabIndex = 111
        Me.frGenerateTestVideos.TabStop = False
        Me.frGenerateTestVideos.Text = "Generate Test Videos"
        Me.frGenerateTestVideos.Visible = False
        '
        'lblDirections
        '
        Me.lblDirections.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDirections.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirections.ForeColor = System.Drawing.Color.Black
        Me.lblDirections.Location = New System.Drawing.Point(6, 108)
        Me.lblDirections.Name = "lblDirections"
        Me.lblDirections.Size = New System.Drawing.Size(438, 52)
        Me.lblDirections.TabIndex = 116
        Me.lblDirections.Text = "Enter name of source file and number of copies." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(make sure file is in Default Folder)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Then click" &
    " on Start."
        Me.lblDirections.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumCopies
        '
        Me.lblNumCopies.BackColor = System.Drawing.Color.SteelBlue
        Me.lblNumCopies.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumCopies.ForeColor = System.Drawing.Color.White
        Me.lblNumCopies.Location = New System.Drawing.Point(8, 69)
        Me.lblNumCopies.Name = "lblNumCopies"
        Me.lblNumCopies.Size = New System.Drawing.Size(87, 25)
        Me.lblNumCopies.TabIndex = 114
        Me.lblNumCopies.Text = "# Copies"
        Me.lblNumCopies.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumCopies
        '
        Me.txtNumCopies.BackColor = System.Drawing.Color.White
        Me.txtNumCopies.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumCopies.Location = New System.Drawing.Point(101, 72)
        Me.txtNumCopies.Name = "txtNumCopies"
        Me.txtNumCopies.Size = New System.Drawing.Size(47, 22)
        Me.txtNumCopies.TabIndex = 115
        Me.txtNumCopies.Text = "100"
        Me.txtNumCopies.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.Color.DimGray
        Me.btnStart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.ForeColor = System.Drawing.Color.White
        Me.btnStart.Location = New System.Drawing.Point(416, 72)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(57, 32)
        Me.btnStart.TabIndex = 113
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = False
        '
        'lblFileToCopy
        '
        Me.lblFileToCopy.BackColor = System.Drawing.Color.SteelBlue
        Me.lblFileToCopy.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileToCopy.ForeColor = System.Drawing.Color.White
        Me.lblFileToCopy.Location = New System.Drawing.Point(6, 25)
        Me.lblFileToCopy.Name = "lblFileToCopy"
        Me.lblFileToCopy.Size = New System.Drawing.Size(87, 25)
        Me.lblFileToCopy.TabIndex = 111
        Me.lblFileToCopy.Text = "File to Copy"
        Me.lblFileToCopy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFileToCopy
        '
        Me.txtFileToCopy.BackColor = System.Drawing.Color.White
        Me.txtFileToCopy.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileToCopy.Location = New System.Drawing.Point(99, 28)
        Me.txtFileToCopy.Name = "txtFileToCopy"
        Me.txtFileToCopy.Size = New System.Drawing.Size(374, 22)
        Me.txtFileToCopy.TabIndex = 112
        Me.txtFileToCopy.Text = "S1.mp4"
        '
        'frFFMPEGSettings
        '
        Me.frFFMPEGSettings.Controls.Add(Me.lblCRFValue)
        Me.frFFMPEGSettings.Controls.Add(Me.txtCRFValue)
        Me.frFFMPEGSettings.Controls.Add(Me.txtCQValue)
        Me.frFFMPEGSettings.Controls.Add(Me.lblCQValue)
        Me.frFFMPEGSettings.Location = New System.Drawing.Point(516, 332)
        Me.frFFMPEGSettings.Name = "frFFMPEGSettings"
        Me.frFFMPEGSettings.Size = New System.Drawing.Size(250, 98)
        Me.frFFMPEGSettings.TabIndex = 112
        Me.frFFMPEGSettings.TabStop = False
        Me.frFFMPEGSettings.Text = "FFMPEG Settings"
        Me.frFFMPEGSettings.Visible = False
        '
        'lblCRFValue
        '
        Me.lblCRFValue.BackColor = System.Drawing.Color.SteelBlue
        Me.lblCRFValue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRFValue.ForeColor = System.Drawing.Color.White
        Me.lblCRFValue.Location = New System.Drawing.Point(6, 25)
        Me.lblCRFValue.Name = "lblCRFValue"
        Me.lblCRFValue.Size = New System.Drawing.Size(178, 22)
        Me.lblCRFValue.TabIndex = 105
        Me.lblCRFValue.Text = "-crf Value"
        Me.lblCRFValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCRFValue
        '
        Me.txtCRFValue.BackColor = System.Drawing.Color.White
        Me.txtCRFValue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCRFValue.Location = New System.Drawing.Point(190, 25)
        Me.txtCRFValue.Name = "txtCRFValue"
        Me.txtCRFValue.Size = New System.Drawing.Size(48, 22)
        Me.txtCRFValue.TabIndex = 106
        Me.txtCRFValue.Text = "32"
        Me.txtCRFValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCQValue
        '
        Me.txtCQValue.BackColor = System.Drawing.Color.White
        Me.txtCQValue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCQValue.Location = New System.Drawing.Point(190, 61)
        Me.txtCQValue.Name = "txtCQValue"
        Me.txtCQValue.Size = New System.Drawing.Size(48, 22)
        Me.txtCQValue.TabIndex = 108
        Me.txtCQValue.Text = "32"
        Me.txtCQValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCQValue
        '
        Me.lblCQValue.BackColor = System.Drawing.Color.SteelBlue
        Me.lblCQValue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCQValue.ForeColor = System.Drawing.Color.White
        Me.lblCQValue.Location = New System.Drawing.Point(6, 61)
        Me.lblCQValue.Name = "lblCQValue"
        Me.lblCQValue.Size = New System.Drawing.Size(178, 22)
        Me.lblCQValue.TabIndex = 107
        Me.lblCQValue.Text = "-cq Value"
        Me.lblCQValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDropboxAccessToken
        '
        Me.txtDropboxAccessToken.BackColor = System.Drawing.Color.White
        Me.txtDropboxAccessToken.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDropboxAccessToken.Location = New System.Drawing.Point(143, 31)
        Me.txtDropboxAccessToken.Name = "txtDropboxAccessToken"
        Me.txtDropboxAccessToken.Size = New System.Drawing.Size(537, 22)
        Me.txtDropboxAccessToken.TabIndex = 114
        '
        'frDropboxOptions
        '
        Me.frDropboxOptions.Controls.Add(Me.lblChunkSizeMB)
        Me.frDropboxOptions.Controls.Add(Me.txtDropboxChunkSizeMB)
        Me.frDropboxOptions.Controls.Add(Me.lblDropboxAccessToken)
        Me.frDropboxOptions.Controls.Add(Me.txtDropboxAccessToken)
        Me.frDropboxOptions.Location = New System.Drawing.Point(14, 462)
        Me.frDropboxOptions.Name = "frDropboxOptions"
        Me.frDropboxOptions.Size = New System.Drawing.Size(752, 107)
        Me.frDropboxOptions.TabIndex = 116
        Me.frDropboxOptions.TabStop = False
        Me.frDropboxOptions.Text = "Dropbox Options"
        Me.frDropboxOptions.Visible = False
        '
        'lblChunkSizeMB
        '
        Me.lblChunkSizeMB.BackColor = System.Drawing.Color.SteelBlue
        Me.lblChunkSizeMB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChunkSizeMB.ForeColor = System.Drawing.Color.White
        Me.lblChunkSizeMB.Location = New System.Drawing.Point(8, 62)
        Me.lblChunkSizeMB.Name = "lblChunkSizeMB"
        Me.lblChunkSizeMB.Size = New System.Drawing.Size(129, 25)
        Me.lblChunkSizeMB.TabIndex = 116
        Me.lblChunkSizeMB.Text = "Chunk Size (MB)"
        Me.lblChunkSizeMB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDropboxChunkSizeMB
        '
        Me.txtDropboxChunkSizeMB.BackColor = System.Drawing.Color.White
        Me.txtDropboxChunkSizeMB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDropboxChunkSizeMB.Location = New System.Drawing.Point(143, 65)
        Me.txtDropboxChunkSizeMB.Name = "txtDropboxChunkSizeMB"
        Me.txtDropboxChunkSizeMB.Size = New System.Drawing.Size(47, 22)
        Me.txtDropboxChunkSizeMB.TabIndex = 117
        Me.txtDropboxChunkSizeMB.Text = "10"
        Me.txtDropboxChunkSizeMB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDropboxAccessToken
        '
        Me.lblDropboxAccessToken.BackColor = System.Drawing.Color.SteelBlue
        Me.lblDropboxAccessToken.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDropboxAccessToken.ForeColor = System.Drawing.Color.White
        Me.lblDropboxAccessToken.Location = New System.Drawing.Point(8, 31)
        Me.lblDropboxAccessToken.Name = "lblDropboxAccessToken"
        Me.lblDropboxAccessToken.Size = New System.Drawing.Size(129, 22)
        Me.lblDropboxAccessToken.TabIndex = 115
        Me.lblDropboxAccessToken.Text = "Access Token"
        Me.lblDropboxAccessToken.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1004, 650)
        Me.Controls.Add(Me.frDropboxOptions)
        Me.Controls.Add(Me.frFFMPEGSettings)
        Me.Controls.Add(Me.frGenerateTestVideos)
        Me.Controls.Add(Me.frMapOptions)
        Me.Controls.Add(Me.frPaths)
        Me.Controls.Add(Me.frDefault)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPreferences"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "COUNTcam: Preferences"
        Me.frDefault.ResumeLayout(False)
        Me.frDefault.PerformLayout()
        Me.frPaths.ResumeLayout(False)
        Me.frPaths.PerformLayout()
        Me.frMapOptions.ResumeLayout(False)
        Me.frMapOptions.PerformLayout()
        Me.frGenerateTestVideos.ResumeLayout(False)
        Me.frGenerateTestVideos.PerformLayout()
        Me.frFFMPEGSettings.ResumeLayout(False)
        Me.frFFMPEGSettings.PerformLayout()
        Me.frDropboxOptions.ResumeLayout(False)
        Me.frDropboxOptions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents frDefault As System.Windows.Forms.GroupBox
    Friend WithEvents frPaths As System.Windows.Forms.GroupBox
    Friend WithEvents diaFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lblCompressionValue As System.Windows.Forms.Label
    Friend WithEvents txtCompressionValue As System.Windows.Forms.TextBox
    Friend WithEvents txtStartLatitude As System.Windows.Forms.TextBox
    Friend WithEvents lblStartLatitude As System.Windows.Forms.Label
    Friend WithEvents txtStartLongitude As System.Windows.Forms.TextBox
    Friend WithEvents lblStartLongitude As System.Windows.Forms.Label
    Friend WithEvents txtStartZoom As System.Windows.Forms.TextBox
    Friend WithEvents lblStartZoom As System.Windows.Forms.Label
    Friend WithEvents frMapOptions As System.Windows.Forms.GroupBox
    Friend WithEvents lblAccountID As System.Windows.Forms.Label
    Friend WithEvents txtAccountID As System.Windows.Forms.TextBox
    Friend WithEvents btnEditLocalVideoFilesPath As System.Windows.Forms.Button
    Friend WithEvents txtLocalVideoFilesPath As System.Windows.Forms.TextBox
    Friend WithEvents lblLocalVideoFilesPath As System.Windows.Forms.Label
    Friend WithEvents chkDeleteOrigVideos As System.Windows.Forms.CheckBox
    Friend WithEvents chkDeleteCompressedVideos As System.Windows.Forms.CheckBox
    Friend WithEvents chkCreateSubFolder As System.Windows.Forms.CheckBox
    Friend WithEvents lblHardwareAccelNote As System.Windows.Forms.Label
    Friend WithEvents chkHardwareAccelEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents frGenerateTestVideos As System.Windows.Forms.GroupBox
    Friend WithEvents lblNumCopies As System.Windows.Forms.Label
    Friend WithEvents txtNumCopies As System.Windows.Forms.TextBox
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents lblFileToCopy As System.Windows.Forms.Label
    Friend WithEvents txtFileToCopy As System.Windows.Forms.TextBox
    Friend WithEvents frFFMPEGSettings As System.Windows.Forms.GroupBox
    Friend WithEvents lblCRFValue As System.Windows.Forms.Label
    Friend WithEvents txtCRFValue As System.Windows.Forms.TextBox
    Friend WithEvents txtCQValue As System.Windows.Forms.TextBox
    Friend WithEvents lblCQValue As System.Windows.Forms.Label
    Friend WithEvents lblDirections As System.Windows.Forms.Label
    Friend WithEvents chkUploadFilesAfterJoining As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents txtDropboxAccessToken As TextBox
    Friend WithEvents frDropboxOptions As GroupBox
    Friend WithEvents lblDropboxAccessToken As Label
    Friend WithEvents lblChunkSizeMB As Label
    Friend WithEvents txtDropboxChunkSizeMB As TextBox
End Class
