Partial Class SOAPSonarReportViewer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


    Friend WithEvents StatReportViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents lbActiveLogFile As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SOAPSonarReportViewer))
        Me.StatReportViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.lbActiveLogFile = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'StatReportViewer
        '
        Me.StatReportViewer.ActiveViewIndex = -1
        Me.StatReportViewer.BackColor = System.Drawing.Color.Gainsboro
        Me.StatReportViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatReportViewer.DisplayGroupTree = False
        Me.StatReportViewer.DisplayToolbar = False
        Me.StatReportViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatReportViewer.Location = New System.Drawing.Point(0, 0)
        Me.StatReportViewer.Name = "StatReportViewer"
        Me.StatReportViewer.SelectionFormula = ""
        Me.StatReportViewer.Size = New System.Drawing.Size(1067, 633)
        Me.StatReportViewer.TabIndex = 2
        Me.StatReportViewer.ViewTimeSelectionFormula = ""
        '
        'lbActiveLogFile
        '
        Me.lbActiveLogFile.BackColor = System.Drawing.Color.Transparent
        Me.lbActiveLogFile.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbActiveLogFile.ForeColor = System.Drawing.Color.Black
        Me.lbActiveLogFile.Location = New System.Drawing.Point(0, 633)
        Me.lbActiveLogFile.Name = "lbActiveLogFile"
        Me.lbActiveLogFile.Size = New System.Drawing.Size(1067, 21)
        Me.lbActiveLogFile.TabIndex = 3
        Me.lbActiveLogFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbActiveLogFile.Visible = False
        '
        'SOAPSonarReportViewer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1067, 654)
        Me.Controls.Add(Me.StatReportViewer)
        Me.Controls.Add(Me.lbActiveLogFile)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SOAPSonarReportViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "SOAPSimulator Report Viewer"
        Me.ResumeLayout(False)

    End Sub

End Class
