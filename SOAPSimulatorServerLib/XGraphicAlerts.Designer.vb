<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XGraphicAlerts
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutPanelTop = New System.Windows.Forms.TableLayoutPanel
        Me.lbIP = New System.Windows.Forms.Label
        Me.lbHits = New System.Windows.Forms.Label
        Me.lbPass = New System.Windows.Forms.Label
        Me.lbFail = New System.Windows.Forms.Label
        Me.lbAlerts = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelFill = New System.Windows.Forms.Panel
        Me.LayoutPanelTop.SuspendLayout()
        Me.SuspendLayout()
        Me.LayoutPanelTop.ColumnCount = 5
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.lbIP.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbIP.Name = "lbIP" : Me.lbIP.Text = "Address" : Me.lbIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbIP, 0, 0)
        Me.lbHits.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbHits.Name = "lbHits" : Me.lbHits.Text = "Hits" : Me.lbHits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbHits, 1, 0)
        Me.lbPass.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbPass.Name = "lbPass" : Me.lbPass.Text = "Pass" : Me.lbPass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbPass, 2, 0)
        Me.lbFail.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbFail.Name = "lbFail" : Me.lbFail.Text = "Fail" : Me.lbFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbFail, 3, 0)
        Me.lbAlerts.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbAlerts.Name = "lbAlerts" : Me.lbAlerts.Text = "Alerts" : Me.lbAlerts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbAlerts, 4, 0)
        Me.LayoutPanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutPanelTop.Name = "LayoutPanelTop"
        Me.LayoutPanelTop.RowCount = 1
        Me.LayoutPanelTop.Size = New System.Drawing.Size(500, 24)
        Me.PanelFill.AutoScroll = True : Me.PanelFill.Dock = System.Windows.Forms.DockStyle.Fill : Me.PanelFill.Name = "PanelFill"
        Me.Controls.Add(Me.PanelFill)
        Me.Controls.Add(Me.LayoutPanelTop)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top : Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold) : Me.Label1.Name = "Label1" : Me.Label1.Text = "Policy alerts by address" : Me.Label1.Size = New System.Drawing.Size(500, 20)
        Me.Controls.Add(Me.Label1)
        Me.Name = "XGraphicAlerts"
        Me.Size = New System.Drawing.Size(500, 200)
        Me.LayoutPanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LayoutPanelTop As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbIP As System.Windows.Forms.Label
    Friend WithEvents lbFail As System.Windows.Forms.Label
    Friend WithEvents lbPass As System.Windows.Forms.Label
    Friend WithEvents PanelFill As System.Windows.Forms.Panel
    Friend WithEvents lbHits As System.Windows.Forms.Label
    Friend WithEvents lbAlerts As System.Windows.Forms.Label

End Class
