<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatusPanelListeners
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
        Me.TableLayoutPanelTransactionCharts = New System.Windows.Forms.TableLayoutPanel
        Me.ChartHits = New Dundas.Charting.WinControl.Chart
        Me.ChartBytes = New Dundas.Charting.WinControl.Chart
        Me.TableLayoutPanelTransactionCharts.SuspendLayout()
        CType(Me.ChartHits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartBytes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanelTransactionCharts
        '
        Me.TableLayoutPanelTransactionCharts.AutoSize = True
        Me.TableLayoutPanelTransactionCharts.ColumnCount = 1
        Me.TableLayoutPanelTransactionCharts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelTransactionCharts.Controls.Add(Me.ChartHits, 0, 0)
        Me.TableLayoutPanelTransactionCharts.Controls.Add(Me.ChartBytes, 0, 1)
        Me.TableLayoutPanelTransactionCharts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanelTransactionCharts.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanelTransactionCharts.Name = "TableLayoutPanelTransactionCharts"
        Me.TableLayoutPanelTransactionCharts.RowCount = 2
        Me.TableLayoutPanelTransactionCharts.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelTransactionCharts.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelTransactionCharts.Size = New System.Drawing.Size(482, 287)
        Me.TableLayoutPanelTransactionCharts.TabIndex = 1
        '
        'ChartHits
        '
        Me.ChartHits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ChartHits.Location = New System.Drawing.Point(3, 3)
        Me.ChartHits.Name = "ChartHits"
        Me.ChartHits.Size = New System.Drawing.Size(476, 137)
        Me.ChartHits.TabIndex = 0
        '
        'ChartBytes
        '
        Me.ChartBytes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ChartBytes.Location = New System.Drawing.Point(3, 146)
        Me.ChartBytes.Name = "ChartBytes"
        Me.ChartBytes.Size = New System.Drawing.Size(476, 138)
        Me.ChartBytes.TabIndex = 1
        '
        'StatusPanelListeners
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.TableLayoutPanelTransactionCharts)
        Me.Name = "StatusPanelListeners"
        Me.Size = New System.Drawing.Size(482, 287)
        Me.TableLayoutPanelTransactionCharts.ResumeLayout(False)
        CType(Me.ChartHits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartBytes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanelTransactionCharts As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChartHits As Dundas.Charting.WinControl.Chart
    Friend WithEvents ChartBytes As Dundas.Charting.WinControl.Chart

End Class
