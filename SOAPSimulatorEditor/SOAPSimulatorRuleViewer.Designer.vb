<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SOAPSimulatorRuleViewer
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
        Me.components = New System.ComponentModel.Container
        Me.PanelDocumentProcessDock = New System.Windows.Forms.Panel
        Me.PanelSoapRequest = New System.Windows.Forms.Panel
        Me.PanelSoapRequestCenter = New System.Windows.Forms.Panel
        Me.PanelRequestSyntax = New System.Windows.Forms.Panel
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
        Me.PanelResponseSyntax = New System.Windows.Forms.Panel
        Me.ResponseSyntax = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.SplitterRequestSyntax = New System.Windows.Forms.Splitter
        Me.ResponseSyntaxHeaders = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.PanelSoapRequestTasks = New System.Windows.Forms.Panel
        Me.ResponseTaskContainer = New FenroRo.XMLPanelTaskContainer
        Me.PanelRequestVariables = New System.Windows.Forms.Panel
        Me.XmlPanelResponseVariable = New FenroRo.XMLPanelRuntimeVariable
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
        Me.PanelSoapRequestCenter.SuspendLayout()
        Me.PanelRequestSyntax.SuspendLayout()
        Me.PanelSC.SuspendLayout()
        Me.PanelSCMenuBar.SuspendLayout()
        Me.ToolStripSC.SuspendLayout()
        Me.PanelInboundRuntimeVariables.SuspendLayout()
        Me.PanelSoapRequestBottom.SuspendLayout()
        Me.tabSoapRequest.SuspendLayout()
        Me.PanelSoapResponse.SuspendLayout()
        Me.PanelResponseSoapCenter.SuspendLayout()
        Me.PanelPopulateWrapper.SuspendLayout()
        Me.PanelPopulateFill.SuspendLayout()
        CType(Me.SchemaFieldIconEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchemaFieldIconDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelResponseSyntax.SuspendLayout()
        Me.PanelSoapRequestTasks.SuspendLayout()
        Me.PanelRequestVariables.SuspendLayout()
        Me.PanelRequestAuth.SuspendLayout()
        Me.PanelTestExecutionControl.SuspendLayout()
        Me.PanelResponseSoapBottom.SuspendLayout()
        Me.PanelResponseHTTPCode.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelDocumentProcessDock
        '
        Me.PanelDocumentProcessDock.BackColor = System.Drawing.Color.White
        Me.PanelDocumentProcessDock.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PanelDocumentProcessDock.Controls.Add(Me.PanelSoapRequest)
        Me.PanelDocumentProcessDock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDocumentProcessDock.Location = New System.Drawing.Point(0, 0)
        Me.PanelDocumentProcessDock.Name = "PanelDocumentProcessDock"
        Me.PanelDocumentProcessDock.Size = New System.Drawing.Size(620, 622)
        Me.PanelDocumentProcessDock.TabIndex = 0
        '
        'PanelSoapRequest
        '
        Me.PanelSoapRequest.Controls.Add(Me.PanelSoapRequestCenter)
        Me.PanelSoapRequest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSoapRequest.Location = New System.Drawing.Point(0, 0)
        Me.PanelSoapRequest.Name = "PanelSoapRequest"
        Me.PanelSoapRequest.Size = New System.Drawing.Size(620, 622)
        Me.PanelSoapRequest.TabIndex = 22
        '
        'PanelSoapRequestCenter
        '
        Me.PanelSoapRequestCenter.Controls.Add(Me.PanelRequestSyntax)
        Me.PanelSoapRequestCenter.Controls.Add(Me.PanelSoapRequestBottom)
        Me.PanelSoapRequestCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSoapRequestCenter.Location = New System.Drawing.Point(0, 0)
        Me.PanelSoapRequestCenter.Name = "PanelSoapRequestCenter"
        Me.PanelSoapRequestCenter.Size = New System.Drawing.Size(620, 622)
        Me.PanelSoapRequestCenter.TabIndex = 0
        '
        'PanelRequestSyntax
        '
        Me.PanelRequestSyntax.AutoScroll = True
        Me.PanelRequestSyntax.Controls.Add(Me.InputSyntax)
        Me.PanelRequestSyntax.Controls.Add(Me.SplitterResponseSyntax)
        Me.PanelRequestSyntax.Controls.Add(Me.InputHeaderSyntax)
        Me.PanelRequestSyntax.Controls.Add(Me.PanelSC)
        Me.PanelRequestSyntax.Controls.Add(Me.PanelSCMenuBar)
        Me.PanelRequestSyntax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRequestSyntax.DockPadding.All = 1
        Me.PanelRequestSyntax.Location = New System.Drawing.Point(0, 0)
        Me.PanelRequestSyntax.Name = "PanelRequestSyntax"
        Me.PanelRequestSyntax.Size = New System.Drawing.Size(620, 151)
        Me.PanelRequestSyntax.TabIndex = 0
        '
        'InputSyntax
        '
        Me.InputSyntax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputSyntax.DockPadding.All = 4
        Me.InputSyntax.Location = New System.Drawing.Point(1, 70)
        Me.InputSyntax.Name = "InputSyntax"
        Me.InputSyntax.Size = New System.Drawing.Size(618, 62)
        Me.InputSyntax.TabIndex = 4
        '
        'SplitterResponseSyntax
        '
        Me.SplitterResponseSyntax.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitterResponseSyntax.Location = New System.Drawing.Point(1, 66)
        Me.SplitterResponseSyntax.Name = "SplitterResponseSyntax"
        Me.SplitterResponseSyntax.Size = New System.Drawing.Size(618, 4)
        Me.SplitterResponseSyntax.TabIndex = 3
        Me.SplitterResponseSyntax.TabStop = False
        '
        'InputHeaderSyntax
        '
        Me.InputHeaderSyntax.ActiveView = ActiproSoftware.SyntaxEditor.ActiveView.BottomRight
        Me.InputHeaderSyntax.AutoListMinimumTokenCharacters = 1
        Me.InputHeaderSyntax.AutoListValueTip = False
        Me.InputHeaderSyntax.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.InputHeaderSyntax.Document.Text = "<Invalid XML>"
        Me.InputHeaderSyntax.DocumentReindentedOnPaste = True
        Me.InputHeaderSyntax.EnableXmlDocCommentCompletion = True
        Me.InputHeaderSyntax.Enabled = False
        Me.InputHeaderSyntax.Location = New System.Drawing.Point(1, 37)
        Me.InputHeaderSyntax.Name = "InputHeaderSyntax"
        Me.InputHeaderSyntax.Size = New System.Drawing.Size(618, 29)
        Me.InputHeaderSyntax.TabIndex = 2
        '
        'PanelSC
        '
        Me.PanelSC.Controls.Add(Me.SuccessCriteria)
        Me.PanelSC.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSC.Location = New System.Drawing.Point(1, 0)
        Me.PanelSC.Name = "PanelSC"
        Me.PanelSC.Size = New System.Drawing.Size(618, 37)
        Me.PanelSC.TabIndex = 1
        Me.PanelSC.Visible = False
        '
        'SuccessCriteria
        '
        Me.SuccessCriteria.AutoScroll = True
        Me.SuccessCriteria.BackColor = System.Drawing.Color.White
        Me.SuccessCriteria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuccessCriteria.Location = New System.Drawing.Point(0, 0)
        Me.SuccessCriteria.Name = "SuccessCriteria"
        Me.SuccessCriteria.Padding = New System.Windows.Forms.Padding(3)
        Me.SuccessCriteria.Size = New System.Drawing.Size(618, 37)
        Me.SuccessCriteria.TabIndex = 0
        '
        'PanelSCMenuBar
        '
        Me.PanelSCMenuBar.Controls.Add(Me.ToolStripSC)
        Me.PanelSCMenuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSCMenuBar.Location = New System.Drawing.Point(1, 1)
        Me.PanelSCMenuBar.Name = "PanelSCMenuBar"
        Me.PanelSCMenuBar.Size = New System.Drawing.Size(618, 0)
        Me.PanelSCMenuBar.TabIndex = 0
        Me.PanelSCMenuBar.Visible = False
        '
        'ToolStripSC
        '
        Me.ToolStripSC.CanOverflow = False
        Me.ToolStripSC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripSC.ImageScalingSize = New System.Drawing.Size(15, 15)
        Me.ToolStripSC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonSC409})
        Me.ToolStripSC.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripSC.Stretch = True
        Me.ToolStripSC.TabIndex = 1
        '
        'ToolStripButtonSC409
        '
        Me.ToolStripButtonSC409.Image = Global.SOAPSimulatorEditor.My.Resources.Resources.ruleblock_16x16
        Me.ToolStripButtonSC409.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonSC409.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonSC409.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSC409.Name = "ToolStripButtonSC409"
        Me.ToolStripButtonSC409.Size = New System.Drawing.Size(173, 28)
        Me.ToolStripButtonSC409.Text = "Add Success Criteria"
        '
        'PanelInboundRuntimeVariables
        '
        Me.PanelInboundRuntimeVariables.Controls.Add(Me.XMLPanelRequestVariable)
        Me.PanelInboundRuntimeVariables.Controls.Add(Me.InboundTaskContainer)
        Me.PanelInboundRuntimeVariables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInboundRuntimeVariables.Location = New System.Drawing.Point(0, 0)
        Me.PanelInboundRuntimeVariables.Name = "PanelInboundRuntimeVariables"
        Me.PanelInboundRuntimeVariables.Size = New System.Drawing.Size(602, 529)
        Me.PanelInboundRuntimeVariables.TabIndex = 1
        '
        'XMLPanelRequestVariable
        '
        Me.XMLPanelRequestVariable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XMLPanelRequestVariable.Location = New System.Drawing.Point(0, 0)
        Me.XMLPanelRequestVariable.Name = "XMLPanelRequestVariable"
        Me.XMLPanelRequestVariable.Offset = 3
        Me.XMLPanelRequestVariable.Size = New System.Drawing.Size(602, 529)
        Me.XMLPanelRequestVariable.TabIndex = 0
        '
        'InboundTaskContainer
        '
        Me.InboundTaskContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InboundTaskContainer.Location = New System.Drawing.Point(0, 0)
        Me.InboundTaskContainer.Name = "InboundTaskContainer"
        Me.InboundTaskContainer.Offset = 3
        Me.InboundTaskContainer.Size = New System.Drawing.Size(602, 529)
        Me.InboundTaskContainer.TabIndex = 1
        '
        'PanelSoapRequestBottom
        '
        Me.PanelSoapRequestBottom.Controls.Add(Me.tabSoapRequest)
        Me.PanelSoapRequestBottom.Controls.Add(Me.SplitterR1)
        Me.PanelSoapRequestBottom.Controls.Add(Me.PanelSoapResponse)
        Me.PanelSoapRequestBottom.Controls.Add(Me.PanelTestExecutionControl)
        Me.PanelSoapRequestBottom.Controls.Add(Me.PanelResponseSoapBottom)
        Me.PanelSoapRequestBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSoapRequestBottom.Location = New System.Drawing.Point(0, 151)
        Me.PanelSoapRequestBottom.Name = "PanelSoapRequestBottom"
        Me.PanelSoapRequestBottom.Size = New System.Drawing.Size(620, 471)
        Me.PanelSoapRequestBottom.TabIndex = 10
        '
        'tabSoapRequest
        '
        Me.tabSoapRequest.BackColor = System.Drawing.Color.Transparent
        Me.tabSoapRequest.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabSoapRequest.Location = New System.Drawing.Point(0, 0)
        Me.tabSoapRequest.Name = "tabSoapRequest"
        Me.tabSoapRequest.Size = New System.Drawing.Size(620, 23)
        Me.tabSoapRequest.TabIndex = 14
        Me.tabSoapRequest.TabStripItemSizingMode = ActiproSoftware.UIStudio.TabStrip.TabStripItemSizingMode.FitToImageAndText
        Me.tabSoapRequest.TabStripStyle = ActiproSoftware.UIStudio.TabStrip.TabStripStyle.Normal
        Me.tabSoapRequest.Text = "FitTabStripPanel1"
        '
        'SplitterR1
        '
        Me.SplitterR1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitterR1.Location = New System.Drawing.Point(0, 23)
        Me.SplitterR1.Name = "SplitterR1"
        Me.SplitterR1.Size = New System.Drawing.Size(620, 6)
        Me.SplitterR1.TabIndex = 11
        Me.SplitterR1.TabStop = False
        '
        'PanelSoapResponse
        '
        Me.PanelSoapResponse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelSoapResponse.Controls.Add(Me.PanelResponseSoapCenter)
        Me.PanelSoapResponse.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSoapResponse.Location = New System.Drawing.Point(0, 29)
        Me.PanelSoapResponse.Name = "PanelSoapResponse"
        Me.PanelSoapResponse.Size = New System.Drawing.Size(620, 236)
        Me.PanelSoapResponse.TabIndex = 0
        '
        'TabStripResponse
        '
        Me.TabStripResponse.ActiveTabStripPage = Me.TabResponse
        Me.TabStripResponse.Style = ActiproSoftware.UIStudio.TabStrip.TabStripStyle.Office2007
        Me.TabStripResponse.TabStripPages.AddRange(New ActiproSoftware.UIStudio.TabStrip.TabStripPage() {Me.TabResponse})
        '
        'TabResponse
        '
        Me.TabResponse.Name = "TabResponse"
        Me.TabResponse.Size = New System.Drawing.Size(602, 529)
        Me.TabResponse.Text = "Response"
        '
        'PanelResponseSoapCenter
        '
        Me.PanelResponseSoapCenter.Controls.Add(Me.PanelPopulateWrapper)
        Me.PanelResponseSoapCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelResponseSoapCenter.Location = New System.Drawing.Point(0, 0)
        Me.PanelResponseSoapCenter.Name = "PanelResponseSoapCenter"
        Me.PanelResponseSoapCenter.Size = New System.Drawing.Size(620, 236)
        Me.PanelResponseSoapCenter.TabIndex = 3
        '
        'PanelPopulateWrapper
        '
        Me.PanelPopulateWrapper.Controls.Add(Me.PanelPopulateFill)
        Me.PanelPopulateWrapper.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPopulateWrapper.Location = New System.Drawing.Point(0, 0)
        Me.PanelPopulateWrapper.Name = "PanelPopulateWrapper"
        Me.PanelPopulateWrapper.Padding = New System.Windows.Forms.Padding(0, 3, 3, 0)
        Me.PanelPopulateWrapper.Size = New System.Drawing.Size(620, 236)
        Me.PanelPopulateWrapper.TabIndex = 1
        '
        'PanelPopulateFill
        '
        Me.PanelPopulateFill.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPopulateFill.Controls.Add(Me.PanelPopulate)
        Me.PanelPopulateFill.Controls.Add(Me.btnView)
        Me.PanelPopulateFill.Controls.Add(Me.PanelPopulateBottom)
        Me.PanelPopulateFill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPopulateFill.Location = New System.Drawing.Point(0, 3)
        Me.PanelPopulateFill.Name = "PanelPopulateFill"
        Me.PanelPopulateFill.Size = New System.Drawing.Size(617, 233)
        Me.PanelPopulateFill.TabIndex = 0
        '
        'PanelPopulate
        '
        Me.PanelPopulate.BackColor = System.Drawing.Color.White
        Me.PanelPopulate.DockPadding.All = 2
        Me.PanelPopulate.Location = New System.Drawing.Point(2, 141)
        Me.PanelPopulate.Name = "PanelPopulate"
        Me.PanelPopulate.Offset = 3
        Me.PanelPopulate.Size = New System.Drawing.Size(65, 40)
        Me.PanelPopulate.TabIndex = 28
        '
        'btnView
        '
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnView.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnView.Location = New System.Drawing.Point(0, 112)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(615, 24)
        Me.btnView.TabIndex = 20
        Me.btnView.Text = "    Refresh Response and Header from Cache"
        Me.btnView.UseVisualStyleBackColor = True
        '
        'PanelPopulateBottom
        '
        Me.PanelPopulateBottom.BackColor = System.Drawing.Color.White
        Me.PanelPopulateBottom.Controls.Add(Me.lbSchemaFields)
        Me.PanelPopulateBottom.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPopulateBottom.Location = New System.Drawing.Point(0, 0)
        Me.PanelPopulateBottom.Name = "PanelPopulateBottom"
        Me.PanelPopulateBottom.Size = New System.Drawing.Size(615, 112)
        Me.PanelPopulateBottom.TabIndex = 0
        '
        'lbSchemaFields
        '
        Me.lbSchemaFields.Location = New System.Drawing.Point(0, 0)
        Me.lbSchemaFields.Name = "lbSchemaFields"
        Me.lbSchemaFields.Size = New System.Drawing.Size(473, 18)
        Me.lbSchemaFields.TabIndex = 1
        Me.lbSchemaFields.Text = "Response Schema Fields"
        Me.lbSchemaFields.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SchemaFieldIconEnabled
        '
        Me.SchemaFieldIconEnabled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SchemaFieldIconEnabled.Image = Global.SOAPSimulatorEditor.My.Resources.Resources.ruleblock_16x16
        Me.SchemaFieldIconEnabled.Location = New System.Drawing.Point(0, 0)
        Me.SchemaFieldIconEnabled.Name = "SchemaFieldIconEnabled"
        Me.SchemaFieldIconEnabled.Size = New System.Drawing.Size(18, 18)
        Me.SchemaFieldIconEnabled.TabIndex = 1
        Me.SchemaFieldIconEnabled.TabStop = False
        '
        'SchemaFieldIconDisabled
        '
        Me.SchemaFieldIconDisabled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SchemaFieldIconDisabled.Location = New System.Drawing.Point(0, 0)
        Me.SchemaFieldIconDisabled.Name = "SchemaFieldIconDisabled"
        Me.SchemaFieldIconDisabled.Size = New System.Drawing.Size(18, 18)
        Me.SchemaFieldIconDisabled.TabIndex = 2
        Me.SchemaFieldIconDisabled.TabStop = False
        '
        'RequestFieldDisabled
        '
        Me.RequestFieldDisabled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RequestFieldDisabled.Location = New System.Drawing.Point(9, 3)
        Me.RequestFieldDisabled.Name = "RequestFieldDisabled"
        Me.RequestFieldDisabled.Size = New System.Drawing.Size(9, 12)
        Me.RequestFieldDisabled.TabIndex = 3
        '
        'RestContainer
        '
        Me.RestContainer.Dock = System.Windows.Forms.DockStyle.Top
        Me.RestContainer.Location = New System.Drawing.Point(0, 0)
        Me.RestContainer.Name = "RestContainer"
        Me.RestContainer.Offset = 3
        Me.RestContainer.Size = New System.Drawing.Size(171, 301)
        Me.RestContainer.TabIndex = 1
        '
        'XMLBatchContainer
        '
        Me.XMLBatchContainer.BackColor = System.Drawing.Color.White
        Me.XMLBatchContainer.ForeColor = System.Drawing.Color.Black
        Me.XMLBatchContainer.Location = New System.Drawing.Point(363, 3)
        Me.XMLBatchContainer.Name = "XMLBatchContainer"
        Me.XMLBatchContainer.Offset = 3
        Me.XMLBatchContainer.SelectedNode = Nothing
        Me.XMLBatchContainer.Size = New System.Drawing.Size(120, 155)
        Me.XMLBatchContainer.TabIndex = 26
        Me.XMLBatchContainer.Visible = False
        '
        'PanelResponseSyntax
        '
        Me.PanelResponseSyntax.Controls.Add(Me.ResponseSyntax)
        Me.PanelResponseSyntax.Controls.Add(Me.SplitterRequestSyntax)
        Me.PanelResponseSyntax.Controls.Add(Me.ResponseSyntaxHeaders)
        Me.PanelResponseSyntax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelResponseSyntax.Location = New System.Drawing.Point(0, 0)
        Me.PanelResponseSyntax.Name = "PanelResponseSyntax"
        Me.PanelResponseSyntax.Size = New System.Drawing.Size(620, 131)
        Me.PanelResponseSyntax.TabIndex = 3
        '
        'ResponseSyntax
        '
        Me.ResponseSyntax.ActiveView = ActiproSoftware.SyntaxEditor.ActiveView.BottomRight
        Me.ResponseSyntax.AutoListMinimumTokenCharacters = 1
        Me.ResponseSyntax.AutoListValueTip = False
        Me.ResponseSyntax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResponseSyntax.Document.Text = "<Invalid XML>"
        Me.ResponseSyntax.DocumentReindentedOnPaste = True
        Me.ResponseSyntax.EnableXmlDocCommentCompletion = True
        Me.ResponseSyntax.Enabled = False
        Me.ResponseSyntax.Location = New System.Drawing.Point(0, 37)
        Me.ResponseSyntax.Name = "ResponseSyntax"
        Me.ResponseSyntax.Size = New System.Drawing.Size(620, 94)
        Me.ResponseSyntax.TabIndex = 2
        '
        'SplitterRequestSyntax
        '
        Me.SplitterRequestSyntax.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterRequestSyntax.Location = New System.Drawing.Point(0, 33)
        Me.SplitterRequestSyntax.Name = "SplitterRequestSyntax"
        Me.SplitterRequestSyntax.Size = New System.Drawing.Size(620, 4)
        Me.SplitterRequestSyntax.TabIndex = 7
        Me.SplitterRequestSyntax.TabStop = False
        '
        'ResponseSyntaxHeaders
        '
        Me.ResponseSyntaxHeaders.ActiveView = ActiproSoftware.SyntaxEditor.ActiveView.BottomRight
        Me.ResponseSyntaxHeaders.AutoListMinimumTokenCharacters = 1
        Me.ResponseSyntaxHeaders.AutoListValueTip = False
        Me.ResponseSyntaxHeaders.Dock = System.Windows.Forms.DockStyle.Top
        Me.ResponseSyntaxHeaders.Document.Text = "<Invalid XML>"
        Me.ResponseSyntaxHeaders.DocumentReindentedOnPaste = True
        Me.ResponseSyntaxHeaders.EnableXmlDocCommentCompletion = True
        Me.ResponseSyntaxHeaders.Enabled = False
        Me.ResponseSyntaxHeaders.Location = New System.Drawing.Point(0, 0)
        Me.ResponseSyntaxHeaders.Name = "ResponseSyntaxHeaders"
        Me.ResponseSyntaxHeaders.Size = New System.Drawing.Size(620, 33)
        Me.ResponseSyntaxHeaders.TabIndex = 8
        '
        'PanelSoapRequestTasks
        '
        Me.PanelSoapRequestTasks.Controls.Add(Me.ResponseTaskContainer)
        Me.PanelSoapRequestTasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSoapRequestTasks.Location = New System.Drawing.Point(0, 0)
        Me.PanelSoapRequestTasks.Name = "PanelSoapRequestTasks"
        Me.PanelSoapRequestTasks.Size = New System.Drawing.Size(602, 529)
        Me.PanelSoapRequestTasks.TabIndex = 1
        '
        'ResponseTaskContainer
        '
        Me.ResponseTaskContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResponseTaskContainer.Location = New System.Drawing.Point(0, 0)
        Me.ResponseTaskContainer.Name = "ResponseTaskContainer"
        Me.ResponseTaskContainer.Offset = 3
        Me.ResponseTaskContainer.Size = New System.Drawing.Size(602, 529)
        Me.ResponseTaskContainer.TabIndex = 0
        '
        'PanelRequestVariables
        '
        Me.PanelRequestVariables.BackColor = System.Drawing.Color.White
        Me.PanelRequestVariables.Controls.Add(Me.XmlPanelResponseVariable)
        Me.PanelRequestVariables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRequestVariables.Location = New System.Drawing.Point(0, 0)
        Me.PanelRequestVariables.Name = "PanelRequestVariables"
        Me.PanelRequestVariables.Size = New System.Drawing.Size(602, 529)
        Me.PanelRequestVariables.TabIndex = 1
        '
        'XmlPanelResponseVariable
        '
        Me.XmlPanelResponseVariable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XmlPanelResponseVariable.Location = New System.Drawing.Point(0, 0)
        Me.XmlPanelResponseVariable.Name = "XmlPanelResponseVariable"
        Me.XmlPanelResponseVariable.Offset = 3
        Me.XmlPanelResponseVariable.Size = New System.Drawing.Size(602, 529)
        Me.XmlPanelResponseVariable.TabIndex = 2
        '
        'PanelSoapAttachments
        '
        Me.PanelSoapAttachments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSoapAttachments.Location = New System.Drawing.Point(0, 0)
        Me.PanelSoapAttachments.Name = "PanelSoapAttachments"
        Me.PanelSoapAttachments.Size = New System.Drawing.Size(602, 529)
        Me.PanelSoapAttachments.TabIndex = 27
        '
        'PanelRequestAuth
        '
        Me.PanelRequestAuth.BackColor = System.Drawing.Color.White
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
        Me.PanelRequestAuth.Size = New System.Drawing.Size(602, 529)
        Me.PanelRequestAuth.TabIndex = 1
        '
        'cbDefaultCredentials
        '
        Me.cbDefaultCredentials.Location = New System.Drawing.Point(4, 159)
        Me.cbDefaultCredentials.Name = "cbDefaultCredentials"
        Me.cbDefaultCredentials.Size = New System.Drawing.Size(151, 19)
        Me.cbDefaultCredentials.TabIndex = 82
        Me.cbDefaultCredentials.Text = "Use Default Credentials"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(2, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 18)
        Me.Label9.TabIndex = 81
        Me.Label9.Text = "Client Cert:"
        '
        'btnClearCert
        '
        Me.btnClearCert.Location = New System.Drawing.Point(327, 135)
        Me.btnClearCert.Name = "btnClearCert"
        Me.btnClearCert.Size = New System.Drawing.Size(49, 20)
        Me.btnClearCert.TabIndex = 80
        Me.btnClearCert.Text = "Clear"
        '
        'btnSelectCert
        '
        Me.btnSelectCert.Location = New System.Drawing.Point(276, 135)
        Me.btnSelectCert.Name = "btnSelectCert"
        Me.btnSelectCert.Size = New System.Drawing.Size(49, 20)
        Me.btnSelectCert.TabIndex = 79
        Me.btnSelectCert.Text = "Select"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(2, 87)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 18)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "Domain:"
        '
        'ba_domain
        '
        Me.ba_domain.Location = New System.Drawing.Point(64, 83)
        Me.ba_domain.Name = "ba_domain"
        Me.ba_domain.Size = New System.Drawing.Size(312, 20)
        Me.ba_domain.TabIndex = 76
        '
        'SSLCert
        '
        Me.SSLCert.Location = New System.Drawing.Point(64, 135)
        Me.SSLCert.Name = "SSLCert"
        Me.SSLCert.ReadOnly = True
        Me.SSLCert.Size = New System.Drawing.Size(210, 20)
        Me.SSLCert.TabIndex = 78
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(2, 63)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 18)
        Me.Label18.TabIndex = 75
        Me.Label18.Text = "Password:"
        '
        'ba_user
        '
        Me.ba_user.Location = New System.Drawing.Point(64, 35)
        Me.ba_user.Name = "ba_user"
        Me.ba_user.Size = New System.Drawing.Size(312, 20)
        Me.ba_user.TabIndex = 72
        '
        'UseCert
        '
        Me.UseCert.Location = New System.Drawing.Point(4, 111)
        Me.UseCert.Name = "UseCert"
        Me.UseCert.Size = New System.Drawing.Size(144, 19)
        Me.UseCert.TabIndex = 74
        Me.UseCert.Text = "Use Client Certificate"
        '
        'ba_pass
        '
        Me.ba_pass.Location = New System.Drawing.Point(64, 59)
        Me.ba_pass.Name = "ba_pass"
        Me.ba_pass.Size = New System.Drawing.Size(312, 20)
        Me.ba_pass.TabIndex = 73
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(2, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 18)
        Me.Label11.TabIndex = 71
        Me.Label11.Text = "Username:"
        '
        'UseBasic
        '
        Me.UseBasic.Location = New System.Drawing.Point(4, 15)
        Me.UseBasic.Name = "UseBasic"
        Me.UseBasic.Size = New System.Drawing.Size(181, 19)
        Me.UseBasic.TabIndex = 70
        Me.UseBasic.Text = "Use Basic Authentication"
        '
        'PanelTestExecutionControl
        '
        Me.PanelTestExecutionControl.BackColor = System.Drawing.Color.White
        Me.PanelTestExecutionControl.Controls.Add(Me.PanelSoapAttachments)
        Me.PanelTestExecutionControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTestExecutionControl.Location = New System.Drawing.Point(0, 0)
        Me.PanelTestExecutionControl.Name = "PanelTestExecutionControl"
        Me.PanelTestExecutionControl.Size = New System.Drawing.Size(602, 529)
        Me.PanelTestExecutionControl.TabIndex = 1
        '
        'PanelResponseSoapBottom
        '
        Me.PanelResponseSoapBottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelResponseSoapBottom.Controls.Add(Me.TabSoapResponse)
        Me.PanelResponseSoapBottom.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelResponseSoapBottom.Location = New System.Drawing.Point(0, 0)
        Me.PanelResponseSoapBottom.Name = "PanelResponseSoapBottom"
        Me.PanelResponseSoapBottom.Size = New System.Drawing.Size(620, 23)
        Me.PanelResponseSoapBottom.TabIndex = 3
        '
        'TabSoapResponse
        '
        Me.TabSoapResponse.BackColor = System.Drawing.Color.Transparent
        Me.TabSoapResponse.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabSoapResponse.Location = New System.Drawing.Point(0, 0)
        Me.TabSoapResponse.Name = "TabSoapResponse"
        Me.TabSoapResponse.Size = New System.Drawing.Size(620, 23)
        Me.TabSoapResponse.TabIndex = 15
        Me.TabSoapResponse.TabStripItemSizingMode = ActiproSoftware.UIStudio.TabStrip.TabStripItemSizingMode.FitToImageAndText
        Me.TabSoapResponse.TabStripStyle = ActiproSoftware.UIStudio.TabStrip.TabStripStyle.Normal
        Me.TabSoapResponse.Text = "FitTabStripPanel1"
        '
        'PanelResponseHTTPCode
        '
        Me.PanelResponseHTTPCode.Controls.Add(Me.txResponseCode)
        Me.PanelResponseHTTPCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelResponseHTTPCode.Location = New System.Drawing.Point(448, 0)
        Me.PanelResponseHTTPCode.Name = "PanelResponseHTTPCode"
        Me.PanelResponseHTTPCode.Size = New System.Drawing.Size(64, 23)
        Me.PanelResponseHTTPCode.TabIndex = 0
        '
        'txResponseCode
        '
        Me.txResponseCode.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.txResponseCode.Dock = System.Windows.Forms.DockStyle.Top
        Me.txResponseCode.Location = New System.Drawing.Point(0, 0)
        Me.txResponseCode.Name = "txResponseCode"
        Me.txResponseCode.Size = New System.Drawing.Size(64, 21)
        Me.txResponseCode.TabIndex = 0
        Me.txResponseCode.Text = "200"
        '
        'RequestSoapLabel
        '
        Me.RequestSoapLabel.BackColor = System.Drawing.Color.SteelBlue
        Me.RequestSoapLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RequestSoapLabel.ForeColor = System.Drawing.Color.White
        Me.RequestSoapLabel.Location = New System.Drawing.Point(0, 0)
        Me.RequestSoapLabel.Name = "RequestSoapLabel"
        Me.RequestSoapLabel.Size = New System.Drawing.Size(512, 23)
        Me.RequestSoapLabel.TabIndex = 13
        Me.RequestSoapLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SOAPSimulatorRuleViewer
        '
        Me.Controls.Add(Me.PanelDocumentProcessDock)
        Me.Name = "SOAPSimulatorRuleViewer"
        Me.Size = New System.Drawing.Size(620, 622)
        Me.PanelDocumentProcessDock.ResumeLayout(False)
        Me.PanelSoapRequest.ResumeLayout(False)
        Me.PanelSoapRequestCenter.ResumeLayout(False)
        Me.PanelRequestSyntax.ResumeLayout(False)
        Me.PanelSC.ResumeLayout(False)
        Me.PanelSCMenuBar.ResumeLayout(False)
        Me.ToolStripSC.ResumeLayout(False)
        Me.ToolStripSC.PerformLayout()
        Me.PanelInboundRuntimeVariables.ResumeLayout(False)
        Me.PanelSoapRequestBottom.ResumeLayout(False)
        Me.tabSoapRequest.ResumeLayout(False)
        Me.PanelSoapResponse.ResumeLayout(False)
        Me.PanelResponseSoapCenter.ResumeLayout(False)
        Me.PanelPopulateWrapper.ResumeLayout(False)
        Me.PanelPopulateFill.ResumeLayout(False)
        CType(Me.SchemaFieldIconEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchemaFieldIconDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelResponseSyntax.ResumeLayout(False)
        Me.PanelSoapRequestTasks.ResumeLayout(False)
        Me.PanelRequestVariables.ResumeLayout(False)
        Me.PanelRequestAuth.ResumeLayout(False)
        Me.PanelTestExecutionControl.ResumeLayout(False)
        Me.PanelResponseSoapBottom.ResumeLayout(False)
        Me.PanelResponseHTTPCode.ResumeLayout(False)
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
