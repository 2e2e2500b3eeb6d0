Option Strict On
Option Explicit On 

Partial Public Class SplashPersonal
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

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SplashPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ImageListMainMenu As System.Windows.Forms.ImageList
    Friend WithEvents pbQA As System.Windows.Forms.Panel
    Friend WithEvents pbPerformance As System.Windows.Forms.Panel
    Friend WithEvents pbCompliance As System.Windows.Forms.Panel
    Friend WithEvents pbVulnerability As System.Windows.Forms.Panel
    Friend WithEvents statusLabel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SplashPersonal))
        Me.SplashPicture = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageListMainMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.pbQA = New System.Windows.Forms.Panel()
        Me.pbPerformance = New System.Windows.Forms.Panel()
        Me.pbCompliance = New System.Windows.Forms.Panel()
        Me.pbVulnerability = New System.Windows.Forms.Panel()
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
        'ImageListMainMenu
        '
        Me.ImageListMainMenu.ImageStream = CType(resources.GetObject("ImageListMainMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListMainMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListMainMenu.Images.SetKeyName(0, "")
        Me.ImageListMainMenu.Images.SetKeyName(1, "")
        Me.ImageListMainMenu.Images.SetKeyName(2, "")
        Me.ImageListMainMenu.Images.SetKeyName(3, "")
        '
        'pbQA
        '
        Me.pbQA.BackColor = System.Drawing.Color.Transparent
        Me.pbQA.BackgroundImage = CType(resources.GetObject("pbQA.BackgroundImage"), System.Drawing.Image)
        Me.pbQA.Location = New System.Drawing.Point(323, 23)
        Me.pbQA.Name = "pbQA"
        Me.pbQA.Size = New System.Drawing.Size(80, 80)
        Me.pbQA.TabIndex = 12
        '
        'pbPerformance
        '
        Me.pbPerformance.BackColor = System.Drawing.Color.Transparent
        Me.pbPerformance.BackgroundImage = CType(resources.GetObject("pbPerformance.BackgroundImage"), System.Drawing.Image)
        Me.pbPerformance.Location = New System.Drawing.Point(35, 23)
        Me.pbPerformance.Name = "pbPerformance"
        Me.pbPerformance.Size = New System.Drawing.Size(80, 80)
        Me.pbPerformance.TabIndex = 13
        '
        'pbCompliance
        '
        Me.pbCompliance.BackColor = System.Drawing.Color.Transparent
        Me.pbCompliance.BackgroundImage = CType(resources.GetObject("pbCompliance.BackgroundImage"), System.Drawing.Image)
        Me.pbCompliance.Location = New System.Drawing.Point(323, 136)
        Me.pbCompliance.Name = "pbCompliance"
        Me.pbCompliance.Size = New System.Drawing.Size(80, 80)
        Me.pbCompliance.TabIndex = 14
        '
        'pbVulnerability
        '
        Me.pbVulnerability.BackColor = System.Drawing.Color.Transparent
        Me.pbVulnerability.BackgroundImage = CType(resources.GetObject("pbVulnerability.BackgroundImage"), System.Drawing.Image)
        Me.pbVulnerability.Location = New System.Drawing.Point(35, 136)
        Me.pbVulnerability.Name = "pbVulnerability"
        Me.pbVulnerability.Size = New System.Drawing.Size(80, 80)
        Me.pbVulnerability.TabIndex = 15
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
        'SplashPersonal
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(416, 277)
        Me.Controls.Add(Me.statusLabel)
        Me.Controls.Add(Me.pbVulnerability)
        Me.Controls.Add(Me.pbCompliance)
        Me.Controls.Add(Me.pbPerformance)
        Me.Controls.Add(Me.pbQA)
        Me.Controls.Add(Me.SplashPicture)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(418, 279)
        Me.MinimumSize = New System.Drawing.Size(418, 279)
        Me.Name = "SplashPersonal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Splash Personal"
        Me.ResumeLayout(False)

    End Sub

End Class
