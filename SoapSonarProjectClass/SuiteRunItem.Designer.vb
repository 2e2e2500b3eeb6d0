Imports SOAPSonarLoad

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SuiteRunItem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SuiteRunItem))
        Me.QAStatusPanel = New SOAPSonarLoad.StatusPanelQA
        Me.VulnerabilityStatusPanel = New SOAPSonarLoad.StatusPanelVulnerability
        Me.ComplianceStatusPanel = New SOAPSonarLoad.StatusPanelCompliance
        Me.PerformanceStatusPanel = New SOAPSonarLoad.StatusPanelPerformance
        Me.lbRequestT = New System.Windows.Forms.Label
        Me.lbResBytesT = New System.Windows.Forms.Label
        Me.lbReqBytesT = New System.Windows.Forms.Label
        Me.lbTransferErrors = New System.Windows.Forms.Label
        Me.lbHTTPErrors = New System.Windows.Forms.Label
        Me.lbNetworkErrors = New System.Windows.Forms.Label
        Me.lbStatus = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbRequests = New System.Windows.Forms.Label
        Me.lbResBytes = New System.Windows.Forms.Label
        Me.lbReqBytes = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.RunProgress = New System.Windows.Forms.ProgressBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnDetails = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnViewLog = New System.Windows.Forms.Button
        Me.PanelMinimized = New System.Windows.Forms.Panel
        Me.PanelDetailed = New System.Windows.Forms.Panel
        Me.PanelStatus = New System.Windows.Forms.Panel
        Me.GaugeContainerBytes = New Dundas.Gauges.WinControl.GaugeContainer
        Me.RunProgressDetailed = New System.Windows.Forms.ProgressBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pbMachine = New System.Windows.Forms.PictureBox
        Me.TimerStatus = New System.Windows.Forms.Timer(Me.components)
        Me.PanelMinimized.SuspendLayout()
        Me.PanelDetailed.SuspendLayout()
        Me.PanelStatus.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMachine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QAStatusPanel
        '
        Me.QAStatusPanel.Location = New System.Drawing.Point(466, 8)
        Me.QAStatusPanel.Name = "QAStatusPanel"
        Me.QAStatusPanel.Size = New System.Drawing.Size(31, 25)
        Me.QAStatusPanel.TabIndex = 50
        '
        'VulnerabilityStatusPanel
        '
        Me.VulnerabilityStatusPanel.Location = New System.Drawing.Point(498, 8)
        Me.VulnerabilityStatusPanel.Name = "VulnerabilityStatusPanel"
        Me.VulnerabilityStatusPanel.Size = New System.Drawing.Size(31, 25)
        Me.VulnerabilityStatusPanel.TabIndex = 49
        '
        'ComplianceStatusPanel
        '
        Me.ComplianceStatusPanel.Location = New System.Drawing.Point(434, 8)
        Me.ComplianceStatusPanel.Name = "ComplianceStatusPanel"
        Me.ComplianceStatusPanel.Size = New System.Drawing.Size(31, 25)
        Me.ComplianceStatusPanel.TabIndex = 48
        '
        'PerformanceStatusPanel
        '
        Me.PerformanceStatusPanel.Location = New System.Drawing.Point(402, 8)
        Me.PerformanceStatusPanel.Name = "PerformanceStatusPanel"
        Me.PerformanceStatusPanel.Size = New System.Drawing.Size(31, 25)
        Me.PerformanceStatusPanel.TabIndex = 47
        '
        'lbRequestT
        '
        Me.lbRequestT.Location = New System.Drawing.Point(87, 34)
        Me.lbRequestT.Name = "lbRequestT"
        Me.lbRequestT.Size = New System.Drawing.Size(108, 20)
        Me.lbRequestT.TabIndex = 46
        Me.lbRequestT.Text = "e/s"
        Me.lbRequestT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbResBytesT
        '
        Me.lbResBytesT.Location = New System.Drawing.Point(87, 86)
        Me.lbResBytesT.Name = "lbResBytesT"
        Me.lbResBytesT.Size = New System.Drawing.Size(108, 20)
        Me.lbResBytesT.TabIndex = 45
        Me.lbResBytesT.Text = "e/s"
        Me.lbResBytesT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbReqBytesT
        '
        Me.lbReqBytesT.Location = New System.Drawing.Point(87, 60)
        Me.lbReqBytesT.Name = "lbReqBytesT"
        Me.lbReqBytesT.Size = New System.Drawing.Size(108, 20)
        Me.lbReqBytesT.TabIndex = 44
        Me.lbReqBytesT.Text = "e/s"
        Me.lbReqBytesT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTransferErrors
        '
        Me.lbTransferErrors.Location = New System.Drawing.Point(87, 112)
        Me.lbTransferErrors.Name = "lbTransferErrors"
        Me.lbTransferErrors.Size = New System.Drawing.Size(108, 20)
        Me.lbTransferErrors.TabIndex = 43
        Me.lbTransferErrors.Text = "e/s"
        Me.lbTransferErrors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbHTTPErrors
        '
        Me.lbHTTPErrors.Location = New System.Drawing.Point(87, 138)
        Me.lbHTTPErrors.Name = "lbHTTPErrors"
        Me.lbHTTPErrors.Size = New System.Drawing.Size(108, 20)
        Me.lbHTTPErrors.TabIndex = 42
        Me.lbHTTPErrors.Text = "e/s"
        Me.lbHTTPErrors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNetworkErrors
        '
        Me.lbNetworkErrors.Location = New System.Drawing.Point(87, 164)
        Me.lbNetworkErrors.Name = "lbNetworkErrors"
        Me.lbNetworkErrors.Size = New System.Drawing.Size(108, 20)
        Me.lbNetworkErrors.TabIndex = 41
        Me.lbNetworkErrors.Text = "e/s"
        Me.lbNetworkErrors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbStatus
        '
        Me.lbStatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbStatus.Location = New System.Drawing.Point(198, 239)
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.Size = New System.Drawing.Size(36, 18)
        Me.lbStatus.TabIndex = 40
        Me.lbStatus.Text = "0%"
        Me.lbStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(20, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Requests:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbRequests
        '
        Me.lbRequests.Location = New System.Drawing.Point(113, 34)
        Me.lbRequests.Name = "lbRequests"
        Me.lbRequests.Size = New System.Drawing.Size(85, 20)
        Me.lbRequests.TabIndex = 37
        Me.lbRequests.Text = "/s"
        Me.lbRequests.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbResBytes
        '
        Me.lbResBytes.Location = New System.Drawing.Point(113, 86)
        Me.lbResBytes.Name = "lbResBytes"
        Me.lbResBytes.Size = New System.Drawing.Size(85, 20)
        Me.lbResBytes.TabIndex = 36
        Me.lbResBytes.Text = "B/s"
        Me.lbResBytes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbReqBytes
        '
        Me.lbReqBytes.Location = New System.Drawing.Point(113, 60)
        Me.lbReqBytes.Name = "lbReqBytes"
        Me.lbReqBytes.Size = New System.Drawing.Size(85, 20)
        Me.lbReqBytes.TabIndex = 35
        Me.lbReqBytes.Text = "B/s"
        Me.lbReqBytes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(8, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(194, 20)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Transfer Errors:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(194, 20)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "HTTP Errors:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RunProgress
        '
        Me.RunProgress.Location = New System.Drawing.Point(8, 241)
        Me.RunProgress.Name = "RunProgress"
        Me.RunProgress.Size = New System.Drawing.Size(996, 13)
        Me.RunProgress.Step = 0
        Me.RunProgress.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.RunProgress, "Test Progress")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 164)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Network Errors:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDetails
        '
        Me.btnDetails.Location = New System.Drawing.Point(213, 8)
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Size = New System.Drawing.Size(178, 27)
        Me.btnDetails.TabIndex = 33
        Me.btnDetails.Text = "Details >>"
        '
        'btnViewLog
        '
        Me.btnViewLog.Enabled = False
        Me.btnViewLog.Location = New System.Drawing.Point(25, 8)
        Me.btnViewLog.Name = "btnViewLog"
        Me.btnViewLog.Size = New System.Drawing.Size(178, 27)
        Me.btnViewLog.TabIndex = 32
        Me.btnViewLog.Text = "View results"
        '
        'PanelMinimized
        '
        Me.PanelMinimized.Controls.Add(Me.PanelStatus)
        Me.PanelMinimized.Controls.Add(Me.PanelDetailed)
        Me.PanelMinimized.Controls.Add(Me.btnViewLog)
        Me.PanelMinimized.Controls.Add(Me.btnDetails)
        Me.PanelMinimized.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMinimized.Location = New System.Drawing.Point(0, 0)
        Me.PanelMinimized.Name = "PanelMinimized"
        Me.PanelMinimized.Size = New System.Drawing.Size(1020, 262)
        Me.PanelMinimized.TabIndex = 35
        '
        'PanelDetailed
        '
        Me.PanelDetailed.BackColor = System.Drawing.Color.Transparent
        Me.PanelDetailed.Controls.Add(Me.btnClose)
        Me.PanelDetailed.Controls.Add(Me.btnCancel)
        Me.PanelDetailed.Controls.Add(Me.GaugeContainerBytes)
        Me.PanelDetailed.Controls.Add(Me.lbRequestT)
        Me.PanelDetailed.Controls.Add(Me.RunProgressDetailed)
        Me.PanelDetailed.Controls.Add(Me.lbRequests)
        Me.PanelDetailed.Controls.Add(Me.lbResBytes)
        Me.PanelDetailed.Controls.Add(Me.lbReqBytes)
        Me.PanelDetailed.Controls.Add(Me.lbResBytesT)
        Me.PanelDetailed.Controls.Add(Me.lbReqBytesT)
        Me.PanelDetailed.Controls.Add(Me.lbTransferErrors)
        Me.PanelDetailed.Controls.Add(Me.lbHTTPErrors)
        Me.PanelDetailed.Controls.Add(Me.lbNetworkErrors)
        Me.PanelDetailed.Controls.Add(Me.lbStatus)
        Me.PanelDetailed.Controls.Add(Me.Label2)
        Me.PanelDetailed.Controls.Add(Me.Label4)
        Me.PanelDetailed.Controls.Add(Me.Label3)
        Me.PanelDetailed.Controls.Add(Me.Label1)
        Me.PanelDetailed.Location = New System.Drawing.Point(11, 8)
        Me.PanelDetailed.Name = "PanelDetailed"
        Me.PanelDetailed.Size = New System.Drawing.Size(1000, 203)
        Me.PanelDetailed.TabIndex = 34
        Me.PanelDetailed.Visible = False
        '
        'PanelStatus
        '
        Me.PanelStatus.Controls.Add(Me.QAStatusPanel)
        Me.PanelStatus.Controls.Add(Me.VulnerabilityStatusPanel)
        Me.PanelStatus.Controls.Add(Me.ComplianceStatusPanel)
        Me.PanelStatus.Controls.Add(Me.PerformanceStatusPanel)
        Me.PanelStatus.Location = New System.Drawing.Point(551, 8)
        Me.PanelStatus.Name = "PanelStatus"
        Me.PanelStatus.Size = New System.Drawing.Size(269, 47)
        Me.PanelStatus.TabIndex = 51
        '
        'GaugeContainerBytes
        '
        Me.GaugeContainerBytes.AutoLayout = False
        Me.GaugeContainerBytes.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainerBytes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Tile
        Me.GaugeContainerBytes.DrawGUITest = False
        Me.GaugeContainerBytes.GaugeColorScheme = CType(resources.GetObject("GaugeContainerBytes.GaugeColorScheme"), Dundas.Gauges.WinControl.GaugeCollection)
        Me.GaugeContainerBytes.Location = New System.Drawing.Point(315, 8)
        Me.GaugeContainerBytes.Name = "GaugeContainerBytes"
        Me.GaugeContainerBytes.Size = New System.Drawing.Size(206, 186)
        Me.GaugeContainerBytes.TabIndex = 31
        '
        'RunProgressDetailed
        '
        Me.RunProgressDetailed.Location = New System.Drawing.Point(8, 189)
        Me.RunProgressDetailed.Name = "RunProgressDetailed"
        Me.RunProgressDetailed.Size = New System.Drawing.Size(987, 13)
        Me.RunProgressDetailed.Step = 0
        Me.RunProgressDetailed.TabIndex = 30
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(825, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(178, 27)
        Me.btnCancel.TabIndex = 53
        Me.btnCancel.Text = "Cancel Test"
        '
        'btnClose
        '
        Me.btnClose.CausesValidation = False
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Enabled = False
        Me.btnClose.Location = New System.Drawing.Point(825, 40)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(178, 27)
        Me.btnClose.TabIndex = 54
        Me.btnClose.Text = "Close"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(854, 240)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(178, 27)
        Me.Button1.TabIndex = 53
        Me.Button1.Text = "Cancel Test"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = Global.SoapSonarProjectClass.My.Resources.Resources.Computer
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(969, 214)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(0, 0)
        Me.PictureBox1.TabIndex = 36
        Me.PictureBox1.TabStop = False
        '
        'pbMachine
        '
        Me.pbMachine.BackColor = System.Drawing.Color.Transparent
        Me.pbMachine.BackgroundImage = Global.SoapSonarProjectClass.My.Resources.Resources.Computer
        Me.pbMachine.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbMachine.Location = New System.Drawing.Point(969, 214)
        Me.pbMachine.Name = "pbMachine"
        Me.pbMachine.Size = New System.Drawing.Size(0, 0)
        Me.pbMachine.TabIndex = 36
        Me.pbMachine.TabStop = False
        '
        'TimerStatus
        '
        Me.TimerStatus.Enabled = True
        Me.TimerStatus.Interval = 250
        '
        'SuiteRunItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pbMachine)
        Me.Controls.Add(Me.RunProgress)
        Me.Controls.Add(Me.PanelMinimized)
        Me.Name = "SuiteRunItem"
        Me.Size = New System.Drawing.Size(1020, 262)
        Me.PanelMinimized.ResumeLayout(False)
        Me.PanelDetailed.ResumeLayout(False)
        Me.PanelStatus.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMachine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QAStatusPanel As SOAPSonarLoad.StatusPanelQA
    Friend WithEvents VulnerabilityStatusPanel As SOAPSonarLoad.StatusPanelVulnerability
    Friend WithEvents ComplianceStatusPanel As SOAPSonarLoad.StatusPanelCompliance
    Friend WithEvents PerformanceStatusPanel As SOAPSonarLoad.StatusPanelPerformance
    Friend WithEvents lbRequestT As System.Windows.Forms.Label
    Friend WithEvents lbResBytesT As System.Windows.Forms.Label
    Friend WithEvents lbReqBytesT As System.Windows.Forms.Label
    Friend WithEvents lbTransferErrors As System.Windows.Forms.Label
    Friend WithEvents lbHTTPErrors As System.Windows.Forms.Label
    Friend WithEvents lbNetworkErrors As System.Windows.Forms.Label
    Friend WithEvents lbStatus As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbRequests As System.Windows.Forms.Label
    Friend WithEvents lbResBytes As System.Windows.Forms.Label
    Friend WithEvents lbReqBytes As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RunProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDetails As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnViewLog As System.Windows.Forms.Button
    Friend WithEvents PanelMinimized As System.Windows.Forms.Panel
    Friend WithEvents PanelDetailed As System.Windows.Forms.Panel
    Friend WithEvents PanelStatus As System.Windows.Forms.Panel
    Private WithEvents GaugeContainerBytes As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents RunProgressDetailed As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbMachine As System.Windows.Forms.PictureBox
    Friend WithEvents TimerStatus As System.Windows.Forms.Timer

End Class
