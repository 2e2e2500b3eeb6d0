Imports System.Windows.Forms
Imports ActiproSoftware.TabStripPanel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SimulatorMainNavigationOptions
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Me.tabPanel = New FitTabStripPanel
        Me.ProjectWSDLMainNavigateOptions1 = New ProjectWSDLMainNavigateOptions
        Me.ProjectXMLMainNavigateOptions1 = New ProjectXMLMainNavigateOptions
        Me.SuspendLayout()
        '
        'tabPanel
        '
        Me.tabPanel.Alignment = CType(0, ActiproSoftware.TabStripPanel.TabStripPanelAlignment)
        Me.tabPanel.BackColor = System.Drawing.Color.LightGray
        Me.tabPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPanel.Items.AddRange(New ActiproSoftware.TabStripPanel.TabStripPanelItem() {New ActiproSoftware.TabStripPanel.TabStripPanelItem("WSDL", -1, Nothing, Me.ProjectWSDLMainNavigateOptions1), New ActiproSoftware.TabStripPanel.TabStripPanelItem("XML", -1, Nothing, Me.ProjectXMLMainNavigateOptions1)})
        Me.tabPanel.Location = New System.Drawing.Point(0, 0)
        Me.tabPanel.Name = "tabPanel"
        Me.tabPanel.Size = New System.Drawing.Size(885, 25)
        Me.tabPanel.TabIndex = 65
        Me.tabPanel.Visible = False
        '
        'ProjectWSDLMainNavigateOptions1
        '
        Me.ProjectWSDLMainNavigateOptions1.AutoScroll = True
        Me.ProjectWSDLMainNavigateOptions1.BackColor = System.Drawing.Color.White
        Me.ProjectWSDLMainNavigateOptions1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProjectWSDLMainNavigateOptions1.ForeColor = System.Drawing.Color.Black
        Me.ProjectWSDLMainNavigateOptions1.Location = New System.Drawing.Point(0, 25)
        Me.ProjectWSDLMainNavigateOptions1.Name = "ProjectWSDLMainNavigateOptions1"
        Me.ProjectWSDLMainNavigateOptions1.Size = New System.Drawing.Size(885, 642)
        Me.ProjectWSDLMainNavigateOptions1.TabIndex = 66
        '
        'ProjectXMLMainNavigateOptions1
        '
        Me.ProjectXMLMainNavigateOptions1.AutoScroll = True
        Me.ProjectXMLMainNavigateOptions1.BackColor = System.Drawing.Color.White
        Me.ProjectXMLMainNavigateOptions1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProjectXMLMainNavigateOptions1.ForeColor = System.Drawing.Color.Black
        Me.ProjectXMLMainNavigateOptions1.Location = New System.Drawing.Point(0, 25)
        Me.ProjectXMLMainNavigateOptions1.Name = "ProjectXMLMainNavigateOptions1"
        Me.ProjectXMLMainNavigateOptions1.Size = New System.Drawing.Size(885, 642)
        Me.ProjectXMLMainNavigateOptions1.TabIndex = 67
        '
        'ProjectMainNavigationOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.ProjectWSDLMainNavigateOptions1)
        Me.Controls.Add(Me.ProjectXMLMainNavigateOptions1)
        Me.Controls.Add(Me.tabPanel)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "ProjectMainNavigationOptions"
        Me.Size = New System.Drawing.Size(885, 667)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabPanel As ActiproSoftware.TabStripPanel.FitTabStripPanel
    Friend WithEvents ProjectWSDLMainNavigateOptions1 As SOAPSimulatorProjectClass.ProjectWSDLMainNavigateOptions
    Friend WithEvents ProjectXMLMainNavigateOptions1 As SOAPSimulatorProjectClass.ProjectXMLMainNavigateOptions
End Class
