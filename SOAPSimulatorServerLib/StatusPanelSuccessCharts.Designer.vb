<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatusPanelSuccessCharts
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
        Me.ChartGovernance = New Dundas.Charting.WinControl.Chart
        Me.ChartFunctionalAnalysis = New Dundas.Charting.WinControl.Chart
        CType(Me.ChartGovernance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartFunctionalAnalysis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChartGovernance
        '
        Me.ChartGovernance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ChartGovernance.Location = New System.Drawing.Point(158, 3)
        Me.ChartGovernance.Name = "ChartGovernance"
        Me.ChartGovernance.Size = New System.Drawing.Size(119, 139)
        Me.ChartGovernance.TabIndex = 4
        '
        'ChartFunctionalAnalysis
        '
        Me.ChartFunctionalAnalysis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ChartFunctionalAnalysis.BackColor = System.Drawing.Color.Transparent
        Me.ChartFunctionalAnalysis.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChartFunctionalAnalysis.Location = New System.Drawing.Point(3, 3)
        Me.ChartFunctionalAnalysis.Name = "ChartFunctionalAnalysis"
        Me.ChartFunctionalAnalysis.Size = New System.Drawing.Size(149, 139)
        Me.ChartFunctionalAnalysis.SuppressExceptions = True
        Me.ChartFunctionalAnalysis.TabIndex = 2
        '
        'StatusPanelSuccessCharts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.ChartGovernance)
        Me.Controls.Add(Me.ChartFunctionalAnalysis)
        Me.Name = "StatusPanelSuccessCharts"
        Me.Size = New System.Drawing.Size(280, 145)
        CType(Me.ChartGovernance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartFunctionalAnalysis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents ChartGovernance As Dundas.Charting.WinControl.Chart
    Private WithEvents ChartFunctionalAnalysis As Dundas.Charting.WinControl.Chart

End Class
