<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSnapVideoImage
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lstVideos = New System.Windows.Forms.ListBox()
        Me.lblSnapTimeT = New System.Windows.Forms.Label()
        Me.mtxtSnapTime = New System.Windows.Forms.MaskedTextBox()
        Me.picSnappedImage = New System.Windows.Forms.PictureBox()
        Me.btnSnap = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        CType(Me.picSnappedImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.LightBlue
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(12, 520)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(600, 29)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstVideos
        '
        Me.lstVideos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstVideos.Location = New System.Drawing.Point(12, 12)
        Me.lstVideos.Name = "lstVideos"
        Me.lstVideos.Size = New System.Drawing.Size(260, 420)
        Me.lstVideos.TabIndex = 1
        '
        'lblSnapTimeT
        '
        Me.lblSnapTimeT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSnapTimeT.Location = New System.Drawing.Point(12, 445)
        Me.lblSnapTimeT.Name = "lblSnapTimeT"
        Me.lblSnapTimeT.Size = New System.Drawing.Size(150, 22)
        Me.lblSnapTimeT.TabIndex = 2
        Me.lblSnapTimeT.Text = "Time Into Video:"
        '
        'mtxtSnapTime
        '
        Me.mtxtSnapTime.BackColor = System.Drawing.Color.LightYellow
        Me.mtxtSnapTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtSnapTime.Location = New System.Drawing.Point(165, 442)
        Me.mtxtSnapTime.Mask = "90:00:00"
        Me.mtxtSnapTime.Name = "mtxtSnapTime"
        Me.mtxtSnapTime.Size = New System.Drawing.Size(107, 22)
        Me.mtxtSnapTime.TabIndex = 3
        Me.mtxtSnapTime.Text = "000000"
        '
        'picSnappedImage
        '
        Me.picSnappedImage.BackColor = System.Drawing.Color.Black
        Me.picSnappedImage.Location = New System.Drawing.Point(290, 12)
        Me.picSnappedImage.Name = "picSnappedImage"
        Me.picSnappedImage.Size = New System.Drawing.Size(560, 420)
        Me.picSnappedImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picSnappedImage.TabIndex = 4
        Me.picSnappedImage.TabStop = False
        '
        'btnSnap
        '
        Me.btnSnap.BackColor = System.Drawing.Color.DimGray
        Me.btnSnap.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSnap.ForeColor = System.Drawing.Color.White
        Me.btnSnap.Location = New System.Drawing.Point(12, 475)
        Me.btnSnap.Name = "btnSnap"
        Me.btnSnap.Size = New System.Drawing.Size(260, 36)
        Me.btnSnap.TabIndex = 5
        Me.btnSnap.Text = "Snap Image"
        Me.btnSnap.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.DimGray
        Me.btnNext.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(700, 510)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 46)
        Me.btnNext.TabIndex = 6
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DimGray
        Me.btnBack.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(625, 510)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(65, 46)
        Me.btnBack.TabIndex = 7
        Me.btnBack.Text = "Back"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DimGray
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(785, 510)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(65, 46)
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'frmSnapVideoImage
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(864, 566)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lstVideos)
        Me.Controls.Add(Me.lblSnapTimeT)
        Me.Controls.Add(Me.mtxtSnapTime)
        Me.Controls.Add(Me.picSnappedImage)
        Me.Controls.Add(Me.btnSnap)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnExit)
        Me.Name = "frmSnapVideoImage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "COUNTcam:  Snap Study Image From Video"
        CType(Me.picSnappedImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As Timer
    Friend WithEvents lblStatus As Label
    Friend WithEvents lstVideos As ListBox
    Friend WithEvents lblSnapTimeT As Label
    Friend WithEvents mtxtSnapTime As MaskedTextBox
    Friend WithEvents picSnappedImage As PictureBox
    Friend WithEvents btnSnap As Button
    Friend WithEvents btnNext As Button
    Friend WithEvents btnBack As Button
    Friend WithEvents btnExit As Button
End Class
