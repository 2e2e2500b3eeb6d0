Option Strict On
Option Explicit On

Partial Public Class SplashEnterprise
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SplashPicture As System.Windows.Forms.PictureBox
    Friend WithEvents Splash1 As System.Windows.Forms.PictureBox
    Friend WithEvents Splash2 As System.Windows.Forms.PictureBox
    Friend WithEvents Splash3 As System.Windows.Forms.PictureBox
    Friend WithEvents Splash4 As System.Windows.Forms.PictureBox
    Friend WithEvents statusLabel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SplashEnterprise))
        Me.SplashPicture = New System.Windows.Forms.PictureBox()
        Me.Splash1 = New System.Windows.Forms.PictureBox()
        Me.Splash2 = New System.Windows.Forms.PictureBox()
        Me.Splash3 = New System.Windows.Forms.PictureBox()
        Me.Splash4 = New System.Windows.Forms.PictureBox()
        Me.statusLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'SplashPicture
        '
        Me.SplashPicture.Image = CType(resources.GetObject("SplashPicture.Image"), System.Drawing.Image)
        Me.SplashPicture.Location = New System.Drawing.Point(0, -8)
        Me.SplashPicture.Name = "SplashPicture"
        Me.SplashPicture.Size = New System.Drawing.Size(419, 288)
        Me.SplashPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SplashPicture.TabIndex = 0
        Me.SplashPicture.TabStop = False
        '
        'Splash1
        '
        Me.Splash1.Image = CType(resources.GetObject("Splash1.Image"), System.Drawing.Image)
        Me.Splash1.Location = New System.Drawing.Point(51, 104)
        Me.Splash1.Name = "Splash1"
        Me.Splash1.Size = New System.Drawing.Size(123, 96)
        Me.Splash1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Splash1.TabIndex = 6
        Me.Splash1.TabStop = False
        Me.Splash1.Visible = False
        '
        'Splash2
        '
        Me.Splash2.Image = CType(resources.GetObject("Splash2.Image"), System.Drawing.Image)
        Me.Splash2.Location = New System.Drawing.Point(264, 136)
        Me.Splash2.Name = "Splash2"
        Me.Splash2.Size = New System.Drawing.Size(144, 88)
        Me.Splash2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Splash2.TabIndex = 7
        Me.Splash2.TabStop = False
        Me.Splash2.Visible = False
        '
        'Splash3
        '
        Me.Splash3.Image = CType(resources.GetObject("Splash3.Image"), System.Drawing.Image)
        Me.Splash3.Location = New System.Drawing.Point(96, 224)
        Me.Splash3.Name = "Splash3"
        Me.Splash3.Size = New System.Drawing.Size(83, 56)
        Me.Splash3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Splash3.TabIndex = 8
        Me.Splash3.TabStop = False
        Me.Splash3.Visible = False
        '
        'Splash4
        '
        Me.Splash4.Image = CType(resources.GetObject("Splash4.Image"), System.Drawing.Image)
        Me.Splash4.Location = New System.Drawing.Point(288, 24)
        Me.Splash4.Name = "Splash4"
        Me.Splash4.Size = New System.Drawing.Size(120, 64)
        Me.Splash4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Splash4.TabIndex = 9
        Me.Splash4.TabStop = False
        Me.Splash4.Visible = False
        '
        'statusLabel
        '
        Me.statusLabel.BackColor = System.Drawing.Color.Transparent
        Me.statusLabel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.statusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.statusLabel.ForeColor = System.Drawing.Color.White
        Me.statusLabel.Location = New System.Drawing.Point(0, 35)
        Me.statusLabel.Name = "statusLabel"
        Me.statusLabel.Size = New System.Drawing.Size(405, 16)
        Me.statusLabel.TabIndex = 12
        Me.statusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplashEnterprise
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(416, 277)
        Me.Controls.Add(Me.statusLabel)
        Me.Controls.Add(Me.Splash4)
        Me.Controls.Add(Me.Splash3)
        Me.Controls.Add(Me.Splash2)
        Me.Controls.Add(Me.Splash1)
        Me.Controls.Add(Me.SplashPicture)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(418, 279)
        Me.MinimumSize = New System.Drawing.Size(418, 279)
        Me.Name = "SplashEnterprise"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Splash Personal"
        Me.ResumeLayout(False)

    End Sub

End Class
