<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigurePort
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigurePort))
        Me.LabelAvailable = New System.Windows.Forms.Label
        Me.pbAvailable = New System.Windows.Forms.PictureBox
        Me.btnTestPort = New System.Windows.Forms.Button
        Me.txPort = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.pbNotAvailable = New System.Windows.Forms.PictureBox
        Me.PanelBottom = New System.Windows.Forms.Panel
        CType(Me.pbAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbNotAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelAvailable
        '
        Me.LabelAvailable.Location = New System.Drawing.Point(104, 6)
        Me.LabelAvailable.Name = "LabelAvailable"
        Me.LabelAvailable.Size = New System.Drawing.Size(176, 21)
        Me.LabelAvailable.TabIndex = 13
        Me.LabelAvailable.Text = "Available"
        '
        'pbAvailable
        '
        Me.pbAvailable.Image = CType(resources.GetObject("pbAvailable.Image"), System.Drawing.Image)
        Me.pbAvailable.Location = New System.Drawing.Point(80, 2)
        Me.pbAvailable.Name = "pbAvailable"
        Me.pbAvailable.Size = New System.Drawing.Size(24, 26)
        Me.pbAvailable.TabIndex = 12
        Me.pbAvailable.TabStop = False
        '
        'btnTestPort
        '
        Me.btnTestPort.Location = New System.Drawing.Point(260, 2)
        Me.btnTestPort.Name = "btnTestPort"
        Me.btnTestPort.Size = New System.Drawing.Size(96, 26)
        Me.btnTestPort.TabIndex = 11
        Me.btnTestPort.Text = "Test Port #"
        '
        'txPort
        '
        Me.txPort.Location = New System.Drawing.Point(348, 4)
        Me.txPort.Name = "txPort"
        Me.txPort.Size = New System.Drawing.Size(68, 20)
        Me.txPort.TabIndex = 10
        Me.txPort.Text = "1035"
        Me.txPort.WordWrap = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 18)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Port Number"
        '
        'pbNotAvailable
        '
        Me.pbNotAvailable.Image = CType(resources.GetObject("pbNotAvailable.Image"), System.Drawing.Image)
        Me.pbNotAvailable.Location = New System.Drawing.Point(80, 2)
        Me.pbNotAvailable.Name = "pbNotAvailable"
        Me.pbNotAvailable.Size = New System.Drawing.Size(24, 26)
        Me.pbNotAvailable.TabIndex = 14
        Me.pbNotAvailable.TabStop = False
        Me.pbNotAvailable.Visible = False
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.pbNotAvailable)
        Me.PanelBottom.Controls.Add(Me.Label4)
        Me.PanelBottom.Controls.Add(Me.txPort)
        Me.PanelBottom.Controls.Add(Me.btnTestPort)
        Me.PanelBottom.Controls.Add(Me.pbAvailable)
        Me.PanelBottom.Controls.Add(Me.LabelAvailable)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBottom.Location = New System.Drawing.Point(2, 2)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.PanelBottom.Size = New System.Drawing.Size(436, 31)
        Me.PanelBottom.TabIndex = 0
        '
        'ConfigurePort
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelBottom)
        Me.Name = "ConfigurePort"
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.Size = New System.Drawing.Size(440, 35)
        CType(Me.pbAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbNotAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelAvailable As System.Windows.Forms.Label
    Friend WithEvents pbAvailable As System.Windows.Forms.PictureBox
    Friend WithEvents btnTestPort As System.Windows.Forms.Button
    Friend WithEvents txPort As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pbNotAvailable As System.Windows.Forms.PictureBox
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel

End Class
