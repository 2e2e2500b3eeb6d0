<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XGraphicIPItem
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lbIP = New System.Windows.Forms.Label
        Me.lbLast = New System.Windows.Forms.Label
        Me.lbChange = New System.Windows.Forms.Label
        Me.lbMin = New System.Windows.Forms.Label
        Me.lbMax = New System.Windows.Forms.Label
        Me.lbAve = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.lbIP.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbIP.Name = "lbIP" : Me.lbIP.Text = "" : Me.lbIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TableLayoutPanel1.Controls.Add(Me.lbIP, 0, 0)
        Me.lbLast.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbLast.Name = "lbLast" : Me.lbLast.Text = "0" : Me.lbLast.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TableLayoutPanel1.Controls.Add(Me.lbLast, 1, 0)
        Me.lbChange.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbChange.Name = "lbChange" : Me.lbChange.Text = "0" : Me.lbChange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TableLayoutPanel1.Controls.Add(Me.lbChange, 2, 0)
        Me.lbMin.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbMin.Name = "lbMin" : Me.lbMin.Text = "0" : Me.lbMin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TableLayoutPanel1.Controls.Add(Me.lbMin, 3, 0)
        Me.lbMax.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbMax.Name = "lbMax" : Me.lbMax.Text = "0" : Me.lbMax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TableLayoutPanel1.Controls.Add(Me.lbMax, 4, 0)
        Me.lbAve.Dock = System.Windows.Forms.DockStyle.Fill : Me.lbAve.Name = "lbAve" : Me.lbAve.Text = "0" : Me.lbAve.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TableLayoutPanel1.Controls.Add(Me.lbAve, 5, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(500, 24)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "XGraphicIPItem"
        Me.Size = New System.Drawing.Size(500, 30)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbChange As System.Windows.Forms.Label
    Friend WithEvents lbLast As System.Windows.Forms.Label
    Friend WithEvents lbMin As System.Windows.Forms.Label
    Friend WithEvents lbMax As System.Windows.Forms.Label
    Friend WithEvents lbAve As System.Windows.Forms.Label
    Friend WithEvents lbIP As System.Windows.Forms.Label

End Class
