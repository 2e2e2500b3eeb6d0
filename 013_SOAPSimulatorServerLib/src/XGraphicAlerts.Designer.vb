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
