<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XGraphicPolicyTxItem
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
        Me.lbName = New System.Windows.Forms.Label
        Me.lbHits = New System.Windows.Forms.Label
        Me.lbBytes = New System.Windows.Forms.Label
        Me.LayoutPanelTop.SuspendLayout()
        Me.SuspendLayout()
        Me.LayoutPanelTop.ColumnCount = 3
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.lbName.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbName.Name = "lbName" : Me.lbName.Text = "" : Me.lbName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbName, 0, 0)
        Me.lbHits.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbHits.Name = "lbHits" : Me.lbHits.Text = "0" : Me.lbHits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbHits, 1, 0)
        Me.lbBytes.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbBytes.Name = "lbBytes" : Me.lbBytes.Text = "0" : Me.lbBytes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.lbBytes, 2, 0)
        Me.LayoutPanelTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanelTop.Name = "LayoutPanelTop"
        Me.LayoutPanelTop.RowCount = 1
        Me.LayoutPanelTop.Size = New System.Drawing.Size(500, 24)
        Me.Controls.Add(Me.LayoutPanelTop)
        Me.Name = "XGraphicPolicyTxItem"
        Me.Size = New System.Drawing.Size(500, 30)
        Me.LayoutPanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents LayoutPanelTop As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbBytes As System.Windows.Forms.Label
    Friend WithEvents lbHits As System.Windows.Forms.Label
    Friend WithEvents lbName As System.Windows.Forms.Label

End Class
