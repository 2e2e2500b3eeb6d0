<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XGraphicPolicyTx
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelFill = New System.Windows.Forms.Panel
        Me.LayoutPanelTop.SuspendLayout()
        Me.SuspendLayout()
        Me.LayoutPanelTop.ColumnCount = 3
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.LayoutPanelTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill : Me.Label2.Name = "Label2" : Me.Label2.Text = "Policy" : Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.Label2, 0, 0)
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill : Me.Label3.Name = "Label3" : Me.Label3.Text = "Hits" : Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.Label3, 1, 0)
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill : Me.Label4.Name = "Label4" : Me.Label4.Text = "Bytes" : Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutPanelTop.Controls.Add(Me.Label4, 2, 0)
        Me.LayoutPanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutPanelTop.Name = "LayoutPanelTop"
        Me.LayoutPanelTop.RowCount = 1
        Me.LayoutPanelTop.Size = New System.Drawing.Size(500, 24)
        Me.PanelFill.AutoScroll = True : Me.PanelFill.Dock = System.Windows.Forms.DockStyle.Fill : Me.PanelFill.Name = "PanelFill"
        Me.Controls.Add(Me.PanelFill)
        Me.Controls.Add(Me.LayoutPanelTop)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top : Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold) : Me.Label1.Name = "Label1" : Me.Label1.Text = "Policy transactions" : Me.Label1.Size = New System.Drawing.Size(500, 20)
        Me.Controls.Add(Me.Label1)
        Me.Name = "XGraphicPolicyTx"
        Me.Size = New System.Drawing.Size(500, 200)
        Me.LayoutPanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LayoutPanelTop As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelFill As System.Windows.Forms.Panel

End Class
