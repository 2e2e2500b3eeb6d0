<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SOAPSimulatorRuleViewer
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim VisualStudio2005DocumentWindowTabStripRenderer1 As ActiproSoftware.UIStudio.TabStrip.VisualStudio2005DocumentWindowTabStripRenderer = New ActiproSoftware.UIStudio.TabStrip.VisualStudio2005DocumentWindowTabStripRenderer
        Dim Document1 As ActiproSoftware.SyntaxEditor.Document = New ActiproSoftware.SyntaxEditor.Document
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SOAPSimulatorRuleViewer))
        Dim VisualStudio2005DocumentWindowTabStripRenderer2 As ActiproSoftware.UIStudio.TabStrip.VisualStudio2005DocumentWindowTabStripRenderer = New ActiproSoftware.UIStudio.TabStrip.VisualStudio2005DocumentWindowTabStripRenderer
        Dim Document2 As ActiproSoftware.SyntaxEditor.Document = New ActiproSoftware.SyntaxEditor.Document
        Dim Document3 As ActiproSoftware.SyntaxEditor.Document = New ActiproSoftware.SyntaxEditor.Document
        Me.PanelDocumentProcessDock = New System.Windows.Forms.Panel
        Me.PanelSoapRequest = New System.Windows.Forms.Panel
        Me.TabStripRequest = New ActiproSoftware.UIStudio.TabStrip.TabStrip
        Me.TabRequest = New ActiproSoftware.UIStudio.TabStrip.TabStripPage
        Me.PanelSoapRequestCenter = New System.Windows.Forms.Panel
        Me.PanelRequestSyntax = New System.Windows.Forms.Panel
        Me.XpathSelector = New SOAPSimulatorProjectClass.XpathSelectorPanel
        Me.InputSyntax = New FenroRo.XMLControlView
        Me.SplitterResponseSyntax = New System.Windows.Forms.Splitter
        Me.InputHeaderSyntax = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.PanelSC = New System.Windows.Forms.Panel
        Me.SuccessCriteria = New WelsaNo.GovernanceContainer
        Me.PanelSCMenuBar = New System.Windows.Forms.Panel
        Me.ToolStripSC = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonSC409 = New System.Windows.Forms.ToolStripButton
        Me.PanelInboundRuntimeVariables = New System.Windows.Forms.Panel
        Me.XMLPanelRequestVariable = New FenroRo.XMLPanelRuntimeVariable
        Me.InboundTaskContainer = New FenroRo.XMLPanelTaskContainer
        Me.PanelSoapRequestBottom = New System.Windows.Forms.Panel
        Me.tabSoapRequest = New ActiproSoftware.TabStripPanel.FitTabStripPanel
        Me.SplitterR1 = New System.Windows.Forms.Splitter
        Me.PanelSoapResponse = New System.Windows.Forms.Panel
        Me.TabStripResponse = New ActiproSoftware.UIStudio.TabStrip.TabStrip
        Me.TabResponse = New ActiproSoftware.UIStudio.TabStrip.TabStripPage
        Me.PanelResponseSoapCenter = New System.Windows.Forms.Panel
        Me.PanelPopulateWrapper = New System.Windows.Forms.Panel
        Me.PanelPopulateFill = New System.Windows.Forms.Panel
        Me.PanelPopulate = New FenroRo.XMLPanelControlContainer
        Me.btnView = New System.Windows.Forms.Button
        Me.PanelPopulateBottom = New System.Windows.Forms.Panel
        Me.lbSchemaFields = New System.Windows.Forms.Label
        Me.SchemaFieldIconEnabled = New System.Windows.Forms.PictureBox
        Me.SchemaFieldIconDisabled = New System.Windows.Forms.PictureBox
        Me.RequestFieldDisabled = New System.Windows.Forms.CheckBox
        Me.RestContainer = New FenroRo.XMLPanelRestQuery
        Me.XMLBatchContainer = New FenroRo.XMLPanelBatchContainer
        Me.PanelSoapRequestTasks = New System.Windows.Forms.Panel
        Me.ResponseTaskContainer = New FenroRo.XMLPanelTaskContainer
        Me.PanelRequestVariables = New System.Windows.Forms.Panel
        Me.XmlPanelResponseVariable = New FenroRo.XMLPanelRuntimeVariable
        Me.PanelResponseSyntax = New System.Windows.Forms.Panel
        Me.ResponseSyntax = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.SplitterRequestSyntax = New System.Windows.Forms.Splitter
        Me.ResponseSyntaxHeaders = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.PanelSoapAttachments = New WelveTec.SoapAttachmentsPanel
        Me.PanelRequestAuth = New System.Windows.Forms.Panel
        Me.cbDefaultCredentials = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnClearCert = New System.Windows.Forms.Button
        Me.btnSelectCert = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.ba_domain = New System.Windows.Forms.TextBox
        Me.SSLCert = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.ba_user = New System.Windows.Forms.TextBox
        Me.UseCert = New System.Windows.Forms.CheckBox
        Me.ba_pass = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.UseBasic = New System.Windows.Forms.CheckBox
        Me.PanelTestExecutionControl = New System.Windows.Forms.Panel
        Me.PanelResponseSoapBottom = New System.Windows.Forms.Panel
        Me.TabSoapResponse = New ActiproSoftware.TabStripPanel.FitTabStripPanel
        Me.PanelResponseHTTPCode = New System.Windows.Forms.Panel
        Me.txResponseCode = New System.Windows.Forms.TextBox
        Me.RequestSoapLabel = New System.Windows.Forms.Label
        Me.PanelDocumentProcessDock.SuspendLayout()
        Me.PanelSoapRequest.SuspendLayout()
        CType(Me.TabStripRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabStripRequest.SuspendLayout()
        Me.TabRequest.SuspendLayout()
        Me.PanelSoapRequestCenter.SuspendLayout()
        Me.PanelRequestSyntax.SuspendLayout()
        Me.PanelSC.SuspendLayout()
        Me.PanelSCMenuBar.SuspendLayout()
        Me.ToolStripSC.SuspendLayout()
        Me.PanelInboundRuntimeVariables.SuspendLayout()
        Me.PanelSoapRequestBottom.SuspendLayout()
        Me.PanelSoapResponse.SuspendLayout()
        CType(Me.TabStripResponse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabStripResponse.SuspendLayout()
        Me.TabResponse.SuspendLayout()
        Me.PanelResponseSoapCenter.SuspendLayout()
        Me.PanelPopulateWrapper.SuspendLayout()
        Me.PanelPopulateFill.SuspendLayout()
        Me.PanelPopulateBottom.SuspendLayout()
        CType(Me.SchemaFieldIconEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchemaFieldIconDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSoapRequestTasks.SuspendLayout()
        Me.PanelRequestVariables.SuspendLayout()
        Me.PanelResponseSyntax.SuspendLayout()
        Me.PanelRequestAuth.SuspendLayout()
        Me.PanelResponseSoapBottom.SuspendLayout()
        Me.PanelResponseHTTPCode.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelDocumentProcessDock
        '
        Me.PanelDocumentProcessDock.Controls.Add(Me.PanelSoapRequest)
        Me.PanelDocumentProcessDock.Controls.Add(Me.SplitterR1)
        Me.PanelDocumentProcessDock.Controls.Add(Me.PanelSoapResponse)
        Me.PanelDocumentProcessDock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDocumentProcessDock.Location = New System.Drawing.Point(0, 0)
        Me.PanelDocumentProcessDock.Name = "PanelDocumentProcessDock"
        Me.PanelDocumentProcessDock.Size = New System.Drawing.Size(1076, 641)
        Me.PanelDocumentProcessDock.TabIndex = 119
        '
        'PanelSoapRequest
        '
        Me.PanelSoapRequest.Controls.Add(Me.TabStripRequest)
        Me.PanelSoapRequest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSoapRequest.Location = New System.Drawing.Point(0, 0)
        Me.PanelSoapRequest.Name = "PanelSoapRequest"
        Me.PanelSoapRequest.Size = New System.Drawing.Size(1076, 298)
        Me.PanelSoapRequest.TabIndex = 117
        '
        'TabStripRequest
        '
        Me.TabStripRequest.AutoSetFocusOnClick = True
        Me.TabStripRequest.Controls.Add(Me.TabRequest)
        Me.TabStripRequest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabStripRequest.Location = New System.Drawing.Point(0, 0)
        Me.TabStripRequest.Name = "TabStripRequest"
        VisualStudio2005DocumentWindowTabStripRenderer1.TabStripPageDefaultBackgroundFill = New ActiproSoftware.Drawing.TwoColorLinearGradient(System.Drawing.Color.LightGray, System.Drawing.Color.LightGray, 90.0!, ActiproSoftware.Drawing.TwoColorLinearGradientStyle.Horizontal, ActiproSoftware.Drawing.BackgroundFillRotationType.RotateNoneFlipNone)
        VisualStudio2005DocumentWindowTabStripRenderer1.TabStripTabContainerBackgroundFill = New ActiproSoftware.Drawing.SolidColorBackgroundFill(System.Drawing.Color.LightGray)
        VisualStudio2005DocumentWindowTabStripRenderer1.TabStripTabSelectedFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        VisualStudio2005DocumentWindowTabStripRenderer1.TabStripTabUnselectedFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabStripRequest.Renderer = VisualStudio2005DocumentWindowTabStripRenderer1
        Me.TabStripRequest.Size = New System.Drawing.Size(1076, 298)
        Me.TabStripRequest.TabIndex = 116
        '
        'TabRequest
        '
        Me.TabRequest.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TabRequest.Controls.Add(Me.PanelSoapRequestCenter)
        Me.TabRequest.Controls.Add(Me.PanelSoapRequestBottom)
        Me.TabRequest.Key = "TabStripPage"
        Me.TabRequest.Location = New System.Drawing.Point(0, 23)
        Me.TabRequest.Name = "TabRequest"
        Me.TabRequest.Size = New System.Drawing.Size(1076, 275)
        Me.TabRequest.TabIndex = 0
        Me.TabRequest.Text = "Request"
        '
        'PanelSoapRequestCenter
        '
        Me.PanelSoapRequestCenter.Controls.Add(Me.PanelRequestSyntax)
        Me.PanelSoapRequestCenter.Controls.Add(Me.PanelSC)
        Me.PanelSoapRequestCenter.Controls.Add(Me.PanelInboundRuntimeVariables)
        Me.PanelSoapRequestCenter.Controls.Add(Me.InboundTaskContainer)
        Me.PanelSoapRequestCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSoapRequestCenter.Location = New System.Drawing.Point(0, 0)
        Me.PanelSoapRequestCenter.Name = "PanelSoapRequestCenter"
        Me.PanelSoapRequestCenter.Size = New System.Drawing.Size(1076, 250)
        Me.PanelSoapRequestCenter.TabIndex = 79
        Me.PanelSoapRequestCenter.Tag = 218
        '
        'PanelRequestSyntax
        '
        Me.PanelRequestSyntax.BackColor = System.Drawing.Color.Transparent
        Me.PanelRequestSyntax.Controls.Add(Me.XpathSelector)
        Me.PanelRequestSyntax.Controls.Add(Me.InputSyntax)
        Me.PanelRequestSyntax.Controls.Add(Me.SplitterResponseSyntax)
        Me.PanelRequestSyntax.Controls.Add(Me.InputHeaderSyntax)
        Me.PanelRequestSyntax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRequestSyntax.Location = New System.Drawing.Point(0, 0)
        Me.PanelRequestSyntax.Name = "PanelRequestSyntax"
        Me.PanelRequestSyntax.Size = New System.Drawing.Size(1076, 250)
        Me.PanelRequestSyntax.TabIndex = 81
        '
        'XpathSelector
        '
        Me.XpathSelector.AutoScroll = True
        Me.XpathSelector.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XpathSelector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpathSelector.Location = New System.Drawing.Point(0, 3)
        Me.XpathSelector.Name = "XpathSelector"
        Me.XpathSelector.Size = New System.Drawing.Size(1076, 247)
        Me.XpathSelector.TabIndex = 87
        '
        'InputSyntax
        '
        Me.InputSyntax.LineNumberMarginVisible = False
        Me.InputSyntax.Location = New System.Drawing.Point(32767, 32767)
        Me.InputSyntax.Margin = New System.Windows.Forms.Padding(3, 3814, 3, 3814)
        Me.InputSyntax.Name = "InputSyntax"
        Me.InputSyntax.Size = New System.Drawing.Size(31946, 32767)
        Me.InputSyntax.TabIndex = 86
        Me.InputSyntax.Visible = False
        Me.InputSyntax.WordWrap = ActiproSoftware.SyntaxEditor.WordWrapType.None
        '
        'SplitterResponseSyntax
        '
        Me.SplitterResponseSyntax.BackColor = System.Drawing.Color.Gainsboro
        Me.SplitterResponseSyntax.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterResponseSyntax.Location = New System.Drawing.Point(0, 0)
        Me.SplitterResponseSyntax.Name = "SplitterResponseSyntax"
        Me.SplitterResponseSyntax.Size = New System.Drawing.Size(1076, 3)
        Me.SplitterResponseSyntax.TabIndex = 85
        Me.SplitterResponseSyntax.TabStop = False
        Me.SplitterResponseSyntax.Visible = False
        '
        'InputHeaderSyntax
        '
        Me.InputHeaderSyntax.BracketHighlightingVisible = True
        Document1.Outlining.Mode = ActiproSoftware.SyntaxEditor.OutliningMode.Automatic
        Me.InputHeaderSyntax.Document = Document1
        Me.InputHeaderSyntax.IndentationGuidesVisible = False
        Me.InputHeaderSyntax.Location = New System.Drawing.Point(683, 9)
        Me.InputHeaderSyntax.Name = "InputHeaderSyntax"
        Me.InputHeaderSyntax.ScrollBarType = ActiproSoftware.SyntaxEditor.ScrollBarType.None
        Me.InputHeaderSyntax.Size = New System.Drawing.Size(141, 36)
        Me.InputHeaderSyntax.SplitType = ActiproSoftware.SyntaxEditor.SyntaxEditorSplitType.None
        Me.InputHeaderSyntax.TabIndex = 82
        Me.InputHeaderSyntax.Visible = False
        '
        'PanelSC
        '
        Me.PanelSC.Controls.Add(Me.SuccessCriteria)
        Me.PanelSC.Controls.Add(Me.PanelSCMenuBar)
        Me.PanelSC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSC.Location = New System.Drawing.Point(0, 0)
        Me.PanelSC.Name = "PanelSC"
        Me.PanelSC.Size = New System.Drawing.Size(1076, 250)
        Me.PanelSC.TabIndex = 76
        '
        'SuccessCriteria
        '
        Me.SuccessCriteria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuccessCriteria.Location = New System.Drawing.Point(35, 0)
        Me.SuccessCriteria.Name = "SuccessCriteria"
        Me.SuccessCriteria.Size = New System.Drawing.Size(1041, 250)
        Me.SuccessCriteria.TabIndex = 0
        '
        'PanelSCMenuBar
        '
        Me.PanelSCMenuBar.BackColor = System.Drawing.Color.LightGray
        Me.PanelSCMenuBar.Controls.Add(Me.ToolStripSC)
        Me.PanelSCMenuBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelSCMenuBar.Location = New System.Drawing.Point(0, 0)
        Me.PanelSCMenuBar.Name = "PanelSCMenuBar"
        Me.PanelSCMenuBar.Size = New System.Drawing.Size(35, 250)
        Me.PanelSCMenuBar.TabIndex = 77
        '
        'ToolStripSC
        '
        Me.ToolStripSC.BackColor = System.Drawing.Color.LightGray
        Me.ToolStripSC.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStripSC.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripSC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonSC409})
        Me.ToolStripSC.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripSC.Name = "ToolStripSC"
        Me.ToolStripSC.Size = New System.Drawing.Size(33, 250)
        Me.ToolStripSC.TabIndex = 0
        '
        'ToolStripButtonSC409
        '
        Me.ToolStripButtonSC409.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSC409.Image = CType(resources.GetObject("ToolStripButtonSC409.Image"), System.Drawing.Image)
        Me.ToolStripButtonSC409.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSC409.Name = "ToolStripButtonSC409"
        Me.ToolStripButtonSC409.Padding = New System.Windows.Forms.Padding(6)
        Me.ToolStripButtonSC409.Size = New System.Drawing.Size(30, 32)
        Me.ToolStripButtonSC409.Tag = "409"
        Me.ToolStripButtonSC409.ToolTipText = "Commit Settings"
        '
        'PanelInboundRuntimeVariables
        '
        Me.PanelInboundRuntimeVariables.BackColor = System.Drawing.Color.White
        Me.PanelInboundRuntimeVariables.Controls.Add(Me.XMLPanelRequestVariable)
        Me.PanelInboundRuntimeVariables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInboundRuntimeVariables.Location = New System.Drawing.Point(0, 0)
        Me.PanelInboundRuntimeVariables.Name = "PanelInboundRuntimeVariables"
        Me.PanelInboundRuntimeVariables.Size = New System.Drawing.Size(1076, 250)
        Me.PanelInboundRuntimeVariables.TabIndex = 77
        '
        'XMLPanelRequestVariable
        '
        Me.XMLPanelRequestVariable.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XMLPanelRequestVariable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XMLPanelRequestVariable.Location = New System.Drawing.Point(0, 0)
        Me.XMLPanelRequestVariable.Name = "XMLPanelRequestVariable"
        Me.XMLPanelRequestVariable.Size = New System.Drawing.Size(1076, 250)
        Me.XMLPanelRequestVariable.TabIndex = 0
        '
        'InboundTaskContainer
        '
        Me.InboundTaskContainer.AutoScroll = True
        Me.InboundTaskContainer.BackColor = System.Drawing.Color.Gainsboro
        Me.InboundTaskContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InboundTaskContainer.Location = New System.Drawing.Point(0, 0)
        Me.InboundTaskContainer.Name = "InboundTaskContainer"
        Me.InboundTaskContainer.Size = New System.Drawing.Size(1076, 250)
        Me.InboundTaskContainer.TabIndex = 82
        '
        'PanelSoapRequestBottom
        '
        Me.PanelSoapRequestBottom.Controls.Add(Me.tabSoapRequest)
        Me.PanelSoapRequestBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSoapRequestBottom.Location = New System.Drawing.Point(0, 250)
        Me.PanelSoapRequestBottom.Name = "PanelSoapRequestBottom"
        Me.PanelSoapRequestBottom.Size = New System.Drawing.Size(1076, 25)
        Me.PanelSoapRequestBottom.TabIndex = 80
        '
        'tabSoapRequest
        '
        Me.tabSoapRequest.BackColor = System.Drawing.Color.LightGray
        Me.tabSoapRequest.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabSoapRequest.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabSoapRequest.Items.AddRange(New ActiproSoftware.TabStripPanel.TabStripPanelItem() {New ActiproSoftware.TabStripPanel.TabStripPanelItem("Request Identification", -1, Nothing, Me.PanelRequestSyntax), New ActiproSoftware.TabStripPanel.TabStripPanelItem("Request Tasks", -1, Nothing, Me.InboundTaskContainer), New ActiproSoftware.TabStripPanel.TabStripPanelItem("Request Runtime Variables", -1, Nothing, Me.PanelInboundRuntimeVariables), New ActiproSoftware.TabStripPanel.TabStripPanelItem("Success Criteria", -1, Nothing, Me.PanelSC)})
        Me.tabSoapRequest.Location = New System.Drawing.Point(0, 0)
        Me.tabSoapRequest.Name = "tabSoapRequest"
        Me.tabSoapRequest.SelectedBackColor = System.Drawing.Color.Gainsboro
        Me.tabSoapRequest.SelectedTextColor = System.Drawing.Color.Black
        Me.tabSoapRequest.SeparatorColor = System.Drawing.Color.Gray
        Me.tabSoapRequest.Size = New System.Drawing.Size(1076, 24)
        Me.tabSoapRequest.TabBorderDarkColor = System.Drawing.Color.Gray
        Me.tabSoapRequest.TabBorderLightColor = System.Drawing.Color.WhiteSmoke
        Me.tabSoapRequest.TabIndex = 73
        Me.tabSoapRequest.TextColor = System.Drawing.Color.Black
        '
        'SplitterR1
        '
        Me.SplitterR1.BackColor = System.Drawing.Color.DarkGray
        Me.SplitterR1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitterR1.Location = New System.Drawing.Point(0, 298)
        Me.SplitterR1.Name = "SplitterR1"
        Me.SplitterR1.Size = New System.Drawing.Size(1076, 3)
        Me.SplitterR1.TabIndex = 118
        Me.SplitterR1.TabStop = False
        '
        'PanelSoapResponse
        '
        Me.PanelSoapResponse.Controls.Add(Me.TabStripResponse)
        Me.PanelSoapResponse.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSoapResponse.Location = New System.Drawing.Point(0, 301)
        Me.PanelSoapResponse.Name = "PanelSoapResponse"
        Me.PanelSoapResponse.Size = New System.Drawing.Size(1076, 340)
        Me.PanelSoapResponse.TabIndex = 118
        '
        'TabStripResponse
        '
        Me.TabStripResponse.AutoSetFocusOnClick = True
        Me.TabStripResponse.Controls.Add(Me.TabResponse)
        Me.TabStripResponse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabStripResponse.Location = New System.Drawing.Point(0, 0)
        Me.TabStripResponse.Name = "TabStripResponse"
        VisualStudio2005DocumentWindowTabStripRenderer2.TabStripPageDefaultBackgroundFill = New ActiproSoftware.Drawing.TwoColorLinearGradient(System.Drawing.Color.LightGray, System.Drawing.Color.LightGray, 90.0!, ActiproSoftware.Drawing.TwoColorLinearGradientStyle.Horizontal, ActiproSoftware.Drawing.BackgroundFillRotationType.Rotate180FlipNone)
        VisualStudio2005DocumentWindowTabStripRenderer2.TabStripTabContainerBackgroundFill = New ActiproSoftware.Drawing.SolidColorBackgroundFill(System.Drawing.Color.LightGray)
        VisualStudio2005DocumentWindowTabStripRenderer2.TabStripTabSelectedFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        VisualStudio2005DocumentWindowTabStripRenderer2.TabStripTabUnselectedFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabStripResponse.Renderer = VisualStudio2005DocumentWindowTabStripRenderer2
        Me.TabStripResponse.Size = New System.Drawing.Size(1076, 340)
        Me.TabStripResponse.TabIndex = 117
        '
        'TabResponse
        '
        Me.TabResponse.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TabResponse.Controls.Add(Me.PanelResponseSoapCenter)
        Me.TabResponse.Controls.Add(Me.PanelResponseSoapBottom)
        Me.TabResponse.Controls.Add(Me.PanelResponseHTTPCode)
        Me.TabResponse.Key = "TabStripPage"
        Me.TabResponse.Location = New System.Drawing.Point(0, 23)
        Me.TabResponse.Name = "TabResponse"
        Me.TabResponse.Size = New System.Drawing.Size(1076, 317)
        Me.TabResponse.TabIndex = 0
        Me.TabResponse.Text = "Response"
        '
        'PanelResponseSoapCenter
        '
        Me.PanelResponseSoapCenter.Controls.Add(Me.PanelRequestVariables)
        Me.PanelResponseSoapCenter.Controls.Add(Me.PanelSoapRequestTasks)
        Me.PanelResponseSoapCenter.Controls.Add(Me.PanelResponseSyntax)
        Me.PanelResponseSoapCenter.Controls.Add(Me.PanelPopulateWrapper)
        Me.PanelResponseSoapCenter.Controls.Add(Me.PanelSoapAttachments)
        Me.PanelResponseSoapCenter.Controls.Add(Me.PanelRequestAuth)
        Me.PanelResponseSoapCenter.Controls.Add(Me.PanelTestExecutionControl)
        Me.PanelResponseSoapCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelResponseSoapCenter.Location = New System.Drawing.Point(0, 30)
        Me.PanelResponseSoapCenter.Name = "PanelResponseSoapCenter"
        Me.PanelResponseSoapCenter.Size = New System.Drawing.Size(1076, 263)
        Me.PanelResponseSoapCenter.TabIndex = 78
        Me.PanelResponseSoapCenter.Tag = 182
        '
        'PanelPopulateWrapper
        '
        Me.PanelPopulateWrapper.Controls.Add(Me.PanelPopulateFill)
        Me.PanelPopulateWrapper.Controls.Add(Me.PanelPopulateBottom)
        Me.PanelPopulateWrapper.Controls.Add(Me.RestContainer)
        Me.PanelPopulateWrapper.Controls.Add(Me.XMLBatchContainer)
        Me.PanelPopulateWrapper.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPopulateWrapper.Location = New System.Drawing.Point(0, 0)
        Me.PanelPopulateWrapper.Name = "PanelPopulateWrapper"
        Me.PanelPopulateWrapper.Size = New System.Drawing.Size(1076, 263)
        Me.PanelPopulateWrapper.TabIndex = 73
        '
        'PanelPopulateFill
        '
        Me.PanelPopulateFill.Controls.Add(Me.PanelPopulate)
        Me.PanelPopulateFill.Controls.Add(Me.btnView)
        Me.PanelPopulateFill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPopulateFill.Location = New System.Drawing.Point(0, 0)
        Me.PanelPopulateFill.Name = "PanelPopulateFill"
        Me.PanelPopulateFill.Size = New System.Drawing.Size(1076, 243)
        Me.PanelPopulateFill.TabIndex = 68
        '
        'PanelPopulate
        '
        Me.PanelPopulate.AutoScroll = True
        Me.PanelPopulate.BackColor = System.Drawing.Color.White
        Me.PanelPopulate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPopulate.Location = New System.Drawing.Point(0, 0)
        Me.PanelPopulate.Name = "PanelPopulate"
        Me.PanelPopulate.Size = New System.Drawing.Size(1054, 243)
        Me.PanelPopulate.TabIndex = 67
        '
        'btnView
        '
        Me.btnView.BackColor = System.Drawing.Color.White
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnView.ForeColor = System.Drawing.Color.LightGray
        Me.btnView.ImageIndex = 0
        Me.btnView.Location = New System.Drawing.Point(1054, 0)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(22, 243)
        Me.btnView.TabIndex = 85
        Me.btnView.UseVisualStyleBackColor = False
        '
        'PanelPopulateBottom
        '
        Me.PanelPopulateBottom.BackColor = System.Drawing.Color.Transparent
        Me.PanelPopulateBottom.Controls.Add(Me.lbSchemaFields)
        Me.PanelPopulateBottom.Controls.Add(Me.SchemaFieldIconEnabled)
        Me.PanelPopulateBottom.Controls.Add(Me.SchemaFieldIconDisabled)
        Me.PanelPopulateBottom.Controls.Add(Me.RequestFieldDisabled)
        Me.PanelPopulateBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelPopulateBottom.Location = New System.Drawing.Point(0, 243)
        Me.PanelPopulateBottom.Name = "PanelPopulateBottom"
        Me.PanelPopulateBottom.Size = New System.Drawing.Size(1076, 20)
        Me.PanelPopulateBottom.TabIndex = 66
        '
        'lbSchemaFields
        '
        Me.lbSchemaFields.BackColor = System.Drawing.Color.Transparent
        Me.lbSchemaFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbSchemaFields.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSchemaFields.ForeColor = System.Drawing.Color.Black
        Me.lbSchemaFields.Location = New System.Drawing.Point(42, 0)
        Me.lbSchemaFields.Name = "lbSchemaFields"
        Me.lbSchemaFields.Size = New System.Drawing.Size(1020, 20)
        Me.lbSchemaFields.TabIndex = 68
        Me.lbSchemaFields.Text = "Synchronized with XML tab"
        Me.lbSchemaFields.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SchemaFieldIconEnabled
        '
        Me.SchemaFieldIconEnabled.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SchemaFieldIconEnabled.Dock = System.Windows.Forms.DockStyle.Left
        Me.SchemaFieldIconEnabled.Image = CType(resources.GetObject("SchemaFieldIconEnabled.Image"), System.Drawing.Image)
        Me.SchemaFieldIconEnabled.Location = New System.Drawing.Point(21, 0)
        Me.SchemaFieldIconEnabled.Name = "SchemaFieldIconEnabled"
        Me.SchemaFieldIconEnabled.Size = New System.Drawing.Size(21, 20)
        Me.SchemaFieldIconEnabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.SchemaFieldIconEnabled.TabIndex = 66
        Me.SchemaFieldIconEnabled.TabStop = False
        '
        'SchemaFieldIconDisabled
        '
        Me.SchemaFieldIconDisabled.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SchemaFieldIconDisabled.Dock = System.Windows.Forms.DockStyle.Left
        Me.SchemaFieldIconDisabled.Image = CType(resources.GetObject("SchemaFieldIconDisabled.Image"), System.Drawing.Image)
        Me.SchemaFieldIconDisabled.Location = New System.Drawing.Point(0, 0)
        Me.SchemaFieldIconDisabled.Name = "SchemaFieldIconDisabled"
        Me.SchemaFieldIconDisabled.Size = New System.Drawing.Size(21, 20)
        Me.SchemaFieldIconDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.SchemaFieldIconDisabled.TabIndex = 67
        Me.SchemaFieldIconDisabled.TabStop = False
        Me.SchemaFieldIconDisabled.Visible = False
        '
        'RequestFieldDisabled
        '
        Me.RequestFieldDisabled.BackColor = System.Drawing.Color.Transparent
        Me.RequestFieldDisabled.Dock = System.Windows.Forms.DockStyle.Right
        Me.RequestFieldDisabled.ForeColor = System.Drawing.Color.Black
        Me.RequestFieldDisabled.Location = New System.Drawing.Point(1062, 0)
        Me.RequestFieldDisabled.Name = "RequestFieldDisabled"
        Me.RequestFieldDisabled.Size = New System.Drawing.Size(14, 20)
        Me.RequestFieldDisabled.TabIndex = 65
        Me.RequestFieldDisabled.UseVisualStyleBackColor = False
        Me.RequestFieldDisabled.Visible = False
        '
        'RestContainer
        '
        Me.RestContainer.AutoScroll = True
        Me.RestContainer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RestContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RestContainer.ForeColor = System.Drawing.Color.Black
        Me.RestContainer.Location = New System.Drawing.Point(0, 0)
        Me.RestContainer.Name = "RestContainer"
        Me.RestContainer.Size = New System.Drawing.Size(1076, 263)
        Me.RestContainer.TabIndex = 0
        '
        'XMLBatchContainer
        '
        Me.XMLBatchContainer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XMLBatchContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XMLBatchContainer.Location = New System.Drawing.Point(0, 0)
        Me.XMLBatchContainer.Name = "XMLBatchContainer"
        Me.XMLBatchContainer.Size = New System.Drawing.Size(1076, 263)
        Me.XMLBatchContainer.TabIndex = 0
        Me.XMLBatchContainer.Visible = False
        '
        'PanelSoapRequestTasks
        '
        Me.PanelSoapRequestTasks.Controls.Add(Me.ResponseTaskContainer)
        Me.PanelSoapRequestTasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSoapRequestTasks.Location = New System.Drawing.Point(0, 0)
        Me.PanelSoapRequestTasks.Name = "PanelSoapRequestTasks"
        Me.PanelSoapRequestTasks.Size = New System.Drawing.Size(1076, 263)
        Me.PanelSoapRequestTasks.TabIndex = 81
        '
        'ResponseTaskContainer
        '
        Me.ResponseTaskContainer.AutoScroll = True
        Me.ResponseTaskContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResponseTaskContainer.Location = New System.Drawing.Point(0, 0)
        Me.ResponseTaskContainer.Name = "ResponseTaskContainer"
        Me.ResponseTaskContainer.Size = New System.Drawing.Size(1076, 263)
        Me.ResponseTaskContainer.TabIndex = 0
        '
        'PanelRequestVariables
        '
        Me.PanelRequestVariables.BackColor = System.Drawing.Color.Transparent
        Me.PanelRequestVariables.Controls.Add(Me.XmlPanelResponseVariable)
        Me.PanelRequestVariables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRequestVariables.Location = New System.Drawing.Point(0, 0)
        Me.PanelRequestVariables.Name = "PanelRequestVariables"
        Me.PanelRequestVariables.Size = New System.Drawing.Size(1076, 263)
        Me.PanelRequestVariables.TabIndex = 80
        Me.PanelRequestVariables.Visible = False
        '
        'XmlPanelResponseVariable
        '
        Me.XmlPanelResponseVariable.BackColor = System.Drawing.Color.WhiteSmoke
        Me.XmlPanelResponseVariable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XmlPanelResponseVariable.Location = New System.Drawing.Point(0, 0)
        Me.XmlPanelResponseVariable.Name = "XmlPanelResponseVariable"
        Me.XmlPanelResponseVariable.Size = New System.Drawing.Size(1076, 263)
        Me.XmlPanelResponseVariable.TabIndex = 1
        '
        'PanelResponseSyntax
        '
        Me.PanelResponseSyntax.BackColor = System.Drawing.Color.Transparent
        Me.PanelResponseSyntax.Controls.Add(Me.ResponseSyntax)
        Me.PanelResponseSyntax.Controls.Add(Me.SplitterRequestSyntax)
        Me.PanelResponseSyntax.Controls.Add(Me.ResponseSyntaxHeaders)
        Me.PanelResponseSyntax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelResponseSyntax.Location = New System.Drawing.Point(0, 0)
        Me.PanelResponseSyntax.Name = "PanelResponseSyntax"
        Me.PanelResponseSyntax.Size = New System.Drawing.Size(1076, 263)
        Me.PanelResponseSyntax.TabIndex = 80
        Me.PanelResponseSyntax.Visible = False
        '
        'ResponseSyntax
        '
        Me.ResponseSyntax.AllowDrop = True
        Me.ResponseSyntax.BracketHighlightingVisible = True
        Me.ResponseSyntax.Dock = System.Windows.Forms.DockStyle.Fill
        Document2.LineModificationMarkingEnabled = True
        Document2.Outlining.Mode = ActiproSoftware.SyntaxEditor.OutliningMode.Automatic
        Me.ResponseSyntax.Document = Document2
        Me.ResponseSyntax.Location = New System.Drawing.Point(0, 100)
        Me.ResponseSyntax.Name = "ResponseSyntax"
        Me.ResponseSyntax.ScrollBarType = ActiproSoftware.SyntaxEditor.ScrollBarType.None
        Me.ResponseSyntax.Size = New System.Drawing.Size(1076, 163)
        Me.ResponseSyntax.SplitType = ActiproSoftware.SyntaxEditor.SyntaxEditorSplitType.None
        Me.ResponseSyntax.TabIndex = 85
        '
        'SplitterRequestSyntax
        '
        Me.SplitterRequestSyntax.BackColor = System.Drawing.Color.Gainsboro
        Me.SplitterRequestSyntax.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterRequestSyntax.Location = New System.Drawing.Point(0, 97)
        Me.SplitterRequestSyntax.Name = "SplitterRequestSyntax"
        Me.SplitterRequestSyntax.Size = New System.Drawing.Size(1076, 3)
        Me.SplitterRequestSyntax.TabIndex = 84
        Me.SplitterRequestSyntax.TabStop = False
        Me.SplitterRequestSyntax.Visible = False
        '
        'ResponseSyntaxHeaders
        '
        Me.ResponseSyntaxHeaders.BracketHighlightingVisible = True
        Me.ResponseSyntaxHeaders.ContentDividersVisible = False
        Me.ResponseSyntaxHeaders.Dock = System.Windows.Forms.DockStyle.Top
        Document3.Outlining.Mode = ActiproSoftware.SyntaxEditor.OutliningMode.Automatic
        Me.ResponseSyntaxHeaders.Document = Document3
        Me.ResponseSyntaxHeaders.IndentationGuidesVisible = False
        Me.ResponseSyntaxHeaders.Location = New System.Drawing.Point(0, 0)
        Me.ResponseSyntaxHeaders.Name = "ResponseSyntaxHeaders"
        Me.ResponseSyntaxHeaders.ScrollBarType = ActiproSoftware.SyntaxEditor.ScrollBarType.None
        Me.ResponseSyntaxHeaders.Size = New System.Drawing.Size(1076, 97)
        Me.ResponseSyntaxHeaders.SplitType = ActiproSoftware.SyntaxEditor.SyntaxEditorSplitType.None
        Me.ResponseSyntaxHeaders.TabIndex = 83
        Me.ResponseSyntaxHeaders.Visible = False
        '
        'PanelSoapAttachments
        '
        Me.PanelSoapAttachments.AutoScroll = True
        Me.PanelSoapAttachments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSoapAttachments.Location = New System.Drawing.Point(0, 0)
        Me.PanelSoapAttachments.Name = "PanelSoapAttachments"
        Me.PanelSoapAttachments.Size = New System.Drawing.Size(1076, 263)
        Me.PanelSoapAttachments.TabIndex = 1
        '
        'PanelRequestAuth
        '
        Me.PanelRequestAuth.AutoScroll = True
        Me.PanelRequestAuth.BackColor = System.Drawing.Color.Gainsboro
        Me.PanelRequestAuth.Controls.Add(Me.cbDefaultCredentials)
        Me.PanelRequestAuth.Controls.Add(Me.Label9)
        Me.PanelRequestAuth.Controls.Add(Me.btnClearCert)
        Me.PanelRequestAuth.Controls.Add(Me.btnSelectCert)
        Me.PanelRequestAuth.Controls.Add(Me.Label14)
        Me.PanelRequestAuth.Controls.Add(Me.ba_domain)
        Me.PanelRequestAuth.Controls.Add(Me.SSLCert)
        Me.PanelRequestAuth.Controls.Add(Me.Label18)
        Me.PanelRequestAuth.Controls.Add(Me.ba_user)
        Me.PanelRequestAuth.Controls.Add(Me.UseCert)
        Me.PanelRequestAuth.Controls.Add(Me.ba_pass)
        Me.PanelRequestAuth.Controls.Add(Me.Label11)
        Me.PanelRequestAuth.Controls.Add(Me.UseBasic)
        Me.PanelRequestAuth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRequestAuth.Location = New System.Drawing.Point(0, 0)
        Me.PanelRequestAuth.Name = "PanelRequestAuth"
        Me.PanelRequestAuth.Size = New System.Drawing.Size(1076, 263)
        Me.PanelRequestAuth.TabIndex = 78
        Me.PanelRequestAuth.Tag = 150
        Me.PanelRequestAuth.Visible = False
        '
        'cbDefaultCredentials
        '
        Me.cbDefaultCredentials.BackColor = System.Drawing.Color.Transparent
        Me.cbDefaultCredentials.ForeColor = System.Drawing.Color.Black
        Me.cbDefaultCredentials.Location = New System.Drawing.Point(27, 99)
        Me.cbDefaultCredentials.Name = "cbDefaultCredentials"
        Me.cbDefaultCredentials.Size = New System.Drawing.Size(674, 24)
        Me.cbDefaultCredentials.TabIndex = 86
        Me.cbDefaultCredentials.Text = "Windows NTLM Credentials (Current Authenticated User)"
        Me.cbDefaultCredentials.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(48, 328)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(387, 15)
        Me.Label9.TabIndex = 85
        Me.Label9.Text = "(For WSS-Token SOAP Header Authentication, use the Tasks tab)"
        '
        'btnClearCert
        '
        Me.btnClearCert.BackColor = System.Drawing.Color.Transparent
        Me.btnClearCert.ForeColor = System.Drawing.Color.White
        Me.btnClearCert.Image = CType(resources.GetObject("btnClearCert.Image"), System.Drawing.Image)
        Me.btnClearCert.Location = New System.Drawing.Point(225, 144)
        Me.btnClearCert.Name = "btnClearCert"
        Me.btnClearCert.Size = New System.Drawing.Size(32, 25)
        Me.btnClearCert.TabIndex = 84
        Me.btnClearCert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClearCert.UseVisualStyleBackColor = False
        '
        'btnSelectCert
        '
        Me.btnSelectCert.BackColor = System.Drawing.Color.Transparent
        Me.btnSelectCert.ForeColor = System.Drawing.Color.White
        Me.btnSelectCert.Image = CType(resources.GetObject("btnSelectCert.Image"), System.Drawing.Image)
        Me.btnSelectCert.Location = New System.Drawing.Point(190, 144)
        Me.btnSelectCert.Name = "btnSelectCert"
        Me.btnSelectCert.Size = New System.Drawing.Size(32, 25)
        Me.btnSelectCert.TabIndex = 83
        Me.btnSelectCert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelectCert.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(56, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 17)
        Me.Label14.TabIndex = 81
        Me.Label14.Text = "Domain (optional)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ba_domain
        '
        Me.ba_domain.BackColor = System.Drawing.Color.White
        Me.ba_domain.Location = New System.Drawing.Point(160, 62)
        Me.ba_domain.Name = "ba_domain"
        Me.ba_domain.Size = New System.Drawing.Size(369, 20)
        Me.ba_domain.TabIndex = 33
        '
        'SSLCert
        '
        Me.SSLCert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SSLCert.Location = New System.Drawing.Point(48, 169)
        Me.SSLCert.Multiline = True
        Me.SSLCert.Name = "SSLCert"
        Me.SSLCert.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SSLCert.Size = New System.Drawing.Size(23886, 62)
        Me.SSLCert.TabIndex = 75
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(56, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 15)
        Me.Label18.TabIndex = 73
        Me.Label18.Text = "Password"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ba_user
        '
        Me.ba_user.BackColor = System.Drawing.Color.White
        Me.ba_user.Location = New System.Drawing.Point(160, 20)
        Me.ba_user.Name = "ba_user"
        Me.ba_user.Size = New System.Drawing.Size(369, 20)
        Me.ba_user.TabIndex = 31
        '
        'UseCert
        '
        Me.UseCert.BackColor = System.Drawing.Color.Transparent
        Me.UseCert.ForeColor = System.Drawing.Color.Black
        Me.UseCert.Location = New System.Drawing.Point(27, 145)
        Me.UseCert.Name = "UseCert"
        Me.UseCert.Size = New System.Drawing.Size(191, 24)
        Me.UseCert.TabIndex = 36
        Me.UseCert.Text = "SSL X.509 Client Certificate"
        Me.UseCert.UseVisualStyleBackColor = False
        '
        'ba_pass
        '
        Me.ba_pass.BackColor = System.Drawing.Color.White
        Me.ba_pass.Location = New System.Drawing.Point(160, 41)
        Me.ba_pass.Name = "ba_pass"
        Me.ba_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ba_pass.Size = New System.Drawing.Size(369, 20)
        Me.ba_pass.TabIndex = 32
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(56, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 16)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "User"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UseBasic
        '
        Me.UseBasic.BackColor = System.Drawing.Color.Transparent
        Me.UseBasic.ForeColor = System.Drawing.Color.Black
        Me.UseBasic.Location = New System.Drawing.Point(27, -1)
        Me.UseBasic.Name = "UseBasic"
        Me.UseBasic.Size = New System.Drawing.Size(191, 24)
        Me.UseBasic.TabIndex = 30
        Me.UseBasic.Text = "Basic Authentication"
        Me.UseBasic.UseVisualStyleBackColor = False
        '
        'PanelTestExecutionControl
        '
        Me.PanelTestExecutionControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTestExecutionControl.Location = New System.Drawing.Point(0, 0)
        Me.PanelTestExecutionControl.Name = "PanelTestExecutionControl"
        Me.PanelTestExecutionControl.Size = New System.Drawing.Size(1076, 263)
        Me.PanelTestExecutionControl.TabIndex = 1000
        '
        'PanelResponseSoapBottom
        '
        Me.PanelResponseSoapBottom.Controls.Add(Me.TabSoapResponse)
        Me.PanelResponseSoapBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelResponseSoapBottom.Location = New System.Drawing.Point(0, 293)
        Me.PanelResponseSoapBottom.Name = "PanelResponseSoapBottom"
        Me.PanelResponseSoapBottom.Size = New System.Drawing.Size(1076, 24)
        Me.PanelResponseSoapBottom.TabIndex = 77
        '
        'TabSoapResponse
        '
        Me.TabSoapResponse.BackColor = System.Drawing.Color.LightGray
        Me.TabSoapResponse.DefaultToolTipText = False
        Me.TabSoapResponse.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabSoapResponse.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabSoapResponse.Items.AddRange(New ActiproSoftware.TabStripPanel.TabStripPanelItem() {New ActiproSoftware.TabStripPanel.TabStripPanelItem("Schema Fields", -1, Nothing, Me.PanelPopulateWrapper), New ActiproSoftware.TabStripPanel.TabStripPanelItem("XML", -1, Nothing, Me.PanelResponseSyntax), New ActiproSoftware.TabStripPanel.TabStripPanelItem("Response Tasks", -1, Nothing, Me.PanelSoapRequestTasks), New ActiproSoftware.TabStripPanel.TabStripPanelItem("Response Runtime Variables", -1, Nothing, Me.PanelRequestVariables)})
        Me.TabSoapResponse.Location = New System.Drawing.Point(0, 0)
        Me.TabSoapResponse.Name = "TabSoapResponse"
        Me.TabSoapResponse.SelectedBackColor = System.Drawing.Color.Gainsboro
        Me.TabSoapResponse.SelectedTextColor = System.Drawing.Color.Black
        Me.TabSoapResponse.SeparatorColor = System.Drawing.Color.Gray
        Me.TabSoapResponse.Size = New System.Drawing.Size(1076, 25)
        Me.TabSoapResponse.TabBorderDarkColor = System.Drawing.Color.Gray
        Me.TabSoapResponse.TabBorderLightColor = System.Drawing.Color.WhiteSmoke
        Me.TabSoapResponse.TabIndex = 72
        Me.TabSoapResponse.TextColor = System.Drawing.Color.Black
        '
        'PanelResponseHTTPCode
        '
        Me.PanelResponseHTTPCode.BackColor = System.Drawing.Color.Gainsboro
        Me.PanelResponseHTTPCode.Controls.Add(Me.txResponseCode)
        Me.PanelResponseHTTPCode.Controls.Add(Me.RequestSoapLabel)
        Me.PanelResponseHTTPCode.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelResponseHTTPCode.Location = New System.Drawing.Point(0, 0)
        Me.PanelResponseHTTPCode.Name = "PanelResponseHTTPCode"
        Me.PanelResponseHTTPCode.Size = New System.Drawing.Size(1076, 30)
        Me.PanelResponseHTTPCode.TabIndex = 72
        '
        'txResponseCode
        '
        Me.txResponseCode.BackColor = System.Drawing.Color.White
        Me.txResponseCode.ForeColor = System.Drawing.Color.Black
        Me.txResponseCode.Location = New System.Drawing.Point(154, 4)
        Me.txResponseCode.Name = "txResponseCode"
        Me.txResponseCode.Size = New System.Drawing.Size(64, 20)
        Me.txResponseCode.TabIndex = 71
        Me.txResponseCode.Tag = ""
        Me.txResponseCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RequestSoapLabel
        '
        Me.RequestSoapLabel.BackColor = System.Drawing.Color.Transparent
        Me.RequestSoapLabel.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.RequestSoapLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RequestSoapLabel.ForeColor = System.Drawing.Color.Black
        Me.RequestSoapLabel.Location = New System.Drawing.Point(9, 2)
        Me.RequestSoapLabel.Name = "RequestSoapLabel"
        Me.RequestSoapLabel.Size = New System.Drawing.Size(152, 24)
        Me.RequestSoapLabel.TabIndex = 39
        Me.RequestSoapLabel.Text = "HTTP Response Code:"
        Me.RequestSoapLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SOAPSimulatorRuleViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1076, 641)
        Me.Controls.Add(Me.PanelDocumentProcessDock)
        Me.Name = "SOAPSimulatorRuleViewer"
        Me.PanelDocumentProcessDock.ResumeLayout(False)
        Me.PanelSoapRequest.ResumeLayout(False)
        CType(Me.TabStripRequest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabStripRequest.ResumeLayout(False)
        Me.TabRequest.ResumeLayout(False)
        Me.PanelSoapRequestCenter.ResumeLayout(False)
        Me.PanelRequestSyntax.ResumeLayout(False)
        Me.PanelSC.ResumeLayout(False)
        Me.PanelSCMenuBar.ResumeLayout(False)
        Me.PanelSCMenuBar.PerformLayout()
        Me.ToolStripSC.ResumeLayout(False)
        Me.ToolStripSC.PerformLayout()
        Me.PanelInboundRuntimeVariables.ResumeLayout(False)
        Me.PanelSoapRequestBottom.ResumeLayout(False)
        Me.PanelSoapResponse.ResumeLayout(False)
        CType(Me.TabStripResponse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabStripResponse.ResumeLayout(False)
        Me.TabResponse.ResumeLayout(False)
        Me.PanelResponseSoapCenter.ResumeLayout(False)
        Me.PanelPopulateWrapper.ResumeLayout(False)
        Me.PanelPopulateFill.ResumeLayout(False)
        Me.PanelPopulateBottom.ResumeLayout(False)
        CType(Me.SchemaFieldIconEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchemaFieldIconDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSoapRequestTasks.ResumeLayout(False)
        Me.PanelRequestVariables.ResumeLayout(False)
        Me.PanelResponseSyntax.ResumeLayout(False)
        Me.PanelRequestAuth.ResumeLayout(False)
        Me.PanelRequestAuth.PerformLayout()
        Me.PanelResponseSoapBottom.ResumeLayout(False)
        Me.PanelResponseHTTPCode.ResumeLayout(False)
        Me.PanelResponseHTTPCode.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelDocumentProcessDock As System.Windows.Forms.Panel
    Friend WithEvents PanelSoapRequest As System.Windows.Forms.Panel
    Friend WithEvents TabStripRequest As ActiproSoftware.UIStudio.TabStrip.TabStrip
    Friend WithEvents TabRequest As ActiproSoftware.UIStudio.TabStrip.TabStripPage
    Friend WithEvents PanelSoapRequestCenter As System.Windows.Forms.Panel
    Friend WithEvents PanelRequestSyntax As System.Windows.Forms.Panel
    Friend WithEvents XpathSelector As SOAPSimulatorProjectClass.XpathSelectorPanel
    Friend WithEvents InputSyntax As FenroRo.XMLControlView
    Friend WithEvents SplitterResponseSyntax As System.Windows.Forms.Splitter
    Friend WithEvents InputHeaderSyntax As ActiproSoftware.SyntaxEditor.SyntaxEditor
    Friend WithEvents PanelSC As System.Windows.Forms.Panel
    Friend WithEvents SuccessCriteria As WelsaNo.GovernanceContainer
    Friend WithEvents PanelSCMenuBar As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSC As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonSC409 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelInboundRuntimeVariables As System.Windows.Forms.Panel
    Friend WithEvents XMLPanelRequestVariable As FenroRo.XMLPanelRuntimeVariable
    Friend WithEvents InboundTaskContainer As FenroRo.XMLPanelTaskContainer
    Friend WithEvents PanelSoapRequestBottom As System.Windows.Forms.Panel
    Friend WithEvents tabSoapRequest As ActiproSoftware.TabStripPanel.FitTabStripPanel
    Friend WithEvents SplitterR1 As System.Windows.Forms.Splitter
    Friend WithEvents PanelSoapResponse As System.Windows.Forms.Panel
    Friend WithEvents TabStripResponse As ActiproSoftware.UIStudio.TabStrip.TabStrip
    Friend WithEvents TabResponse As ActiproSoftware.UIStudio.TabStrip.TabStripPage
    Friend WithEvents PanelResponseSoapCenter As System.Windows.Forms.Panel
    Friend WithEvents PanelPopulateWrapper As System.Windows.Forms.Panel
    Friend WithEvents PanelPopulateFill As System.Windows.Forms.Panel
    Friend WithEvents PanelPopulate As FenroRo.XMLPanelControlContainer
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents PanelPopulateBottom As System.Windows.Forms.Panel
    Friend WithEvents lbSchemaFields As System.Windows.Forms.Label
    Friend WithEvents SchemaFieldIconEnabled As System.Windows.Forms.PictureBox
    Friend WithEvents SchemaFieldIconDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents RequestFieldDisabled As System.Windows.Forms.CheckBox
    Friend WithEvents RestContainer As FenroRo.XMLPanelRestQuery
    Friend WithEvents XMLBatchContainer As FenroRo.XMLPanelBatchContainer
    Friend WithEvents PanelResponseSyntax As System.Windows.Forms.Panel
    Friend WithEvents ResponseSyntax As ActiproSoftware.SyntaxEditor.SyntaxEditor
    Friend WithEvents SplitterRequestSyntax As System.Windows.Forms.Splitter
    Friend WithEvents ResponseSyntaxHeaders As ActiproSoftware.SyntaxEditor.SyntaxEditor
    Friend WithEvents PanelSoapRequestTasks As System.Windows.Forms.Panel
    Friend WithEvents ResponseTaskContainer As FenroRo.XMLPanelTaskContainer
    Friend WithEvents PanelRequestVariables As System.Windows.Forms.Panel
    Friend WithEvents XmlPanelResponseVariable As FenroRo.XMLPanelRuntimeVariable
    Friend WithEvents PanelSoapAttachments As WelveTec.SoapAttachmentsPanel
    Friend WithEvents PanelRequestAuth As System.Windows.Forms.Panel
    Friend WithEvents cbDefaultCredentials As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnClearCert As System.Windows.Forms.Button
    Friend WithEvents btnSelectCert As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ba_domain As System.Windows.Forms.TextBox
    Friend WithEvents SSLCert As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ba_user As System.Windows.Forms.TextBox
    Friend WithEvents UseCert As System.Windows.Forms.CheckBox
    Friend WithEvents ba_pass As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents UseBasic As System.Windows.Forms.CheckBox
    Friend WithEvents PanelTestExecutionControl As System.Windows.Forms.Panel
    Friend WithEvents PanelResponseSoapBottom As System.Windows.Forms.Panel
    Friend WithEvents TabSoapResponse As ActiproSoftware.TabStripPanel.FitTabStripPanel
    Friend WithEvents PanelResponseHTTPCode As System.Windows.Forms.Panel
    Friend WithEvents txResponseCode As System.Windows.Forms.TextBox
    Friend WithEvents RequestSoapLabel As System.Windows.Forms.Label

End Class
