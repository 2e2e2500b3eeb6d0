Option Strict Off
Option Explicit On

Partial Public Class frmMain

    ''' <summary>The rules of the selected test case, shown and edited by the project class's rule viewer.</summary>
    Friend WithEvents RuleViewer As SOAPSimulatorProjectClass.SOAPSimulatorRuleViewer

    ''' <summary>The network listeners of the selected WSDL or custom group, on the Network Listener panel.</summary>
    Friend WithEvents ServerListenerContainer As SOAPSimulatorServerLib.ServerListenerSettingsContainer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        InitializeProjectMenus()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolStripSimulator = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonRequest407 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonRequest409 = New System.Windows.Forms.ToolStripButton
        Me.TimerMenus = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripRequest = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonResponse409 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparatorCommit = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSC = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonSC409 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripWSDL = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonWSDL30 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonWSDL10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonWSDL50 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonWSDL500 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip
        Me.TSBSimulationProject = New System.Windows.Forms.ToolStripButton
        Me.TSBReportView = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileBatchProcessingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveProjectAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RecentProjectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemNewCustomSimulationGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.RecentWSDLsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PKIManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckForProductUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegistrationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnterLicenseKeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeactivationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FeedbackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripReport = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonReport3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonReport1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonReport2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonReport5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonReport4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonReport6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLogViewRequest = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonLogViewRequest410 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonLogViewRequest400 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonLogViewRequest402 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonLogViewRequest407 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonLogViewRequest403 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLogViewResponse = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonLogViewResponse410 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonLogViewResponse400 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonLogViewResponse402 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonLogViewResponse407 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonLogViewResponse403 = New System.Windows.Forms.ToolStripButton
        Me.ImageListMainMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem_Exit = New System.Windows.Forms.MenuItem
        Me.openFileDialog_Attachment = New System.Windows.Forms.OpenFileDialog
        Me.odlgFileNames = New System.Windows.Forms.OpenFileDialog
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.LogoPicture = New System.Windows.Forms.PictureBox
        Me.MenuItem_ClearFields = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem_SaveProject = New System.Windows.Forms.MenuItem
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.MenuItem_LoadProject = New System.Windows.Forms.MenuItem
        Me.ProjectImages = New System.Windows.Forms.ImageList(Me.components)
        Me.Project = New System.Windows.Forms.TreeView
        Me.Label11 = New System.Windows.Forms.Label
        Me.UseCert = New System.Windows.Forms.CheckBox
        Me.ba_pass = New System.Windows.Forms.TextBox
        Me.ba_user = New System.Windows.Forms.TextBox
        Me.PanelLeft = New System.Windows.Forms.Panel
        Me.PanelRight = New System.Windows.Forms.Panel
        Me.SplitterLR = New System.Windows.Forms.Splitter
        Me.SplitterR2 = New System.Windows.Forms.Splitter
        Me.PanelRequest = New System.Windows.Forms.Panel
        Me.PanelSimulator = New System.Windows.Forms.Panel
        Me.btnLoad = New System.Windows.Forms.Button
        Me.txResponseCode = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TabSoapResponse = New ActiproSoftware.TabStripPanel.FitTabStripPanel
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ImageListMenus = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelZWSDL = New System.Windows.Forms.Panel
        Me.PanelZProxy = New System.Windows.Forms.Panel
        Me.PanelZDefinitions = New System.Windows.Forms.Panel
        Me.PanelZReporting = New System.Windows.Forms.Panel
        Me.PanelLocation = New System.Windows.Forms.Panel
        Me.PanelSoapRequestTop = New System.Windows.Forms.Panel
        Me.PanelSoapRequestCenter = New System.Windows.Forms.Panel
        Me.PanelRequestSoapLeft = New System.Windows.Forms.Panel
        Me.PanelResponseSoapBottom = New System.Windows.Forms.Panel
        Me.PanelResponseSoapCenter = New System.Windows.Forms.Panel
        Me.PanelResponseHTTPCode = New System.Windows.Forms.Panel
        Me.RequestSoapLabel = New System.Windows.Forms.Label
        Me.Stats = New System.Windows.Forms.ListView
        Me.IndexHeader = New System.Windows.Forms.ColumnHeader
        Me.RequestHeader = New System.Windows.Forms.ColumnHeader
        Me.ResponseHeader = New System.Windows.Forms.ColumnHeader
        Me.ProxyRequest = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ProxyResponse = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.ProxyIP = New System.Windows.Forms.TextBox
        Me.ProxyPort = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.LabelProxy = New System.Windows.Forms.Label
        Me.PanelViewDocument = New System.Windows.Forms.Panel
        Me.PanelLeftHeader = New System.Windows.Forms.Panel
        Me.ButtonTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.AAFImages = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelBorderTop = New System.Windows.Forms.Panel
        Me.PanelBorderLeft = New System.Windows.Forms.Panel
        Me.PanelBorderRight = New System.Windows.Forms.Panel
        Me.PanelRightLeft = New System.Windows.Forms.Panel
        Me.MenuWSSecurity = New System.Windows.Forms.ContextMenu
        Me.Label18 = New System.Windows.Forms.Label
        Me.PanelReportLeftBottom = New System.Windows.Forms.Panel
        Me.PanelReportRightBottom = New System.Windows.Forms.Panel
        Me.PanelReportRight = New System.Windows.Forms.Panel
        Me.ListViewTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolbarImages = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitterPanelReport = New System.Windows.Forms.Splitter
        Me.PanelReportLeft = New System.Windows.Forms.Panel
        Me.PanelReportLeftTop = New System.Windows.Forms.Panel
        Me.MenuItem_LoadWSDL = New System.Windows.Forms.MenuItem
        Me.ContextMenuLog = New System.Windows.Forms.ContextMenu
        Me.PanelBorderTopLeft = New System.Windows.Forms.Panel
        Me.MainMenu2 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuRequest = New System.Windows.Forms.ContextMenu
        Me.MenuResponse = New System.Windows.Forms.ContextMenu
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem_PKI = New System.Windows.Forms.MenuItem
        Me.SSLCert = New System.Windows.Forms.TextBox
        Me.UseBasic = New System.Windows.Forms.CheckBox
        Me.btnOptions = New System.Windows.Forms.Button
        Me.MenuItem_About = New System.Windows.Forms.MenuItem
        Me.MenuItem_Registration = New System.Windows.Forms.MenuItem
        Me.MenuLog = New System.Windows.Forms.ContextMenu
        Me.PanelPopulateWrapper = New System.Windows.Forms.Panel
        Me.RequestFieldDisabled = New System.Windows.Forms.CheckBox
        Me.MenuItem_Feedback = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.tabSoapRequest = New ActiproSoftware.TabStripPanel.FitTabStripPanel
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.PanelMainTop = New System.Windows.Forms.Panel
        Me.PanelZAVD = New System.Windows.Forms.Panel
        Me.MenuAVD = New System.Windows.Forms.ContextMenu
        Me.Label14 = New System.Windows.Forms.Label
        Me.ba_domain = New System.Windows.Forms.TextBox
        Me.PanelLogView = New System.Windows.Forms.Panel
        Me.SplitterLogViewDetail = New System.Windows.Forms.Splitter
        Me.PanelLogViewRequestSyntax = New System.Windows.Forms.Panel
        Me.PanelLogViewRequestLeft = New System.Windows.Forms.Panel
        Me.PanelLogViewRequestHeaders = New System.Windows.Forms.Panel
        Me.PanelLogViewRequestTitle = New System.Windows.Forms.Panel
        Me.PanelLogViewResponseSyntax = New System.Windows.Forms.Panel
        Me.PanelLogViewResponseLeft = New System.Windows.Forms.Panel
        Me.PanelLogViewResponseHeaders = New System.Windows.Forms.Panel
        Me.PanelLogViewResponseTitle = New System.Windows.Forms.Panel
        Me.PanelLogViewSoap = New System.Windows.Forms.Panel
        Me.PanelLogViewRequest = New System.Windows.Forms.Panel
        Me.PanelLogViewResponse = New System.Windows.Forms.Panel
        Me.SplitterLogViewStats = New System.Windows.Forms.Splitter
        Me.LogViewRequestHeader = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.LogViewResponseHeader = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.PanelReportTop = New System.Windows.Forms.Panel
        Me.ProjectTestImages = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelPopulateBottom = New System.Windows.Forms.Panel
        Me.WSDLDoc = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PanelLogViewFilter = New System.Windows.Forms.Panel
        Me.cbLogFilter = New System.Windows.Forms.ComboBox
        Me.btnApplyFilter = New System.Windows.Forms.Button
        Me.LogMenu = New System.Windows.Forms.ContextMenu
        Me.HelpProviderSonar = New System.Windows.Forms.HelpProvider
        Me.GridLogViewPerf = New FlexCell.Grid
        Me.GridLogViewQA = New FlexCell.Grid
        Me.GridLogViewWSI = New FlexCell.Grid
        Me.lbTotalRecords = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.PanelLogViewGrid = New System.Windows.Forms.Panel
        Me.SecurityTreeImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ComplianceTreeImages = New System.Windows.Forms.ImageList(Me.components)
        Me.GridLogViewAVD = New FlexCell.Grid
        Me.MenuLogViewRequest = New System.Windows.Forms.ContextMenu
        Me.MenuLogViewResponse = New System.Windows.Forms.ContextMenu
        Me.PanelReportFiles = New System.Windows.Forms.Panel
        Me.PanelSC = New System.Windows.Forms.Panel
        Me.ContextMenuSC = New System.Windows.Forms.ContextMenu
        Me.StatusBarMain = New System.Windows.Forms.StatusBar
        Me.FitTabStripPanel1 = New ActiproSoftware.TabStripPanel.FitTabStripPanel
        Me.PanelGeneralWSDL = New System.Windows.Forms.Panel
        Me.LabelGeneralWSDL = New System.Windows.Forms.Label
        Me.GridGeneralWSDL = New FlexCell.Grid
        Me.ProjectMainNavigatePanel = New SOAPSimulatorProjectClass.SimulatorMainNavigationOptions
        Me.lbActiveAVDFile = New System.Windows.Forms.Label
        Me.PanelActiveADVFile = New System.Windows.Forms.Panel
        Me.PanelReportingActiveFile = New System.Windows.Forms.Panel
        Me.lbActiveLogFile = New System.Windows.Forms.Label
        Me.PanelProjectMenu = New System.Windows.Forms.Panel
        Me.SplitterRequestLogViewHeader = New System.Windows.Forms.Splitter
        Me.SplitterLogViewResponseHeader = New System.Windows.Forms.Splitter
        Me.lbShowReportFiles = New System.Windows.Forms.Label
        Me.PanelWSDLComment = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.InputHeaderSyntax = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.PanelRequestAuth = New System.Windows.Forms.Panel
        Me.tabRequestMenu = New System.Windows.Forms.ContextMenu
        Me.tabStripParameters = New ActiproSoftware.UIStudio.TabStrip.TabStrip
        Me.TabStripPageParameters = New ActiproSoftware.UIStudio.TabStrip.TabStripPage
        Me.TabStripPageTestCaseManagement = New ActiproSoftware.UIStudio.TabStrip.TabStripPage
        Me.TabStripLogViewRequest = New ActiproSoftware.UIStudio.TabStrip.TabStrip
        Me.TabLogViewResponse = New ActiproSoftware.UIStudio.TabStrip.TabStripPage
        Me.TabLogViewRequest = New ActiproSoftware.UIStudio.TabStrip.TabStripPage
        Me.tabStripLogViewResponse = New ActiproSoftware.UIStudio.TabStrip.TabStrip
        Me.MenuTabStripLogView = New System.Windows.Forms.ContextMenu
        Me.lbShowWSDLProject = New System.Windows.Forms.Label
        Me.ImageListResponseVariables = New System.Windows.Forms.ImageList(Me.components)
        Me.XMLPanelImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuRunStats = New System.Windows.Forms.ContextMenu
        Me.StatusBarPanelReady = New System.Windows.Forms.StatusBarPanel
        Me.GridLogViewPerfDebug = New FlexCell.Grid
        Me.ResponseSyntaxHeaders = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.ResponseSyntax = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.PanelResponseSyntax = New System.Windows.Forms.Panel
        Me.SplitterRequestSyntax = New System.Windows.Forms.Splitter
        Me.PanelRequestSyntax = New System.Windows.Forms.Panel
        Me.SplitterResponseSyntax = New System.Windows.Forms.Splitter
        Me.PanelSoapRequestTasks = New System.Windows.Forms.Panel
        Me.XMLBatchContainer = New FenroRo.XMLPanelBatchContainer
        Me.btnSelectCert = New System.Windows.Forms.Button
        Me.btnClearCert = New System.Windows.Forms.Button
        Me.PanelInboundRuntimeVariables = New System.Windows.Forms.Panel
        Me.ContextMenuRequestSyntax = New System.Windows.Forms.ContextMenu
        Me.ContextMenuResponseSyntax = New System.Windows.Forms.ContextMenu
        Me.ContextMenuSelectVariable = New System.Windows.Forms.ContextMenu
        Me.SchemaFieldIconEnabled = New System.Windows.Forms.PictureBox
        Me.SchemaFieldIconDisabled = New System.Windows.Forms.PictureBox
        Me.lbSchemaFields = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.MenuGridExport = New System.Windows.Forms.ContextMenu
        Me.MenuGridExportExcel = New System.Windows.Forms.MenuItem
        Me.MenuGridExportHTML = New System.Windows.Forms.MenuItem
        Me.MenuGridExportCSV = New System.Windows.Forms.MenuItem
        Me.PanelGeneralWSDLItems = New System.Windows.Forms.Panel
        Me.ContextMenuResponseAttachment = New System.Windows.Forms.ContextMenu
        Me.MenuItemCopyMD5Sum = New System.Windows.Forms.MenuItem
        Me.MenuItemExtractAttachment = New System.Windows.Forms.MenuItem
        Me.PanelReportTopLabel = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GenerateReportControl1 = New SOAPSimulatorReporting.GenerateReportControl
        Me.PanelSCMenuBar = New System.Windows.Forms.Panel
        Me.cbLogDirectory = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnSetLogFolder = New System.Windows.Forms.Button
        Me.CleanupTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PanelGridLogQA = New System.Windows.Forms.Panel
        Me.GridLogViewQASuccessCriteria = New FlexCell.Grid
        Me.FitTabStripPanelLogViewQA = New ActiproSoftware.TabStripPanel.FitTabStripPanel
        Me.PanelWSDLLocation = New System.Windows.Forms.Panel
        Me.PanelRequestVariables = New System.Windows.Forms.Panel
        Me.PanelTestExecutionControl = New System.Windows.Forms.Panel
        Me.XSDSchemaAnalysis = New RenbeTor.XSDSchemaAnalysisPanel
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparatorWSDL500 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TabControlProjectAndListeners = New System.Windows.Forms.TabControl
        Me.TabPageWSDL = New System.Windows.Forms.TabPage
        Me.PanelWSDL = New System.Windows.Forms.Panel
        Me.PanelProjectFind = New System.Windows.Forms.Panel
        Me.btnFindNode = New System.Windows.Forms.Button
        Me.txFindNode = New System.Windows.Forms.TextBox
        Me.cbDefaultCredentials = New System.Windows.Forms.CheckBox
        Me.RestContainer = New FenroRo.XMLPanelRestQuery
        Me.ToolStripSeparatorCustomProcessing = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemNewRestTest = New System.Windows.Forms.ToolStripMenuItem
        Me.LeaseLicenseKeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.LicenseCheckTimer = New System.Windows.Forms.Timer(Me.components)
        Me.UDDIBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButtonRequestPopulate = New System.Windows.Forms.ToolStripSplitButton
        Me.AutopopulateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MapToDataSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AllEntriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DateAndTimeDataTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnumeratedDataTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OtherDataTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.CSVFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemNewSOAPTest = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemNewXMLTest = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemNewWSDLGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonAddTests = New System.Windows.Forms.ToolStripSplitButton
        Me.ToolStripMenuItemAddXMLTest = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemAddBatchFileTest = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemAddRESTTest = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuUserGuide = New System.Windows.Forms.ToolStripMenuItem
        Me.InputSyntax = New FenroRo.XMLControlView
        Me.ContextMenuView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RawXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TreeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TreeSimpleMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogViewRequestSyntax = New FenroRo.XMLControlView
        Me.LogViewResponseSyntax = New FenroRo.XMLControlView
        Me.ToolStripSeparatorFormatting = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonPopupInputXpath = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparatorInput = New System.Windows.Forms.ToolStripSeparator
        Me.txWSDLComment = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.TSBEditResponsePopup = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparatorResponsePopup = New System.Windows.Forms.ToolStripSeparator
        Me.TSBResponseSchemaValidation = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ImageListListenerTree = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListRequestResponse = New System.Windows.Forms.ImageList(Me.components)
        Me.TSDefineInputDocument = New System.Windows.Forms.ToolStripDropDownButton
        Me.TSMInputSchemaGenerator = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMInputLoadSample = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMInputEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMEditHeaders = New System.Windows.Forms.ToolStripMenuItem
        Me.TSBGovernanceCriteria = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.SplitterWSDLAnalysis = New System.Windows.Forms.Splitter
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.WSDLAnalysisTree = New System.Windows.Forms.TreeView
        Me.tabProject = New ActiproSoftware.TabStripPanel.FitTabStripPanel
        Me.PanelSoapRequestBottom = New System.Windows.Forms.Panel
        Me.tabGeneralWSDLPanels = New ActiproSoftware.TabStripPanel.FitTabStripPanel
        Me.PanelNetworkListenerLink = New System.Windows.Forms.Panel
        Me.lbLinkNetworkListener = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabStripRequest = New ActiproSoftware.UIStudio.TabStrip.TabStrip
        Me.PanelSoapRequest = New System.Windows.Forms.Panel
        Me.RequestSyntax = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.RequestSyntaxHeaders = New ActiproSoftware.SyntaxEditor.SyntaxEditor
        Me.PanelRequestSoapBottom = New System.Windows.Forms.Panel
        Me.PanelResponseSoapLeft = New System.Windows.Forms.Panel
        Me.TabRequest = New ActiproSoftware.UIStudio.TabStrip.TabStripPage
        Me.TabStripResponse = New ActiproSoftware.UIStudio.TabStrip.TabStrip
        Me.PanelSoapResponse = New System.Windows.Forms.Panel
        Me.TabResponse = New ActiproSoftware.UIStudio.TabStrip.TabStripPage
        Me.PanelDocumentProcessDock = New System.Windows.Forms.Panel
        Me.SplitterR1 = New System.Windows.Forms.Splitter
        Me.Splitter3 = New System.Windows.Forms.Splitter
        Me.OperationPanel = New RenbeTor.WSDLOperationPanel
        Me.XMLGroupPanel = New RenbeTor.CustomGroupPanel
        Me.ServicePanel = New RenbeTor.WSDLServicePanel
        Me.XMLEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIResponseFileMenu = New System.Windows.Forms.ToolStripSplitButton
        Me.TSMISaveResponseToFile = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMILoadResponseFromFile = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMISaveResponseToClipboard = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIResponseFormatMenu = New System.Windows.Forms.ToolStripSplitButton
        Me.TSMIWrapText = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIFormatXML = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIUnformatXML = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIShowLineNumbers = New System.Windows.Forms.ToolStripMenuItem
        Me.FileListPanel = New FenroRo.XMLPanelFileListPanel
        Me.GridLogViewGovernanceAlerts = New FlexCell.Grid
        Me.PanelPopulateFill = New System.Windows.Forms.Panel
        Me.btnView = New System.Windows.Forms.Button
        Me.ImageListSchemaFieldsButton = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuStripSchemaFieldsControl = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMShowAll = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMShowFiltered = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMDefineFilter = New System.Windows.Forms.ToolStripMenuItem
        Me.lbSuccessCriteriaLink = New System.Windows.Forms.Label
        Me.TSMINewWDSLSimulationGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMINewCustomSimulationGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemAddSOAPTest = New System.Windows.Forms.ToolStripMenuItem
        Me.SimulationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaunchSimulationServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cbEchoRequest = New System.Windows.Forms.CheckBox
        Me.RuleViewer = New SOAPSimulatorProjectClass.SOAPSimulatorRuleViewer
        Me.ServerListenerContainer = New SOAPSimulatorServerLib.ServerListenerSettingsContainer
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.FileToolStripMenuItem.Text = "&File"
        Me.ClearProjectToolStripMenuItem.Text = "&New Project"
        Me.LoadProjectToolStripMenuItem.Text = "&Load Project..."
        Me.SaveProjectToolStripMenuItem.Text = "&Save Project"
        Me.SaveProjectAsToolStripMenuItem.Text = "Save Project &As..."
        Me.ToolStripMenuItemNewWSDLGroup.Text = "Load &WSDL..."
        Me.ToolStripMenuItemNewCustomSimulationGroup.Text = "New &Custom Simulation Group"
        Me.RecentProjectsToolStripMenuItem.Text = "Recent &Projects"
        Me.RecentWSDLsToolStripMenuItem.Text = "Recent WS&DLs"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearProjectToolStripMenuItem, Me.LoadProjectToolStripMenuItem, Me.SaveProjectToolStripMenuItem, Me.SaveProjectAsToolStripMenuItem, Me.ToolStripSeparator3, Me.ToolStripMenuItemNewWSDLGroup, Me.ToolStripMenuItemNewCustomSimulationGroup, Me.ToolStripSeparator4, Me.RecentProjectsToolStripMenuItem, Me.RecentWSDLsToolStripMenuItem, Me.ToolStripSeparator6, Me.ExitToolStripMenuItem})
        Me.SimulationToolStripMenuItem.Text = "&Simulation"
        Me.LaunchSimulationServerToolStripMenuItem.Text = "&Launch Simulation Server"
        Me.SimulationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LaunchSimulationServerToolStripMenuItem})
        Me.HelpToolStripMenuItem.Text = "&Help"
        Me.RegistrationToolStripMenuItem.Text = "&Registration"
        Me.EnterLicenseKeyToolStripMenuItem.Text = "&Enter License Key..."
        Me.LeaseLicenseKeyToolStripMenuItem.Text = "&Lease License Key..."
        Me.RegistrationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnterLicenseKeyToolStripMenuItem, Me.LeaseLicenseKeyToolStripMenuItem})
        Me.AboutToolStripMenuItem.Text = "&About..."
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistrationToolStripMenuItem, Me.ToolStripSeparator12, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SimulationToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuItem_LoadWSDL.Text = "Load WSDL..."
        Me.MenuItem_Registration.Text = "Registration..."
        Me.MenuItem_Feedback.Text = "Feedback..."
        '
        'ToolStripMain
        '
        Me.TSBSimulationProject.Text = "Simulation Project"
        Me.TSBReportView.Text = "Results and Reports"
        Me.ToolStripButtonAddTests.Text = "Add"
        Me.ToolStripMenuItemAddSOAPTest.Text = "Test Case"
        Me.TSMINewWDSLSimulationGroup.Text = "WSDL Simulation Group..."
        Me.TSMINewCustomSimulationGroup.Text = "Custom Simulation Group"
        Me.ToolStripButtonAddTests.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemAddSOAPTest, Me.ToolStripSeparator17, Me.TSMINewWDSLSimulationGroup, Me.TSMINewCustomSimulationGroup})
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBSimulationProject, Me.TSBReportView, Me.ToolStripSeparator7, Me.ToolStripButtonAddTests})
        Me.ToolStripMain.Name = "ToolStripMain"
        '
        'StatusBarMain
        '
        Me.StatusBarPanelReady.Text = "Ready"
        Me.StatusBarPanelReady.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarMain.Panels.Add(Me.StatusBarPanelReady)
        Me.StatusBarMain.ShowPanels = True
        Me.StatusBarMain.Name = "StatusBarMain"
        '
        'PanelLeft: the project tree and its find box
        '
        Me.Project.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Project.LabelEdit = True
        Me.Project.HideSelection = False
        Me.Project.AllowDrop = True
        Me.Project.Name = "Project"
        Me.txFindNode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFindNode.Text = "Find"
        Me.btnFindNode.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFindNode.Width = 50
        Me.PanelProjectFind.Controls.AddRange(New System.Windows.Forms.Control() {Me.txFindNode, Me.btnFindNode})
        Me.PanelProjectFind.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelProjectFind.Height = 24
        Me.PanelWSDL.Controls.AddRange(New System.Windows.Forms.Control() {Me.Project, Me.PanelProjectFind})
        Me.PanelWSDL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPageWSDL.Text = "Simulation Project"
        Me.TabPageWSDL.Controls.Add(Me.PanelWSDL)
        Me.WSDLAnalysisTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Controls.Add(Me.WSDLAnalysisTree)
        Me.TabPage6.Text = "Document View"
        Me.TabPage6.Controls.Add(Me.Panel1)
        Me.TabControlProjectAndListeners.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.TabPageWSDL, Me.TabPage6})
        Me.TabControlProjectAndListeners.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLeft.Controls.Add(Me.TabControlProjectAndListeners)
        Me.PanelLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelLeft.Width = 300
        Me.SplitterLR.Dock = System.Windows.Forms.DockStyle.Left
        '
        'PanelDocumentProcessDock: the selected test case in the rule viewer
        '
        Me.RuleViewer.TopLevel = False
        Me.RuleViewer.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.RuleViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RuleViewer.Visible = True
        Me.RuleViewer.Name = "RuleViewer"
        Me.PanelDocumentProcessDock.Controls.Add(Me.RuleViewer)
        Me.PanelDocumentProcessDock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDocumentProcessDock.Visible = False
        '
        'PanelLogView: results logs of the server, their grid and reports
        '
        Me.Label3.Text = "Results folder:"
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbLogDirectory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSetLogFolder.Text = "..."
        Me.btnSetLogFolder.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSetLogFolder.Width = 30
        Me.PanelReportTop.Controls.AddRange(New System.Windows.Forms.Control() {Me.cbLogDirectory, Me.btnSetLogFolder, Me.Label3})
        Me.PanelReportTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelReportTop.Height = 24
        Me.FileListPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelReportLeft.Controls.Add(Me.FileListPanel)
        Me.PanelReportLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelReportLeft.Width = 240
        Me.SplitterPanelReport.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbActiveLogFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbActiveLogFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbLogFilter.Items.AddRange(New Object() {"All", "Matching", "Non-matching"})
        Me.cbLogFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLogFilter.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApplyFilter.Text = "Apply"
        Me.btnApplyFilter.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelLogViewFilter.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbActiveLogFile, Me.cbLogFilter, Me.btnApplyFilter})
        Me.PanelLogViewFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLogViewFilter.Height = 24
        Me.GridLogViewQA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLogViewQA.Name = "GridLogViewQA"
        Me.lbTotalRecords.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GenerateReportControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelReportRight.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridLogViewQA, Me.lbTotalRecords, Me.GenerateReportControl1, Me.PanelLogViewFilter})
        Me.PanelReportRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLogView.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelReportRight, Me.SplitterPanelReport, Me.PanelReportLeft, Me.PanelReportTop})
        Me.PanelLogView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLogView.Visible = False
        '
        'PanelNetworkListenerLink: the Network Listener panel of the selected group, its listeners' summary as the link
        '
        Me.lbLinkNetworkListener.Dock = System.Windows.Forms.DockStyle.Top
        Me.ServerListenerContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelNetworkListenerLink.Controls.AddRange(New System.Windows.Forms.Control() {Me.ServerListenerContainer, Me.lbLinkNetworkListener})
        Me.PanelNetworkListenerLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelNetworkListenerLink.Visible = False
        '
        'PanelRight
        '
        Me.PanelRight.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelDocumentProcessDock, Me.PanelNetworkListenerLink, Me.PanelLogView})
        Me.PanelRight.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'Dialogs
        '
        Me.odlgFileNames.Filter = "Simulation Project (*.ssp)|*.ssp|All Files (*.*)|*.*"
        Me.SaveFileDialog.Filter = "Simulation Project (*.ssp)|*.ssp|All Files (*.*)|*.*"
        Me.odlgTextFile.Filter = "WSDL (*.wsdl;*.xml)|*.wsdl;*.xml|All Files (*.*)|*.*"
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(1100, 720)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelRight, Me.SplitterLR, Me.PanelLeft, Me.ToolStripMain, Me.MenuStrip1, Me.StatusBarMain})
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "SOAPSimulator"
        '
        'Event wiring to the handlers of frmMain
        '
        AddHandler Me.MenuItem_LoadWSDL.Click, AddressOf MenuItem_LoadWSDL_Click
        AddHandler Me.ToolStripMenuItemNewWSDLGroup.Click, AddressOf MenuItem_LoadWSDL_Click
        AddHandler Me.TSMINewWDSLSimulationGroup.Click, AddressOf MenuItem_LoadWSDL_Click
        AddHandler Me.MenuItem_Registration.Click, AddressOf MenuItem_Registration_Click
        AddHandler Me.EnterLicenseKeyToolStripMenuItem.Click, AddressOf MenuItem_Registration_Click
        AddHandler Me.MenuItem_Feedback.Click, AddressOf MenuItem_Feedback_Click
        AddHandler Me.FeedbackToolStripMenuItem.Click, AddressOf MenuItem_Feedback_Click
        AddHandler Me.ToolStripMenuItemAddSOAPTest.Click, AddressOf AddTestCase
        AddHandler Me.Project.MouseDown, AddressOf Project_MouseDown
        AddHandler Me.Project.AfterLabelEdit, AddressOf Project_AfterLabelEdit
        AddHandler Me.Project.ItemDrag, AddressOf Project_ItemDrag
        AddHandler Me.Project.DragEnter, AddressOf Project_DragEnter
        AddHandler Me.Project.DragDrop, AddressOf Project_DragDrop
        AddHandler Me.Project.KeyDown, AddressOf Project_KeyDown
        AddHandler Me.Project.KeyPress, AddressOf Project_KeyPress
        AddHandler Me.tabProject.SelectedIndexChanged, AddressOf tabProject_AfterSelect
        AddHandler Me.tabSoapRequest.SelectedIndexChanged, AddressOf tabSoapRequest_AfterSelect
        AddHandler Me.btnOptions.Click, AddressOf btnOptions_Click
        AddHandler Me.btnClearCert.Click, AddressOf btnClearCert_Click
        AddHandler Me.WSDLDoc.KeyPress, AddressOf WSDLDoc_KeyPress
        AddHandler Me.RequestSyntax.DragEnter, AddressOf RequestSyntax_DragEnter
        AddHandler Me.RequestSyntax.DragDrop, AddressOf RequestSyntax_DragDrop
        AddHandler Me.RequestSyntax.KeyPress, AddressOf RequestSyntax_KeyPress
        AddHandler Me.ResponseSyntax.KeyPress, AddressOf ResponseSyntax_KeyPress
        AddHandler Me.LogViewRequestSyntax.KeyPress, AddressOf LogViewRequestSyntax_KeyPress
        AddHandler Me.LogViewResponseSyntax.KeyPress, AddressOf LogViewResponseSyntax_KeyPress
        AddHandler Me.SchemaFieldIconDisabled.Click, AddressOf SchemaFieldIconDisabled_Click
        AddHandler Me.SchemaFieldIconEnabled.Click, AddressOf SchemaFieldIconEnabled_Click
        AddHandler Me.RequestFieldDisabled.CheckedChanged, AddressOf RequestFieldDisabled_CheckedChanged
        AddHandler Me.RequestFieldDisabled.Click, AddressOf RequestFieldDisabled_Click
        AddHandler Me.ToolStripWSDL.ItemClicked, AddressOf ToolStripWSDL_ItemClicked
        AddHandler Me.ToolStripSimulator.ItemClicked, AddressOf ToolStripSimulator_ItemClicked
        AddHandler Me.ToolStripRequest.ItemClicked, AddressOf ToolStripInput_ItemClicked
        AddHandler Me.ToolStripSC.ItemClicked, AddressOf ToolStripSC_ItemClicked
        AddHandler Me.ToolStripLogViewRequest.ItemClicked, AddressOf ToolStripLogViewRequest_ItemClicked
        AddHandler Me.ToolStripLogViewResponse.ItemClicked, AddressOf ToolStripLogViewResponse_ItemClicked
        AddHandler Me.ToolStripReport.ItemClicked, AddressOf ToolStripReport_ItemClicked
        AddHandler Me.TimerMenus.Tick, AddressOf TimerMenus_Tick
        AddHandler Me.FileListPanel.DeleteClicked, AddressOf FileListPanel_DeleteClicked
        AddHandler Me.FileListPanel.LinkClicked, AddressOf FileListPanel_LinkClicked
        AddHandler Me.GridGeneralWSDL.HyperLinkClick, AddressOf GridGeneralWSDL_HyperLinkClick
        AddHandler Me.cbLogFilter.SelectedValueChanged, AddressOf cbLogFilter_SelectedValueChanged
        AddHandler Me.GridLogViewWSI.EnterRow, AddressOf GridLogViewWSI_EnterRow
        AddHandler Me.GridLogViewQA.EnterRow, AddressOf GridLogViewQA_EnterRow
        AddHandler Me.GridLogViewPerfDebug.EnterRow, AddressOf GridLogViewPerfDebug_EnterRow
        AddHandler Me.lbShowReportFiles.Click, AddressOf lbShowReportFiles_Click
        AddHandler Me.TSBReportView.Click, AddressOf lbShowReportFiles_Click
        AddHandler Me.lbShowWSDLProject.Click, AddressOf lbShowWSDLProject_Click
        AddHandler Me.TSBSimulationProject.Click, AddressOf lbShowWSDLProject_Click
        AddHandler Me.Label17.Click, AddressOf Label17_Click
        AddHandler Me.Label17.DoubleClick, AddressOf Label17_DoubleClick
        AddHandler Me.ToolStripButtonPopupInputXpath.Click, AddressOf ToolStripButtonPopupInputXpath_Click
        AddHandler Me.TSMInputSchemaGenerator.Click, AddressOf TSMInputSchemaGenerator_Click
        AddHandler Me.TSMInputLoadSample.Click, AddressOf TSMInputLoadSample_Click
        AddHandler Me.TSMInputEdit.Click, AddressOf TSMInputEdit_Click
        AddHandler Me.TSMEditHeaders.Click, AddressOf TSMEditHeaders_Click
        AddHandler Me.lbLinkNetworkListener.LinkClicked, AddressOf lbLinkNetworkListener_LinkClicked
        AddHandler Me.ServerListenerContainer.ItemChanged, AddressOf ServerListenerContainer_ItemChanged
        AddHandler Me.ProjectMainNavigatePanel.Navigate, AddressOf ProjectMainNavigate_NavigateEvent
        AddHandler Me.lbSuccessCriteriaLink.Click, AddressOf lbSuccessCriteriaLink_Click
        AddHandler Me.lbSuccessCriteriaLink.MouseEnter, AddressOf lbSuccessCriteriaLink_MouseEnter
        AddHandler Me.lbSuccessCriteriaLink.MouseLeave, AddressOf lbSuccessCriteriaLink_MouseLeave
        AddHandler Me.ServicePanel.Navigation, AddressOf ServicePanel_Navigation
        AddHandler Me.ServicePanel.OverrideURI, AddressOf ServicePanel_OverrideURI
        AddHandler Me.OperationPanel.Navigation, AddressOf OperationPanel_Navigation
        AddHandler Me.XMLEditorToolStripMenuItem.Click, AddressOf XMLEditorToolStripMenuItem_Click
        AddHandler Me.btnSetLogFolder.Click, AddressOf btnSetLogFolder_Click
        AddHandler Me.btnView.MouseDown, AddressOf btnView_MouseDown
        AddHandler Me.TSMShowAll.Click, AddressOf TSMShowAll_Click
        AddHandler Me.TSMShowFiltered.Click, AddressOf TSMShowFiltered_Click
        AddHandler Me.TSMDefineFilter.Click, AddressOf TSMDefineFilter_Click
        AddHandler Me.LaunchSimulationServerToolStripMenuItem.Click, AddressOf LaunchSimulationServerToolStripMenuItem_Click
        AddHandler Me.cbEchoRequest.CheckedChanged, AddressOf cbEchoRequest_CheckedChanged
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
