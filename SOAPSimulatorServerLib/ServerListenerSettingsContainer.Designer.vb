<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServerListenerSettingsContainer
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ServerListenerSettingsContainer))
        Me.ToolStripCommit = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonCommit = New System.Windows.Forms.ToolStripButton
        Me.PanelControls = New System.Windows.Forms.Panel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripCommit.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripCommit
        '
        Me.ToolStripCommit.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolStripCommit.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripCommit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonCommit})
        Me.ToolStripCommit.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripCommit.Name = "ToolStripCommit"
        Me.ToolStripCommit.Size = New System.Drawing.Size(734, 25)
        Me.ToolStripCommit.TabIndex = 1
        Me.ToolStripCommit.Text = "ToolStrip1"
        '
        'ToolStripButtonCommit
        '
        Me.ToolStripButtonCommit.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButtonCommit.Image = CType(resources.GetObject("ToolStripButtonCommit.Image"), System.Drawing.Image)
        Me.ToolStripButtonCommit.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButtonCommit.Name = "ToolStripButtonCommit"
        Me.ToolStripButtonCommit.Size = New System.Drawing.Size(90, 22)
        Me.ToolStripButtonCommit.Text = "Apply Changes"
        '
        'PanelControls
        '
        Me.PanelControls.BackColor = System.Drawing.Color.White
        Me.PanelControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControls.Location = New System.Drawing.Point(0, 25)
        Me.PanelControls.Name = "PanelControls"
        Me.PanelControls.Size = New System.Drawing.Size(734, 649)
        Me.PanelControls.TabIndex = 2
        '
        'Timer1
        '
        '
        'ServerListenerSettingsContainer
        '
        Me.Controls.Add(Me.PanelControls)
        Me.Controls.Add(Me.ToolStripCommit)
        Me.Name = "ServerListenerSettingsContainer"
        Me.Size = New System.Drawing.Size(734, 674)
        Me.ToolStripCommit.ResumeLayout(False)
        Me.ToolStripCommit.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripCommit As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonCommit As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelControls As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
