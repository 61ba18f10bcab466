<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJoinVideos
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
        Me.lblJoinedFileNameT = New System.Windows.Forms.Label()
        Me.txtJoinedFileName = New System.Windows.Forms.TextBox()
        Me.btnJoin = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.LightBlue
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(12, 420)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(600, 29)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstVideos
        '
        Me.lstVideos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstVideos.HorizontalScrollbar = True
        Me.lstVideos.Location = New System.Drawing.Point(12, 12)
        Me.lstVideos.Name = "lstVideos"
        Me.lstVideos.Size = New System.Drawing.Size(600, 340)
        Me.lstVideos.TabIndex = 1
        '
        'lblJoinedFileNameT
        '
        Me.lblJoinedFileNameT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJoinedFileNameT.Location = New System.Drawing.Point(12, 370)
        Me.lblJoinedFileNameT.Name = "lblJoinedFileNameT"
        Me.lblJoinedFileNameT.Size = New System.Drawing.Size(160, 22)
        Me.lblJoinedFileNameT.TabIndex = 2
        Me.lblJoinedFileNameT.Text = "Joined Video Name:"
        '
        'txtJoinedFileName
        '
        Me.txtJoinedFileName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJoinedFileName.BackColor = System.Drawing.Color.LightYellow
        Me.txtJoinedFileName.Location = New System.Drawing.Point(175, 367)
        Me.txtJoinedFileName.Name = "txtJoinedFileName"
        Me.txtJoinedFileName.Size = New System.Drawing.Size(437, 22)
        Me.txtJoinedFileName.TabIndex = 3
        '
        'btnJoin
        '
        Me.btnJoin.BackColor = System.Drawing.Color.DimGray
        Me.btnJoin.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJoin.ForeColor = System.Drawing.Color.White
        Me.btnJoin.Location = New System.Drawing.Point(625, 12)
        Me.btnJoin.Name = "btnJoin"
        Me.btnJoin.Size = New System.Drawing.Size(110, 46)
        Me.btnJoin.TabIndex = 4
        Me.btnJoin.Text = "Join"
        Me.btnJoin.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DimGray
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(670, 410)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(65, 46)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'frmJoinVideos
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(748, 465)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lstVideos)
        Me.Controls.Add(Me.lblJoinedFileNameT)
        Me.Controls.Add(Me.txtJoinedFileName)
        Me.Controls.Add(Me.btnJoin)
        Me.Controls.Add(Me.btnExit)
        Me.Name = "frmJoinVideos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "COUNTcam:  Join Videos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As Timer
    Friend WithEvents lblStatus As Label
    Friend WithEvents lstVideos As ListBox
    Friend WithEvents lblJoinedFileNameT As Label
    Friend WithEvents txtJoinedFileName As TextBox
    Friend WithEvents btnJoin As Button
    Friend WithEvents btnExit As Button
End Class
