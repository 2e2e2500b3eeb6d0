<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XGraphicAlertItem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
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
        Me.LayoutPanelTop.SuspendLayout()
        Me.SuspendLayout()
        Me.LayoutPanelTop.ColumnCount = 5
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.lbIP.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbIP.Name = "lbIP" : Me.lbIP.Text = "" : Me.lbIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbIP, 0, 0)
        Me.lbHits.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbHits.Name = "lbHits" : Me.lbHits.Text = "0" : Me.lbHits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbHits, 1, 0)
        Me.lbPass.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbPass.Name = "lbPass" : Me.lbPass.Text = "0" : Me.lbPass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbPass, 2, 0)
        Me.lbFail.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbFail.Name = "lbFail" : Me.lbFail.Text = "0" : Me.lbFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbFail, 3, 0)
        Me.lbAlerts.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbAlerts.Name = "lbAlerts" : Me.lbAlerts.Text = "0" : Me.lbAlerts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbAlerts, 4, 0)
        Me.LayoutPanelTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanelTop.Name = "LayoutPanelTop"
        Me.LayoutPanelTop.RowCount = 1
        Me.LayoutPanelTop.Size = New System.Drawing.Size(500, 24)
        Me.Controls.Add(Me.LayoutPanelTop)
        Me.Name = "XGraphicAlertItem"
        Me.Size = New System.Drawing.Size(500, 30)
        Me.LayoutPanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents LayoutPanelTop As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbHits As System.Windows.Forms.Label
    Friend WithEvents lbIP As System.Windows.Forms.Label
    Friend WithEvents lbAlerts As System.Windows.Forms.Label
    Friend WithEvents lbFail As System.Windows.Forms.Label
    Friend WithEvents lbPass As System.Windows.Forms.Label

End Class
