<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MPItemPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MPItemPanel))
        Me.lbName = New System.Windows.Forms.Label()
        Me.MenuActions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MIEditSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MICopyName = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MIMoveUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIMoveDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MIDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pbAction = New System.Windows.Forms.PictureBox()
        Me.lbDetails = New System.Windows.Forms.Label()
        Me.MenuActions.SuspendLayout()
        CType(Me.pbAction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbName
        '
        Me.lbName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbName.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbName.Location = New System.Drawing.Point(60, 5)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(272, 15)
        Me.lbName.TabIndex = 0
        Me.lbName.Text = "OperationName"
        '
        'MenuActions
        '
        Me.MenuActions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MIEditSettings, Me.ToolStripMenuItem1, Me.MICopyName, Me.ToolStripSeparator2, Me.MIMoveUp, Me.MIMoveDown, Me.ToolStripSeparator1, Me.MIDelete})
        Me.MenuActions.Name = "MenuActions"
        Me.MenuActions.Size = New System.Drawing.Size(264, 132)
        '
        'MIEditSettings
        '
        Me.MIEditSettings.Name = "MIEditSettings"
        Me.MIEditSettings.Size = New System.Drawing.Size(263, 22)
        Me.MIEditSettings.Text = "Edit Settings"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(260, 6)
        '
        'MICopyName
        '
        Me.MICopyName.Name = "MICopyName"
        Me.MICopyName.Size = New System.Drawing.Size(263, 22)
        Me.MICopyName.Text = "Copy Policy Name to Clipboard"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(260, 6)
        '
        'MIMoveUp
        '
        Me.MIMoveUp.Name = "MIMoveUp"
        Me.MIMoveUp.Size = New System.Drawing.Size(263, 22)
        Me.MIMoveUp.Text = "Move Up"
        '
        'MIMoveDown
        '
        Me.MIMoveDown.Name = "MIMoveDown"
        Me.MIMoveDown.Size = New System.Drawing.Size(263, 22)
        Me.MIMoveDown.Text = "Move Down"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(260, 6)
        '
        'MIDelete
        '
        Me.MIDelete.Name = "MIDelete"
        Me.MIDelete.Size = New System.Drawing.Size(263, 22)
        Me.MIDelete.Text = "Delete"
        '
        'pbAction
        '
        Me.pbAction.ContextMenuStrip = Me.MenuActions
        Me.pbAction.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAction.Image = CType(resources.GetObject("pbAction.Image"), System.Drawing.Image)
        Me.pbAction.Location = New System.Drawing.Point(35, 4)
        Me.pbAction.Name = "pbAction"
        Me.pbAction.Size = New System.Drawing.Size(16, 16)
        Me.pbAction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbAction.TabIndex = 4
        Me.pbAction.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbAction, "Click for Options")
        '
        'lbDetails
        '
        Me.lbDetails.AutoSize = True
        Me.lbDetails.BackColor = System.Drawing.Color.Transparent
        Me.lbDetails.ForeColor = System.Drawing.Color.Gray
        Me.lbDetails.Location = New System.Drawing.Point(347, 7)
        Me.lbDetails.Name = "lbDetails"
        Me.lbDetails.Size = New System.Drawing.Size(0, 13)
        Me.lbDetails.TabIndex = 5
        '
        'MPItemPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.lbDetails)
        Me.Controls.Add(Me.pbAction)
        Me.Controls.Add(Me.lbName)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "MPItemPanel"
        Me.Size = New System.Drawing.Size(623, 25)
        Me.MenuActions.ResumeLayout(False)
        CType(Me.pbAction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbName As System.Windows.Forms.Label
    Friend WithEvents MenuActions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MIEditSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MIMoveUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIMoveDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pbAction As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lbDetails As System.Windows.Forms.Label
    Friend WithEvents MICopyName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
End Class
