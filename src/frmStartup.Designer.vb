<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStartup))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMoveVideos = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.frStartupOptions = New System.Windows.Forms.GroupBox()
        Me.lblTrimVideo = New System.Windows.Forms.Label()
        Me.btnTrimVideo = New System.Windows.Forms.Button()
        Me.lblUploadVideoToServer = New System.Windows.Forms.Label()
        Me.btnUploadToDropbox = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnJoinVideos = New System.Windows.Forms.Button()
        Me.btnProcessVideosOnCameras = New System.Windows.Forms.Button()
        Me.btnProcessVideosOnComputer = New System.Windows.Forms.Button()
        Me.btnMoveVideosFromCameras = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnPreferences = New System.Windows.Forms.Button()
        Me.frStartupOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.LightBlue
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(12, 704)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(715, 30)
        Me.lblStatus.TabIndex = 93
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(194, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(482, 83)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "Process video files on cameras plugged into the computer."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMoveVideos
        '
        Me.lblMoveVideos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMoveVideos.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMoveVideos.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.lblMoveVideos.Location = New System.Drawing.Point(194, 141)
        Me.lblMoveVideos.Name = "lblMoveVideos"
        Me.lblMoveVideos.Size = New System.Drawing.Size(482, 83)
        Me.lblMoveVideos.TabIndex = 99
        Me.lblMoveVideos.Text = "Move video files on cameras to the computer and then process the videos on the co" & _
    "mputer."
        Me.lblMoveVideos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMoveVideos.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(194, 251)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(482, 83)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "Compress and Join video files that are now on the computer."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frStartupOptions
        '
        Me.frStartupOptions.Controls.Add(Me.lblTrimVideo)
        Me.frStartupOptions.Controls.Add(Me.btnTrimVideo)
        Me.frStartupOptions.Controls.Add(Me.lblUploadVideoToServer)
        Me.frStartupOptions.Controls.Add(Me.btnUploadToDropbox)
        Me.frStartupOptions.Controls.Add(Me.Label3)
        Me.frStartupOptions.Controls.Add(Me.btnJoinVideos)
        Me.frStartupOptions.Controls.Add(Me.btnProcessVideosOnCameras)
        Me.frStartupOptions.Controls.Add(Me.Label2)
        Me.frStartupOptions.Controls.Add(Me.Label1)
        Me.frStartupOptions.Controls.Add(Me.btnProcessVideosOnComputer)
        Me.frStartupOptions.Controls.Add(Me.btnMoveVideosFromCameras)
        Me.frStartupOptions.Controls.Add(Me.lblMoveVideos)
        Me.frStartupOptions.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frStartupOptions.Location = New System.Drawing.Point(12, 12)
        Me.frStartupOptions.Name = "frStartupOptions"
        Me.frStartupOptions.Size = New System.Drawing.Size(715, 680)
        Me.frStartupOptions.TabIndex = 102
        Me.frStartupOptions.TabStop = False
        Me.frStartupOptions.Text = "Options for Processing Videos"
        '
        'lblTrimVideo
        '
        Me.lblTrimVideo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTrimVideo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrimVideo.Location = New System.Drawing.Point(194, 492)
        Me.lblTrimVideo.Name = "lblTrimVideo"
        Me.lblTrimVideo.Size = New System.Drawing.Size(482, 58)
        Me.lblTrimVideo.TabIndex = 107
        Me.lblTrimVideo.Text = "Trim beginning and/or end of video."
        Me.lblTrimVideo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnTrimVideo
        '
        Me.btnTrimVideo.BackColor = System.Drawing.Color.Transparent
        Me.btnTrimVideo.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnTrimVideo.FlatAppearance.BorderSize = 0
        Me.btnTrimVideo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTrimVideo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrimVideo.ForeColor = System.Drawing.Color.White
        Me.btnTrimVideo.Image = CType(resources.GetObject("btnTrimVideo.Image"), System.Drawing.Image)
        Me.btnTrimVideo.Location = New System.Drawing.Point(16, 480)
        Me.btnTrimVideo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnTrimVideo.Name = "btnTrimVideo"
        Me.btnTrimVideo.Size = New System.Drawing.Size(143, 83)
        Me.btnTrimVideo.TabIndex = 106
        Me.btnTrimVideo.Text = "Trim Video"
        Me.btnTrimVideo.UseVisualStyleBackColor = False
        '
        'lblUploadVideoToServer
        '
        Me.lblUploadVideoToServer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUploadVideoToServer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadVideoToServer.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblUploadVideoToServer.Location = New System.Drawing.Point(194, 612)
        Me.lblUploadVideoToServer.Name = "lblUploadVideoToServer"
        Me.lblUploadVideoToServer.Size = New System.Drawing.Size(482, 58)
        Me.lblUploadVideoToServer.TabIndex = 105
        Me.lblUploadVideoToServer.Text = "Upload study files that are now on computer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to Brightfield Survey serve" & _
    "rs."
        Me.lblUploadVideoToServer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUploadVideoToServer.Visible = False
        '
        'btnUploadToDropbox
        '
        Me.btnUploadToDropbox.BackColor = System.Drawing.Color.Transparent
        Me.btnUploadToDropbox.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnUploadToDropbox.FlatAppearance.BorderSize = 0
        Me.btnUploadToDropbox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUploadToDropbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadToDropbox.ForeColor = System.Drawing.Color.White
        Me.btnUploadToDropbox.Image = CType(resources.GetObject("btnUploadToDropbox.Image"), System.Drawing.Image)
        Me.btnUploadToDropbox.Location = New System.Drawing.Point(16, 600)
        Me.btnUploadToDropbox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnUploadToDropbox.Name = "btnUploadToDropbox"
        Me.btnUploadToDropbox.Size = New System.Drawing.Size(143, 83)
        Me.btnUploadToDropbox.TabIndex = 104
        Me.btnUploadToDropbox.Text = "Upload Files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " To Server"
        Me.btnUploadToDropbox.UseVisualStyleBackColor = False
        Me.btnUploadToDropbox.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label3.Location = New System.Drawing.Point(194, 372)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(482, 58)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "Join video files that are now on the computer."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'btnJoinVideos
        '
        Me.btnJoinVideos.BackColor = System.Drawing.Color.Transparent
        Me.btnJoinVideos.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnJoinVideos.FlatAppearance.BorderSize = 0
        Me.btnJoinVideos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJoinVideos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJoinVideos.ForeColor = System.Drawing.Color.White
        Me.btnJoinVideos.Image = CType(resources.GetObject("btnJoinVideos.Image"), System.Drawing.Image)
        Me.btnJoinVideos.Location = New System.Drawing.Point(16, 360)
        Me.btnJoinVideos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnJoinVideos.Name = "btnJoinVideos"
        Me.btnJoinVideos.Size = New System.Drawing.Size(143, 83)
        Me.btnJoinVideos.TabIndex = 102
        Me.btnJoinVideos.Text = "Join Videos on Computer"
        Me.btnJoinVideos.UseVisualStyleBackColor = False
        Me.btnJoinVideos.Visible = False
        '
        'btnProcessVideosOnCameras
        '
        Me.btnProcessVideosOnCameras.BackColor = System.Drawing.Color.Transparent
        Me.btnProcessVideosOnCameras.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnProcessVideosOnCameras.FlatAppearance.BorderSize = 0
        Me.btnProcessVideosOnCameras.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProcessVideosOnCameras.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcessVideosOnCameras.ForeColor = System.Drawing.Color.White
        Me.btnProcessVideosOnCameras.Image = CType(resources.GetObject("btnProcessVideosOnCameras.Image"), System.Drawing.Image)
        Me.btnProcessVideosOnCameras.Location = New System.Drawing.Point(16, 30)
        Me.btnProcessVideosOnCameras.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnProcessVideosOnCameras.Name = "btnProcessVideosOnCameras"
        Me.btnProcessVideosOnCameras.Size = New System.Drawing.Size(143, 83)
        Me.btnProcessVideosOnCameras.TabIndex = 96
        Me.btnProcessVideosOnCameras.Text = "Process Videos on Cameras"
        Me.btnProcessVideosOnCameras.UseVisualStyleBackColor = False
        '
        'btnProcessVideosOnComputer
        '
        Me.btnProcessVideosOnComputer.BackColor = System.Drawing.Color.Transparent
        Me.btnProcessVideosOnComputer.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnProcessVideosOnComputer.FlatAppearance.BorderSize = 0
        Me.btnProcessVideosOnComputer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProcessVideosOnComputer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcessVideosOnComputer.ForeColor = System.Drawing.Color.White
        Me.btnProcessVideosOnComputer.Image = CType(resources.GetObject("btnProcessVideosOnComputer.Image"), System.Drawing.Image)
        Me.btnProcessVideosOnComputer.Location = New System.Drawing.Point(16, 250)
        Me.btnProcessVideosOnComputer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnProcessVideosOnComputer.Name = "btnProcessVideosOnComputer"
        Me.btnProcessVideosOnComputer.Size = New System.Drawing.Size(143, 83)
        Me.btnProcessVideosOnComputer.TabIndex = 100
        Me.btnProcessVideosOnComputer.Text = "Process Videos on Computer"
        Me.btnProcessVideosOnComputer.UseVisualStyleBackColor = False
        '
        'btnMoveVideosFromCameras
        '
        Me.btnMoveVideosFromCameras.BackColor = System.Drawing.Color.Transparent
        Me.btnMoveVideosFromCameras.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnMoveVideosFromCameras.FlatAppearance.BorderSize = 0
        Me.btnMoveVideosFromCameras.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMoveVideosFromCameras.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoveVideosFromCameras.ForeColor = System.Drawing.Color.White
        Me.btnMoveVideosFromCameras.Image = CType(resources.GetObject("btnMoveVideosFromCameras.Image"), System.Drawing.Image)
        Me.btnMoveVideosFromCameras.Location = New System.Drawing.Point(16, 140)
        Me.btnMoveVideosFromCameras.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnMoveVideosFromCameras.Name = "btnMoveVideosFromCameras"
        Me.btnMoveVideosFromCameras.Size = New System.Drawing.Size(143, 83)
        Me.btnMoveVideosFromCameras.TabIndex = 98
        Me.btnMoveVideosFromCameras.Text = "Move Videos on Cameras"
        Me.btnMoveVideosFromCameras.UseVisualStyleBackColor = False
        Me.btnMoveVideosFromCameras.Visible = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(787, 656)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(143, 78)
        Me.btnExit.TabIndex = 90
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnPreferences
        '
        Me.btnPreferences.BackColor = System.Drawing.Color.Transparent
        Me.btnPreferences.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnPreferences.FlatAppearance.BorderSize = 0
        Me.btnPreferences.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreferences.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreferences.ForeColor = System.Drawing.Color.White
        Me.btnPreferences.Image = CType(resources.GetObject("btnPreferences.Image"), System.Drawing.Image)
        Me.btnPreferences.Location = New System.Drawing.Point(787, 12)
        Me.btnPreferences.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnPreferences.Name = "btnPreferences"
        Me.btnPreferences.Size = New System.Drawing.Size(143, 83)
        Me.btnPreferences.TabIndex = 26
        Me.btnPreferences.Text = "Preferences"
        Me.btnPreferences.UseVisualStyleBackColor = False
        '
        'frmStartup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(956, 745)
        Me.Controls.Add(Me.frStartupOptions)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnPreferences)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmStartup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "COUNTcam Video Processor"
        Me.frStartupOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPreferences As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnProcessVideosOnCameras As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMoveVideos As System.Windows.Forms.Label
    Friend WithEvents btnMoveVideosFromCameras As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnProcessVideosOnComputer As System.Windows.Forms.Button
    Friend WithEvents frStartupOptions As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnJoinVideos As System.Windows.Forms.Button
    Friend WithEvents lblUploadVideoToServer As System.Windows.Forms.Label
    Friend WithEvents btnUploadToDropbox As System.Windows.Forms.Button
    Friend WithEvents lblTrimVideo As System.Windows.Forms.Label
    Friend WithEvents btnTrimVideo As System.Windows.Forms.Button
End Class
