#Region " Imports "

Imports automation = SOAPSimulatorServerLib
Imports lanvabex = GalreVo
Imports cwb = LanvabexWebBrowserControl
Imports csapi = GalreVo
Imports gui = ActiproSoftware.UIStudio
Imports animation = ActiproSoftware.UIStudio.Animation
Imports math = System.Math
Imports xmlpanel = FenroRo
Imports ado = System.Data.SqlClient
Imports web = Microsoft.Web.Services3
Imports wse = Microsoft.Web.Services2
Imports rep = LanvabexReportSearchUtil
Imports SOAPSimulatorCommServer.ServerCore
Imports SOAPSimulatorCommInterface.VariableCollection
Imports SOAPSimulatorCommInterface.[Return]
Imports SOAPSimulatorCommInterface
Imports FenroRo.SonarXMLSyntax
Imports FenroRo
Imports FenroRo.XMLTasks
Imports SOAPSimulatorCommServer
Imports SOAPSimulatorCommInterface.TransformationProperty
Imports SOAPSimulatorCommInterface.XPathExecutionAction

#End Region

Partial Public Class frmMain

   Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

   ''' <summary>
   ''' Friend makes each control field reachable from any code in the same assembly. WithEvents lets
   ''' methods subscribe to its events with Handles clauses. Assigning a different object to one of
   ''' these fields detaches those Handles methods from the old object and attaches them to the new
   ''' one. A control replaced at run time through its field therefore keeps its handlers, but a
   ''' control created separately and never assigned here gets none.
   ''' </summary>
   Friend WithEvents ToolStripSimulator As System.Windows.Forms.ToolStrip
   Friend WithEvents ToolStripButtonRequest407 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonRequest409 As System.Windows.Forms.ToolStripButton
   ''' <summary>
   ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch controls
   ''' directly. Ticks never overlap. No tick is raised while the UI thread is busy, so a
   ''' long-running handler delays the next tick instead of queuing several.
   ''' </summary>
   Friend WithEvents TimerMenus As System.Windows.Forms.Timer
   Friend WithEvents ToolStripRequest As System.Windows.Forms.ToolStrip
   Friend WithEvents ToolStripButtonResponse409 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripSeparatorCommit As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripSC As System.Windows.Forms.ToolStrip
   Friend WithEvents ToolStripButtonSC409 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripWSDL As System.Windows.Forms.ToolStrip
   Friend WithEvents ToolStripButtonWSDL30 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonWSDL10 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonWSDL50 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonWSDL500 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripMain As System.Windows.Forms.ToolStrip
   Friend WithEvents TSBSimulationProject As System.Windows.Forms.ToolStripButton
   Friend WithEvents TSBReportView As System.Windows.Forms.ToolStripButton
   ''' <summary>
   ''' MenuStrip1 and its ToolStripMenuItem children are ordinary controls in the form's control
   ''' tree. Their Click events fire on the UI thread when the user picks an item.
   ''' </summary>
   Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
   Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents FileBatchProcessingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents LoadProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents SaveProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents SaveProjectAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ClearProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents RecentProjectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripMenuItemNewCustomSimulationGroup As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents RecentWSDLsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents PKIManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents UpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents CheckForProductUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents RegistrationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents EnterLicenseKeyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents DeactivationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents FeedbackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripReport As System.Windows.Forms.ToolStrip
   Friend WithEvents ToolStripButtonReport3 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonReport1 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonReport2 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripButtonReport5 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonReport4 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonReport6 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripLogViewRequest As System.Windows.Forms.ToolStrip
   Friend WithEvents ToolStripButtonLogViewRequest410 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonLogViewRequest400 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonLogViewRequest402 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonLogViewRequest407 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonLogViewRequest403 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripLogViewResponse As System.Windows.Forms.ToolStrip
   Friend WithEvents ToolStripButtonLogViewResponse410 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonLogViewResponse400 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonLogViewResponse402 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonLogViewResponse407 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButtonLogViewResponse403 As System.Windows.Forms.ToolStripButton
   ''' <summary>
   ''' ImageList entries are addressed by position or by key. Inserting or reordering images changes
   ''' what every stored ImageIndex points to, while key lookups are unaffected.
   ''' </summary>
   Friend WithEvents ImageListMainMenu As System.Windows.Forms.ImageList
   Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
   ''' <summary>
   ''' Every component added to this container (timers, image lists, tooltips, providers) is
   ''' disposed when the container is disposed. Such components share the form's lifetime rather
   ''' than needing their own cleanup.
   ''' </summary>
   Private components As System.ComponentModel.IContainer
   ''' <summary>
   ''' MainMenu and MenuItem belong to the older menu model and are declared alongside the MenuStrip
   ''' items above. A form shows a MainMenu only while it is assigned to the form's Menu property. A
   ''' MenuStrip shows as a normal docked control, so both kinds can exist while only one is on
   ''' screen.
   ''' </summary>
   Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
   Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem_Exit As System.Windows.Forms.MenuItem
   ''' <summary>
   ''' Each dialog instance keeps its FileName, InitialDirectory and Filter between calls to
   ''' ShowDialog. Reusing the same field means the next showing starts from whatever the previous
   ''' one left. ShowDialog returns DialogResult.OK only when the user confirms, and a cancelled
   ''' dialog leaves FileName unchanged.
   ''' </summary>
   Friend WithEvents openFileDialog_Attachment As System.Windows.Forms.OpenFileDialog
   Friend WithEvents odlgFileNames As System.Windows.Forms.OpenFileDialog
   Friend WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
   Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
   Friend WithEvents LogoPicture As System.Windows.Forms.PictureBox
   Friend WithEvents MenuItem_ClearFields As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem_SaveProject As System.Windows.Forms.MenuItem
   ''' <summary>
   ''' SaveFileDialog prompts before overwriting an existing file by default (OverwritePrompt is
   ''' True). The file is not created by the dialog itself; it only returns the chosen path.
   ''' </summary>
   Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
   Friend WithEvents MenuItem_LoadProject As System.Windows.Forms.MenuItem
   Friend WithEvents ProjectImages As System.Windows.Forms.ImageList
   ''' <summary>
   ''' A TreeNode can sit in only one tree at a time, and adding a node that is already in a tree
   ''' throws. Moving a node therefore means removing it first. Nodes are kept in Nodes collection
   ''' order, so any index-based lookup depends on insertion order.
   ''' </summary>
   Friend WithEvents Project As System.Windows.Forms.TreeView
   Friend WithEvents Label11 As System.Windows.Forms.Label
   Friend WithEvents UseCert As System.Windows.Forms.CheckBox
   Friend WithEvents ba_pass As System.Windows.Forms.TextBox
   Friend WithEvents ba_user As System.Windows.Forms.TextBox
   Friend WithEvents PanelLeft As System.Windows.Forms.Panel
   Friend WithEvents PanelRight As System.Windows.Forms.Panel
   ''' <summary>
   ''' A classic Splitter resizes the control docked to the same edge immediately before it in the
   ''' docking order. Changing z-order or Dock on neighbouring panels changes which panel a splitter
   ''' drags.
   ''' </summary>
   Friend WithEvents SplitterLR As System.Windows.Forms.Splitter
   Friend WithEvents SplitterR2 As System.Windows.Forms.Splitter
   Friend WithEvents PanelRequest As System.Windows.Forms.Panel
   Friend WithEvents PanelSimulator As System.Windows.Forms.Panel
   Friend WithEvents btnLoad As System.Windows.Forms.Button
   Friend WithEvents txResponseCode As System.Windows.Forms.TextBox
   ''' <summary>
   ''' ErrorProvider shows its icon beside a control only when SetError is given non-empty text.
   ''' Passing an empty string clears the icon for that control.
   ''' </summary>
   Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
   Friend WithEvents TabSoapResponse As ActiproSoftware.TabStripPanel.FitTabStripPanel
   Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
   Friend WithEvents ImageListMenus As System.Windows.Forms.ImageList
   Friend WithEvents PanelZWSDL As System.Windows.Forms.Panel
   Friend WithEvents PanelZProxy As System.Windows.Forms.Panel
   Friend WithEvents PanelZDefinitions As System.Windows.Forms.Panel
   Friend WithEvents PanelZReporting As System.Windows.Forms.Panel
   Friend WithEvents PanelLocation As System.Windows.Forms.Panel
   Friend WithEvents PanelSoapRequestTop As System.Windows.Forms.Panel
   Friend WithEvents PanelSoapRequestCenter As System.Windows.Forms.Panel
   Friend WithEvents PanelRequestSoapLeft As System.Windows.Forms.Panel
   Friend WithEvents PanelResponseSoapBottom As System.Windows.Forms.Panel
   Friend WithEvents PanelResponseSoapCenter As System.Windows.Forms.Panel
   Friend WithEvents PanelResponseHTTPCode As System.Windows.Forms.Panel
   Friend WithEvents RequestSoapLabel As System.Windows.Forms.Label
   ''' <summary>
   ''' In a ListView each column maps to a SubItems position. SubItems(0) is the item's own text, so
   ''' the first added column is read through the item and later columns through SubItems(1),
   ''' SubItems(2) and so on.
   ''' </summary>
   Friend WithEvents Stats As System.Windows.Forms.ListView
   Friend WithEvents IndexHeader As System.Windows.Forms.ColumnHeader
   Friend WithEvents RequestHeader As System.Windows.Forms.ColumnHeader
   Friend WithEvents ResponseHeader As System.Windows.Forms.ColumnHeader
   Friend WithEvents ProxyRequest As ActiproSoftware.SyntaxEditor.SyntaxEditor
   Friend WithEvents Label6 As System.Windows.Forms.Label
   Friend WithEvents Label7 As System.Windows.Forms.Label
   Friend WithEvents ProxyResponse As ActiproSoftware.SyntaxEditor.SyntaxEditor
   Friend WithEvents ProxyIP As System.Windows.Forms.TextBox
   Friend WithEvents ProxyPort As System.Windows.Forms.TextBox
   Friend WithEvents Label8 As System.Windows.Forms.Label
   Friend WithEvents Label12 As System.Windows.Forms.Label
   Friend WithEvents Button2 As System.Windows.Forms.Button
   Friend WithEvents LabelProxy As System.Windows.Forms.Label
   Friend WithEvents PanelViewDocument As System.Windows.Forms.Panel
   Friend WithEvents PanelLeftHeader As System.Windows.Forms.Panel
   ''' <summary>
   ''' A single ToolTip component serves any number of controls through SetToolTip. Calling it again
   ''' for the same control replaces that control's text rather than adding a second tip.
   ''' </summary>
   Friend WithEvents ButtonTips As System.Windows.Forms.ToolTip
   Friend WithEvents btnBrowse As System.Windows.Forms.Button
   Friend WithEvents AAFImages As System.Windows.Forms.ImageList
   Friend WithEvents PanelBorderTop As System.Windows.Forms.Panel
   Friend WithEvents PanelBorderLeft As System.Windows.Forms.Panel
   Friend WithEvents PanelBorderRight As System.Windows.Forms.Panel
   Friend WithEvents PanelRightLeft As System.Windows.Forms.Panel
   Friend WithEvents MenuWSSecurity As System.Windows.Forms.ContextMenu
   Friend WithEvents Label18 As System.Windows.Forms.Label
   Friend WithEvents PanelReportLeftBottom As System.Windows.Forms.Panel
   Friend WithEvents PanelReportRightBottom As System.Windows.Forms.Panel
   Friend WithEvents PanelReportRight As System.Windows.Forms.Panel
   Friend WithEvents ListViewTips As System.Windows.Forms.ToolTip
   Friend WithEvents ToolbarImages As System.Windows.Forms.ImageList
   Friend WithEvents SplitterPanelReport As System.Windows.Forms.Splitter
   Friend WithEvents PanelReportLeft As System.Windows.Forms.Panel
   Friend WithEvents PanelReportLeftTop As System.Windows.Forms.Panel
   Friend WithEvents MenuItem_LoadWSDL As System.Windows.Forms.MenuItem
   Friend WithEvents ContextMenuLog As System.Windows.Forms.ContextMenu
   Friend WithEvents PanelBorderTopLeft As System.Windows.Forms.Panel
   ''' <summary>
   ''' A second MainMenu instance; whichever MainMenu is assigned to the form's Menu property is the
   ''' one shown, and assigning the other swaps them whole.
   ''' </summary>
   Friend WithEvents MainMenu2 As System.Windows.Forms.MainMenu
   Friend WithEvents MenuRequest As System.Windows.Forms.ContextMenu
   Friend WithEvents MenuResponse As System.Windows.Forms.ContextMenu

   Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem_PKI As System.Windows.Forms.MenuItem
   Friend WithEvents SSLCert As System.Windows.Forms.TextBox
   Friend WithEvents UseBasic As System.Windows.Forms.CheckBox
   Friend WithEvents btnOptions As System.Windows.Forms.Button
   Friend WithEvents MenuItem_About As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem_Registration As System.Windows.Forms.MenuItem
   Friend WithEvents MenuLog As System.Windows.Forms.ContextMenu
   Friend WithEvents PanelPopulateWrapper As System.Windows.Forms.Panel
   Friend WithEvents RequestFieldDisabled As System.Windows.Forms.CheckBox
   Friend WithEvents MenuItem_Feedback As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
   Friend WithEvents tabSoapRequest As ActiproSoftware.TabStripPanel.FitTabStripPanel
   ''' <summary>
   ''' Like the file dialogs, the folder browser keeps SelectedPath between showings. A cancelled
   ''' dialog leaves the previous path in place.
   ''' </summary>
   Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
   Friend WithEvents PanelMainTop As System.Windows.Forms.Panel
   Friend WithEvents PanelZAVD As System.Windows.Forms.Panel
   Friend WithEvents MenuAVD As System.Windows.Forms.ContextMenu
   Friend WithEvents Label14 As System.Windows.Forms.Label
   Friend WithEvents ba_domain As System.Windows.Forms.TextBox
   Friend WithEvents PanelLogView As System.Windows.Forms.Panel
   Friend WithEvents SplitterLogViewDetail As System.Windows.Forms.Splitter
   Friend WithEvents PanelLogViewRequestSyntax As System.Windows.Forms.Panel
   Friend WithEvents PanelLogViewRequestLeft As System.Windows.Forms.Panel
   Friend WithEvents PanelLogViewRequestHeaders As System.Windows.Forms.Panel
   Friend WithEvents PanelLogViewRequestTitle As System.Windows.Forms.Panel
   Friend WithEvents PanelLogViewResponseSyntax As System.Windows.Forms.Panel
   Friend WithEvents PanelLogViewResponseLeft As System.Windows.Forms.Panel
   Friend WithEvents PanelLogViewResponseHeaders As System.Windows.Forms.Panel
   Friend WithEvents PanelLogViewResponseTitle As System.Windows.Forms.Panel
   Friend WithEvents PanelLogViewSoap As System.Windows.Forms.Panel
   Friend WithEvents PanelLogViewRequest As System.Windows.Forms.Panel
   Friend WithEvents PanelLogViewResponse As System.Windows.Forms.Panel
   Friend WithEvents SplitterLogViewStats As System.Windows.Forms.Splitter
   Friend WithEvents LogViewRequestHeader As ActiproSoftware.SyntaxEditor.SyntaxEditor
   Friend WithEvents LogViewResponseHeader As ActiproSoftware.SyntaxEditor.SyntaxEditor
   Friend WithEvents PanelReportTop As System.Windows.Forms.Panel
   Friend WithEvents ProjectTestImages As System.Windows.Forms.ImageList
   Friend WithEvents PanelPopulateBottom As System.Windows.Forms.Panel
   ''' <summary>
   ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing when no entry is chosen. Code
   ''' reading the selection has to allow for that as well as for Text that the user typed without
   ''' picking an item, unless DropDownStyle forbids typing.
   ''' </summary>
   Friend WithEvents WSDLDoc As System.Windows.Forms.ComboBox
   Friend WithEvents Label17 As System.Windows.Forms.Label
   Friend WithEvents PanelLogViewFilter As System.Windows.Forms.Panel
   Friend WithEvents cbLogFilter As System.Windows.Forms.ComboBox
   Friend WithEvents btnApplyFilter As System.Windows.Forms.Button
   Friend WithEvents LogMenu As System.Windows.Forms.ContextMenu
   ''' <summary>
   ''' HelpProvider attaches help to individual controls through SetHelpString, SetHelpKeyword and
   ''' SetShowHelp. The help appears when the user presses F1 while that control has focus.
   ''' </summary>
   Friend WithEvents HelpProviderSonar As System.Windows.Forms.HelpProvider
   Friend WithEvents GridLogViewPerf As FlexCell.Grid
   Friend WithEvents GridLogViewQA As FlexCell.Grid
   Friend WithEvents GridLogViewWSI As FlexCell.Grid
   Friend WithEvents lbTotalRecords As System.Windows.Forms.Label
   Friend WithEvents Label35 As System.Windows.Forms.Label
   Friend WithEvents PanelLogViewGrid As System.Windows.Forms.Panel
   Friend WithEvents SecurityTreeImages As System.Windows.Forms.ImageList
   Friend WithEvents ComplianceTreeImages As System.Windows.Forms.ImageList
   Friend WithEvents GridLogViewAVD As FlexCell.Grid
   Friend WithEvents MenuLogViewRequest As System.Windows.Forms.ContextMenu
   Friend WithEvents MenuLogViewResponse As System.Windows.Forms.ContextMenu
   Friend WithEvents PanelReportFiles As System.Windows.Forms.Panel
   Friend WithEvents PanelSC As System.Windows.Forms.Panel
   Friend WithEvents ContextMenuSC As System.Windows.Forms.ContextMenu
   ''' <summary>
   ''' A StatusBar shows its StatusBarPanel objects only when ShowPanels is True. Otherwise only the
   ''' bar's own Text property is displayed, so text written to a panel is invisible while
   ''' ShowPanels is False.
   ''' </summary>
   Friend WithEvents StatusBarMain As System.Windows.Forms.StatusBar
   Friend WithEvents FitTabStripPanel1 As ActiproSoftware.TabStripPanel.FitTabStripPanel
   Friend WithEvents PanelGeneralWSDL As System.Windows.Forms.Panel
   Friend WithEvents LabelGeneralWSDL As System.Windows.Forms.Label
   Friend WithEvents GridGeneralWSDL As FlexCell.Grid
   Friend WithEvents ProjectMainNavigatePanel As SOAPSimulatorProjectClass.SimulatorMainNavigationOptions
   Friend WithEvents lbActiveAVDFile As System.Windows.Forms.Label
   Friend WithEvents PanelActiveADVFile As System.Windows.Forms.Panel
   Friend WithEvents PanelReportingActiveFile As System.Windows.Forms.Panel
   Friend WithEvents lbActiveLogFile As System.Windows.Forms.Label
   Friend WithEvents PanelProjectMenu As System.Windows.Forms.Panel
   Friend WithEvents SplitterRequestLogViewHeader As System.Windows.Forms.Splitter
   Friend WithEvents SplitterLogViewResponseHeader As System.Windows.Forms.Splitter
   Friend WithEvents lbShowReportFiles As System.Windows.Forms.Label
   Friend WithEvents PanelWSDLComment As System.Windows.Forms.Panel
   Friend WithEvents Label45 As System.Windows.Forms.Label
   Friend WithEvents InputHeaderSyntax As ActiproSoftware.SyntaxEditor.SyntaxEditor
   Friend WithEvents PanelRequestAuth As System.Windows.Forms.Panel
   Friend WithEvents tabRequestMenu As System.Windows.Forms.ContextMenu
   Friend WithEvents tabStripParameters As ActiproSoftware.UIStudio.TabStrip.TabStrip
   Friend WithEvents TabStripPageParameters As ActiproSoftware.UIStudio.TabStrip.TabStripPage
   Friend WithEvents TabStripPageTestCaseManagement As ActiproSoftware.UIStudio.TabStrip.TabStripPage
   Friend WithEvents TabStripLogViewRequest As ActiproSoftware.UIStudio.TabStrip.TabStrip
   Friend WithEvents TabLogViewResponse As ActiproSoftware.UIStudio.TabStrip.TabStripPage
   Friend WithEvents TabLogViewRequest As ActiproSoftware.UIStudio.TabStrip.TabStripPage
   Friend WithEvents tabStripLogViewResponse As ActiproSoftware.UIStudio.TabStrip.TabStrip
   Friend WithEvents MenuTabStripLogView As System.Windows.Forms.ContextMenu
   Friend WithEvents lbShowWSDLProject As System.Windows.Forms.Label
   Friend WithEvents ImageListResponseVariables As System.Windows.Forms.ImageList
   Friend WithEvents XMLPanelImages As System.Windows.Forms.ImageList
   Friend WithEvents ContextMenuRunStats As System.Windows.Forms.ContextMenu
   Friend WithEvents StatusBarPanelReady As System.Windows.Forms.StatusBarPanel
   Friend WithEvents GridLogViewPerfDebug As FlexCell.Grid
   Friend WithEvents ResponseSyntaxHeaders As ActiproSoftware.SyntaxEditor.SyntaxEditor
   Friend WithEvents ResponseSyntax As ActiproSoftware.SyntaxEditor.SyntaxEditor
   Friend WithEvents PanelResponseSyntax As System.Windows.Forms.Panel
   Friend WithEvents SplitterRequestSyntax As System.Windows.Forms.Splitter
   Friend WithEvents PanelRequestSyntax As System.Windows.Forms.Panel
   Friend WithEvents SplitterResponseSyntax As System.Windows.Forms.Splitter
   Friend WithEvents PanelSoapRequestTasks As System.Windows.Forms.Panel
   Friend WithEvents XMLBatchContainer As FenroRo.XMLPanelBatchContainer
   Friend WithEvents btnSelectCert As System.Windows.Forms.Button
   Friend WithEvents btnClearCert As System.Windows.Forms.Button
   Friend WithEvents PanelInboundRuntimeVariables As System.Windows.Forms.Panel
   Friend WithEvents ContextMenuRequestSyntax As System.Windows.Forms.ContextMenu
   Friend WithEvents ContextMenuResponseSyntax As System.Windows.Forms.ContextMenu
   Friend WithEvents ContextMenuSelectVariable As System.Windows.Forms.ContextMenu
   Friend WithEvents SchemaFieldIconEnabled As System.Windows.Forms.PictureBox
   Friend WithEvents SchemaFieldIconDisabled As System.Windows.Forms.PictureBox
   Friend WithEvents lbSchemaFields As System.Windows.Forms.Label
   Friend WithEvents Label9 As System.Windows.Forms.Label
   Friend WithEvents MenuGridExport As System.Windows.Forms.ContextMenu
   Friend WithEvents MenuGridExportExcel As System.Windows.Forms.MenuItem
   Friend WithEvents MenuGridExportHTML As System.Windows.Forms.MenuItem
   Friend WithEvents MenuGridExportCSV As System.Windows.Forms.MenuItem
   Friend WithEvents PanelGeneralWSDLItems As System.Windows.Forms.Panel
   Friend WithEvents ContextMenuResponseAttachment As System.Windows.Forms.ContextMenu
   Friend WithEvents MenuItemCopyMD5Sum As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItemExtractAttachment As System.Windows.Forms.MenuItem
   Friend WithEvents PanelReportTopLabel As System.Windows.Forms.Panel
   Friend WithEvents Label13 As System.Windows.Forms.Label
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents GenerateReportControl1 As SOAPSimulatorReporting.GenerateReportControl
   Friend WithEvents PanelSCMenuBar As System.Windows.Forms.Panel
   Friend WithEvents cbLogDirectory As System.Windows.Forms.ComboBox
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents btnSetLogFolder As System.Windows.Forms.Button
   Friend WithEvents CleanupTimer As System.Windows.Forms.Timer
   Friend WithEvents PanelGridLogQA As System.Windows.Forms.Panel
   Friend WithEvents GridLogViewQASuccessCriteria As FlexCell.Grid
   Friend WithEvents FitTabStripPanelLogViewQA As ActiproSoftware.TabStripPanel.FitTabStripPanel
   Friend WithEvents PanelWSDLLocation As System.Windows.Forms.Panel
   Friend WithEvents PanelRequestVariables As System.Windows.Forms.Panel
   Friend WithEvents PanelTestExecutionControl As System.Windows.Forms.Panel
   Friend WithEvents XSDSchemaAnalysis As RenbeTor.XSDSchemaAnalysisPanel
   Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripSeparatorWSDL500 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
   ''' <summary>
   ''' A second save dialog separate from SaveFileDialog, so each keeps its own last file name and
   ''' folder independently of the other.
   ''' </summary>
   Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
   Friend WithEvents TabControlProjectAndListeners As System.Windows.Forms.TabControl
   Friend WithEvents TabPageWSDL As System.Windows.Forms.TabPage
   Friend WithEvents PanelWSDL As System.Windows.Forms.Panel
   Friend WithEvents PanelProjectFind As System.Windows.Forms.Panel
   Friend WithEvents btnFindNode As System.Windows.Forms.Button
   Friend WithEvents txFindNode As System.Windows.Forms.TextBox
   Friend WithEvents cbDefaultCredentials As System.Windows.Forms.CheckBox
   Friend WithEvents RestContainer As XMLPanelRestQuery
   Friend WithEvents ToolStripSeparatorCustomProcessing As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripMenuItemNewRestTest As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents LeaseLicenseKeyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents LicenseCheckTimer As System.Windows.Forms.Timer
   Friend WithEvents UDDIBrowserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   ''' <summary>
   ''' A ToolStripSplitButton raises ButtonClick for its main face and separate Click events for the
   ''' items in its drop-down. Handling only one of them leaves the other part without an action.
   ''' </summary>
   Friend WithEvents ToolStripButtonRequestPopulate As System.Windows.Forms.ToolStripSplitButton
   Friend WithEvents AutopopulateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents MapToDataSourceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents AllEntriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents DateAndTimeDataTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents EnumeratedDataTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents OtherDataTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   ''' <summary>
   ''' Despite its name this field is typed as a ToolStripSeparator. It draws a divider and offers
   ''' none of a menu item's Checked or ShortcutKeys members.
   ''' </summary>
   Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents CSVFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripMenuItemNewSOAPTest As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripMenuItemNewXMLTest As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripMenuItemNewWSDLGroup As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripButtonAddTests As System.Windows.Forms.ToolStripSplitButton
   Friend WithEvents ToolStripMenuItemAddXMLTest As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripMenuItemAddBatchFileTest As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripMenuItemAddRESTTest As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripMenuUserGuide As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents InputSyntax As XMLControlView
   ''' <summary>
   ''' ContextMenuStrip belongs to the ToolStrip family and holds ToolStripMenuItem entries. It is
   ''' separate from the older ContextMenu fields declared above, which hold MenuItem entries, and
   ''' the two kinds of items are not interchangeable.
   ''' </summary>
   Friend WithEvents ContextMenuView As System.Windows.Forms.ContextMenuStrip
   Friend WithEvents RawXMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TreeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TreeSimpleMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents BrowserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents LogViewRequestSyntax As XMLControlView
   Friend WithEvents LogViewResponseSyntax As XMLControlView
   Friend WithEvents ToolStripSeparatorFormatting As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripButtonPopupInputXpath As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripSeparatorInput As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents txWSDLComment As ActiproSoftware.SyntaxEditor.SyntaxEditor
   Friend WithEvents TSBEditResponsePopup As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripSeparatorResponsePopup As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents TSBResponseSchemaValidation As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ImageListListenerTree As System.Windows.Forms.ImageList
   Friend WithEvents ImageListRequestResponse As System.Windows.Forms.ImageList
   ''' <summary>
   ''' A ToolStripDropDownButton only opens its drop-down when clicked and has no separate button
   ''' face. Each action lives in a Click handler on one of its menu items.
   ''' </summary>
   Friend WithEvents TSDefineInputDocument As System.Windows.Forms.ToolStripDropDownButton
   Friend WithEvents TSMInputSchemaGenerator As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TSMInputLoadSample As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents TSMInputEdit As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TSMEditHeaders As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TSBGovernanceCriteria As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents SplitterWSDLAnalysis As System.Windows.Forms.Splitter
   Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
   Friend WithEvents Panel1 As System.Windows.Forms.Panel
   Friend WithEvents WSDLAnalysisTree As System.Windows.Forms.TreeView
   Friend WithEvents tabProject As ActiproSoftware.TabStripPanel.FitTabStripPanel
   Friend WithEvents PanelSoapRequestBottom As System.Windows.Forms.Panel
   Friend WithEvents tabGeneralWSDLPanels As ActiproSoftware.TabStripPanel.FitTabStripPanel
   Friend WithEvents PanelNetworkListenerLink As System.Windows.Forms.Panel
   Friend WithEvents lbLinkNetworkListener As System.Windows.Forms.LinkLabel
   Friend WithEvents Label4 As System.Windows.Forms.Label
   Friend WithEvents TabStripRequest As ActiproSoftware.UIStudio.TabStrip.TabStrip
   Friend WithEvents PanelSoapRequest As System.Windows.Forms.Panel
   Friend WithEvents RequestSyntax As ActiproSoftware.SyntaxEditor.SyntaxEditor
   Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
   Friend WithEvents RequestSyntaxHeaders As ActiproSoftware.SyntaxEditor.SyntaxEditor
   Friend WithEvents PanelRequestSoapBottom As System.Windows.Forms.Panel
   Friend WithEvents PanelResponseSoapLeft As System.Windows.Forms.Panel
   Friend WithEvents TabRequest As ActiproSoftware.UIStudio.TabStrip.TabStripPage
   Friend WithEvents TabStripResponse As ActiproSoftware.UIStudio.TabStrip.TabStrip
   Friend WithEvents PanelSoapResponse As System.Windows.Forms.Panel
   Friend WithEvents TabResponse As ActiproSoftware.UIStudio.TabStrip.TabStripPage
   Friend WithEvents PanelDocumentProcessDock As System.Windows.Forms.Panel
   Friend WithEvents SplitterR1 As System.Windows.Forms.Splitter
   Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
   Friend WithEvents OperationPanel As RenbeTor.WSDLOperationPanel
   Friend WithEvents XMLGroupPanel As RenbeTor.CustomGroupPanel
   Friend WithEvents ServicePanel As RenbeTor.WSDLServicePanel
   Friend WithEvents XMLEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TSMIResponseFileMenu As System.Windows.Forms.ToolStripSplitButton
   Friend WithEvents TSMISaveResponseToFile As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TSMILoadResponseFromFile As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TSMISaveResponseToClipboard As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TSMIResponseFormatMenu As System.Windows.Forms.ToolStripSplitButton
   Friend WithEvents TSMIWrapText As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TSMIFormatXML As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TSMIUnformatXML As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TSMIShowLineNumbers As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents FileListPanel As XMLPanelFileListPanel
   Friend WithEvents GridLogViewGovernanceAlerts As FlexCell.Grid
   Friend WithEvents PanelPopulateFill As System.Windows.Forms.Panel
   Friend WithEvents btnView As System.Windows.Forms.Button
   Friend WithEvents ImageListSchemaFieldsButton As System.Windows.Forms.ImageList
   Friend WithEvents ContextMenuStripSchemaFieldsControl As System.Windows.Forms.ContextMenuStrip
   Friend WithEvents TSMShowAll As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TSMShowFiltered As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents TSMDefineFilter As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents lbSuccessCriteriaLink As System.Windows.Forms.Label
   Friend WithEvents TSMINewWDSLSimulationGroup As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TSMINewCustomSimulationGroup As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents ToolStripMenuItemAddSOAPTest As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents SimulationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents LaunchSimulationServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents cbEchoRequest As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The square brackets escape the identifier. DBNull cannot be constructed and exposes only its
    ''' shared Value instance, so this field holds Nothing unless DBNull.Value is assigned to it.
    ''' </summary>
    Private [Null] As System.DBNull
#End Region

#Region "Constants"

   ''' <summary>
   ''' Const values are substituted at compile time wherever they are used in this class. Changing
   ''' one needs a rebuild of every use, and none of them can be changed at run time.
   ''' </summary>
   Private Const RECEIVE_BUFFER_SIZE As Int32 = 8092
   ''' <summary>
   ''' GetExitCodeProcess writes 259 while the target process is still running. A process that
   ''' genuinely exits with code 259 cannot be told apart from a running one by this value alone.
   ''' </summary>
   Private Const STILL_ACTIVE As Int32 = 259
   ''' <summary>
   ''' The value 1024 (hex 400) is the Win32 access right that a process handle from OpenProcess
   ''' must carry for GetExitCodeProcess to succeed on it. Without it the call fails rather than
   ''' returning a code.
   ''' </summary>
   Private Const PROCESS_QUERY_INFORMATION As Int32 = 1024
   Private Const MAX_REGISTRY As Int32 = 30
   Private Const M_URL As String = "http://www.vendor.example"
   Private Const M_COMPANY As String = "Sample Software"
   Private Const M_PRODUCTNAME As String = "SOAPSimulator"
   Private Const MAX_CONNECTIONS As Int32 = 100
   Private Const ENTERPRISE_UPGRADE As String = "This feature is available by upgrading to SOAPSimulator Enterprise Edition.  Please visit http://www.vendor.example to obtain SOAPSimulator Enterprise Edition."

   ''' <summary>
   ''' These label and tooltip pairs describe the two states of the schema fields. Per their own
   ''' text, the enabled state builds the response from schema field settings and the disabled state
   ''' takes the XML tab's document as written. Constants here with no access modifier are Private
   ''' by default.
   ''' </summary>
   Const SCHEMAFIELDS_ENABLED As String = "Synchronized with XML tab"
   Const SCHEMAFIELDS_ENABLED_TOOLTIP As String = "Schema fields are enabled.  SOAP response will be generated from schema field parameter and structure settings.  (Click icon to disable)"
   Const SCHEMAFIELDS_DISABLED As String = "Not Synchronized with XML tab"
   Const SCHEMAFIELDS_DISABLED_TOOLTIP As String = "Schema fields are disabled.  Response document is specified explicitly on the XML tab.  (Click icon to enable)"
   ''' <summary>
   ''' PROJECT_POLICY_INDEX, PROJECT_SERVICES_INDEX and PROJECT_XMLTEST_INDEX all hold 1. Used
   ''' against the same collection they address the same position, so changing one leaves the other
   ''' two pointing where they did before.
   ''' </summary>
   Const PROJECT_LISTENER_INDEX As Int32 = 0
   Const PROJECT_POLICY_INDEX As Int32 = 1
   Const PROJECT_DOCUMENTS_INDEX As Int32 = 2
   Const PROJECT_SERVICES_INDEX As Int32 = 1
   Const PROJECT_XMLTEST_INDEX As Int32 = 1

   Const MAX_DISPLAYURL = 150

#End Region

#Region " CrystalReport object declaration "

   ''' <summary>
   ''' Each ReportDocument is Nothing until a report is loaded into it. ReportDocument is a
   ''' disposable component, so assigning a new report to one of these fields without closing or
   ''' disposing the old one leaves the old engine resources until finalization.
   ''' </summary>
   Private QAStatsObject As CrystalDecisions.CrystalReports.Engine.ReportDocument
   Private QASummaryReport As CrystalDecisions.CrystalReports.Engine.ReportDocument
   Private QADetailsReport As CrystalDecisions.CrystalReports.Engine.ReportDocument
   Private ResponseTimesWithServerObject As CrystalDecisions.CrystalReports.Engine.ReportDocument
   Private WSI11SummaryObject As CrystalDecisions.CrystalReports.Engine.ReportDocument
   Private WSI11DetailedObject As CrystalDecisions.CrystalReports.Engine.ReportDocument
   Private VulnerabilitySummaryObject As CrystalDecisions.CrystalReports.Engine.ReportDocument
   Private PerformanceTPSReport As CrystalDecisions.CrystalReports.Engine.ReportDocument
   Private PerformanceThroughputReport As CrystalDecisions.CrystalReports.Engine.ReportDocument
   Private PerformanceSummaryReport As CrystalDecisions.CrystalReports.Engine.ReportDocument

#End Region

#Region "Member Variables"

   ''' <summary>
   ''' Shared means one value for the whole process, not one per form. It outlives any single
   ''' frmMain instance and is visible to every instance.
   ''' </summary>
   Private Shared m_Splash As SplashEnterprise
   ''' <summary>
   ''' A Mutex is owned by the thread that acquires it and must be released by that same thread. If
   ''' the owning thread ends without releasing it, the next waiter gets an AbandonedMutexException.
   ''' </summary>
   Private m_Mutex As System.Threading.Mutex
   Private m_ViewProfile As MeltaNex.UIViewProfile.ViewProfile
   ''' <summary>
   ''' Public, so other classes in the program can read or replace the DIME attachment collection
   ''' directly. It is Nothing until a collection is assigned.
   ''' </summary>
   Public m_DimeCollection As wse.Dime.DimeAttachmentCollection
   Private m_SelectResponseVariable As SelectResponseVariable
   ''' <summary>
   ''' Hashtable rejects a Nothing key. Add throws ArgumentException on a key that is already
   ''' present, while the indexer setter silently overwrites. Reading a missing key through the
   ''' indexer returns Nothing instead of throwing.
   ''' </summary>
   Public M_CertPasswordHash As Hashtable

   Private m_ActiveSyntaxEditor As ActiproSoftware.SyntaxEditor.SyntaxEditor
   Private m_ActiveResponseSyntaxEditor As ActiproSoftware.SyntaxEditor.SyntaxEditor
   ''' <summary>
   ''' Typed as Object, so with Option Strict Off any member call on it is bound at run time. A call
   ''' to a member the held object lacks throws MissingMemberException at that point, not at compile
   ''' time.
   ''' </summary>
   Private m_ActiveTextControl As Object
   Private m_Initializing As Boolean
   Private m_WSDLProjectType As WSDLProject ' 0 = General WSDL, 1 = Soap WSDL
   ''' <summary>
   ''' ArrayList stores items as Object. Each read has to be converted to the expected type, and a
   ''' wrong type only shows up as an InvalidCastException at that read.
   ''' </summary>
   Private m_RecentProjects As ArrayList
   Private m_GeneralWSDLLastObject As Object
   ''' <summary>
   ''' The same Hashtable key rules apply to these three tables. Two of them are Public, so other
   ''' classes can add or remove entries directly and counts can change outside this form.
   ''' </summary>
   Private m_RVHash As Hashtable
   Public m_RVHashSync As Hashtable
   Public m_GlobalVariableHash As Hashtable
   Private m_Activated As Boolean
   Private m_WSDLUpgradeInProgress As Boolean
   Private m_Fingerprint As String
   Private m_stop As Boolean
   ''' <summary>
   ''' Int32 fields start at 0, which is also a valid first tab index. A stored 0 alone cannot mean
   ''' that no tab was recorded.
   ''' </summary>
   Private m_PreviousRequestTab As Int32
   Private m_PreviousResponseTab As Int32
   Private m_VariableSelector As xmlpanel.VariableSelector
   Private m_ActiveTag As Object
   Private m_WSDLFile As String
   Private m_DisableResponseSyntax As Boolean
   Private m_SaveResponseSyntax As String
   Private m_TestCaseTasksRef As XMLTaskCollection
   Private m_TestCaseResponseTasksRef As XMLTaskCollection
   ''' <summary>
   ''' An enum field starts at whichever member has the value 0 until it is assigned. The same holds
   ''' for the other enum-typed fields below.
   ''' </summary>
   Private m_SchemaViewFilter As SchemaFieldsViewEnum
   Private m_StatusBarText As String
   Private m_WSDLLoading As Boolean

   ''' <summary>
   ''' String fields start as Nothing, not as an empty string. VB's = operator treats Nothing and ""
   ''' as equal, but calling Length or any other member on a Nothing string throws
   ''' NullReferenceException.
   ''' </summary>
   Public m_CurrentWSDL As String
   Public m_CurrentXML As String
   Public m_CurrentService As String
   Public m_CurrentOperation As String
   ''' <summary>
   ''' Defaults to 0, the same as the first service or operation. Until it is assigned it silently
   ''' refers to the first entry rather than to none.
   ''' </summary>
   Private m_CurrentOperationIndex As Int32
   Private m_CurrentServiceIndex As Int32
   Private m_CurrentTestCase As String
   Private m_SelectedXMLControlID As String
   Private m_RestValues As String
   Private m_PreviousTestCase As String
   Private m_NumTestCases As Int32
   Private m_XMLFile As String
   Private m_StatsFile As String
   Private m_UseEntryHelper As Boolean
   Private m_EntryHelper As ContextMenu
   Private m_ArrayHelper As ContextMenu
   Private m_ActiveArrayIcon As Button ' dropdown button for entry helper
   Private m_FormEntryHelper As FormEntryHelp.FormEntryHelperMainCollection
   Private m_RequestHeaders As MeltaNex.HTTPHeaderCollection
   Private m_RequestHeadersSent As MeltaNex.HTTPHeaderCollection
   Private m_InputHeaders As MeltaNex.HTTPHeaderCollection

   ''' <summary>
   ''' The flags below start False and the counter starts 0. Integer in VB is the same 32-bit type
   ''' as the Int32 used elsewhere here.
   ''' </summary>
   Private m_SelectedTestCaseNode As TreeNode ' Used to do progress info on selected node only.
   Private m_PCBlnStop As Boolean ' When true thread 1 will quit
   Private m_PCBlnStarted As Boolean  ' Used to start the second (progress bar) thread after first one started
   Private m_PCIntChecking As Integer ' Used as a counter to display progress bar


   Private M_FilterDialogActive As Boolean

   Private M_URIChanging As Boolean

   Private m_ResponseCriteria As RenbeTor.ExpectedResponse

   Private M_RuntimeVariables As xmlpanel.ResponseVariableCollection

   ''' <summary>
   ''' Both start at 0, which is the first row and first sub-item. A fresh form therefore behaves as
   ''' if position (0, 0) was the last one touched.
   ''' </summary>
   Private m_lastItem As Integer
   Private m_lastSubItem As Integer
   Private m_isDirty As Boolean
   Private m_runningReport As Boolean
   Private m_PreviousProjectIndex As Int32
   ''' <summary>
   ''' These byte arrays are Nothing until assigned. Reading Length or indexing them before
   ''' assignment throws, and an empty array is a different state from Nothing. Being Public, they
   ''' can be replaced from any class in the assembly.
   ''' </summary>
   Public m_X509() As Byte
   Public m_X509PrivateKey() As Byte
   Public m_AliasMap As GarvaZa.KeyMapCollection
   Public m_AliasDN As String
   Private m_bRunning As Boolean
   ''' <summary>
   ''' A Double field starts at 0.0, so an elapsed time read before any measurement is recorded
   ''' reports zero rather than failing.
   ''' </summary>
   Private m_ElapsedTime As Double
   Private m_StopWatch As automation.StopWatch

   Private m_SoapRequestMime As String
   ''' <summary>
   ''' One of the two MIME strings is Private and the other Public. Only the response value can be
   ''' set from outside this form; both start as Nothing.
   ''' </summary>
   Public m_SoapResponseMime As String

   Private m_CurrentAAFRoot As String  'Name of tests folder
   Private m_CurrentAAFGroup As String 'Technology under tests
   Private m_AAFItemSaveEnabled As Boolean
   Private m_AVDSaveEnabled As Boolean
   Private m_AVDItemChanged As Boolean
   Private m_AAFItemSaveVisible As Boolean
   Private m_AVDItemSaveVisible As Boolean
   Private m_AVDImportEnabled As Boolean
   Private m_SCSaveEnabled As Boolean
   Private m_TreeSelectShortCircuit As Boolean
   Private m_ShowTestChangeConfirmation As Boolean

   Private m_AVDNewFolderEnabled As Boolean
   Private m_AVDNewDefinitionEnabled As Boolean
   Private m_AVDNewRootEnabled As Boolean

   Private m_AddTestCaseButtonEnabled As Boolean
   Private m_AddToTestGroupEnabled As Boolean
   Private m_BatchTestCaseButtonEnabled As Boolean
   Private m_SaveTestCaseButtonEnabled As Boolean
   Private m_RequestSyntaxKeyTyped As Boolean
   Private m_EnablePanelVisibleEvent As Boolean

   Private m_SaveTestCaseButtonVisible As Boolean
   Private m_ProjectSaveVisible As Boolean
   Private m_ProjectSaveAsVisible As Boolean
   Private m_ProjectLoadVisible As Boolean

   Private m_CurrentMainMenuIndex As MainMenuItem

   Private m_SOAPVersion As String
   Private m_WSI11Text As ArrayList
   Private m_WSIGridChanged As Boolean
   ''' <summary>
   ''' A TreeNode reference stays a valid object after the node is removed from its tree, but its
   ''' TreeView property then returns Nothing. Code holding this reference across tree changes
   ''' cannot assume the node is still displayed.
   ''' </summary>
   Private m_TreeNodeDrag As TreeNode
   Private m_ProjectFilePath As String
   Private m_CurrentDragState As DragStates
   Private m_ProjectSaveEnabled As Boolean
   Private m_UpdateReportDisabled As Boolean
   Private m_UpdateTestCaseEnabled As Boolean
   Private m_DisableTabStripRequestChange As Boolean
   Private m_SuccessCriteriaPopulated As Boolean
   Private m_ProjectPanelVisible As ProjectPanelVisible
   Private m_ProjectSelectDisabled As Boolean

   Private m_SHash As MeltaNex.Hash 'Holds System Profile
   Private m_GeneralWSDL As GeneralWSDL
   Private m_AddingBaseTestCases As Boolean
   Public m_DisableProjectRefresh As Boolean
   ''' <summary>
   ''' Public, so other classes can change the docking style directly. It starts at the enum's zero
   ''' member like the other enum fields.
   ''' </summary>
   Public m_RequestDockStyle As TabDockStyle
   Private m_RequestLogViewDockStyle As TabDockStyle
   Private m_ShowAdvanced As Boolean
   Private m_ShowResponseAdvanced As Boolean
   Private m_RequestAVDViewEnabled As Boolean
   Private m_RequestFormatXMLEnabled As Boolean
   Private m_RequestWrapEnabled As Boolean
   Private m_ResponseFormatXMLEnabled As Boolean
   Private m_ResponseWrapEnabled As Boolean
   Private m_RequestHeadersVisible As Boolean
   Private m_AuthenticationVisible As Boolean
   Private m_ResponseHeadersVisible As Boolean
   Private m_RequestLogViewHeadersVisible As Boolean
   Private m_ResponseLogViewHeadersVisible As Boolean
   Private m_ResponseVariableAddOptionEnabled As Boolean
   Private m_ResponseVariableDelOptionEnabled As Boolean
   Private m_RequestVariableAddOptionEnabled As Boolean
   Private m_RequestVariableDelOptionEnabled As Boolean
   Private m_findReplaceOptions As ActiproSoftware.SyntaxEditor.FindReplaceOptions
   ''' <summary>
   ''' Keys is a flags enumeration that packs the key code together with modifier bits. KeyCode and
   ''' Modifiers masks separate them, and comparing the whole value to a bare key fails whenever
   ''' Ctrl, Shift or Alt was held.
   ''' </summary>
   Private m_ViewSyntaxKeyData As System.Windows.Forms.Keys
   Private m_AbstractChanging As Boolean
   ''' <summary>
   ''' Same Hashtable key rules as above. The ArrayList that follows holds untyped items that must
   ''' be cast on every read.
   ''' </summary>
   Private m_SyntaxEditors As Hashtable
   Private m_RequestPanels As ArrayList
   Private m_WSDLProjectViewFilter As WSDLViewFilter
   Private m_WSIDisplayVisible As Boolean
   ''' <summary>
   ''' These settings strings start as Nothing like the other String fields. Code that splits or
   ''' parses them must allow for that before any value is stored.
   ''' </summary>
   Private m_AuthenticationSettings As String
   Private m_AuthenticationEnabled As Boolean
   Private m_RequestHeaderSettings As String
   Private m_RequestHeaderSentSettings As String
   Private m_ResponseHeaderSettings As String
   Private m_LogViewRequestHeaderSettings As String
   Private m_LogViewResponseHeaderSettings As String

#End Region

#Region "Optimization Properties"

   ''' <summary>
   ''' Public Shared, so it is reachable as frmMain.M_LoadProfile without an instance. One value is
   ''' shared by every form instance in the process.
   ''' </summary>
   Public Shared M_LoadProfile As automation.RuntimeServerCollection

#End Region

#Region "License key functions"

   ''' <summary>
   ''' Declare statements bind to their DLL at the first call, not when the form loads. A missing
   ''' DLL or entry point surfaces as DllNotFoundException or EntryPointNotFoundException at that
   ''' call. Declare without Ansi, Unicode or Auto marshals String arguments as ANSI.
   ''' </summary>
   Private Declare Function OpenIcon Lib "user32" (ByVal hwnd As IntPtr) As Long
   Private Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As IntPtr) As Long
   ''' <summary>
   ''' Used together with the two constants above, OpenProcess returns a handle whose requested
   ''' access must include PROCESS_QUERY_INFORMATION. GetExitCodeProcess then reports either the
   ''' exit code or STILL_ACTIVE.
   ''' </summary>
   Private Declare Function OpenProcess Lib "Kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As IntPtr
   Private Declare Function GetExitCodeProcess Lib "Kernel32" (ByVal hProcess As IntPtr, ByRef lpExitCode As Integer) As Long
   ''' <summary>
   ''' Sleep blocks the calling thread for the given number of milliseconds. Called on the UI
   ''' thread, it freezes painting and input for that whole time, and Windows Forms timers do not
   ''' tick during it.
   ''' </summary>
   Private Declare Sub Sleep Lib "Kernel32" (ByVal dwMilliseconds As Integer)
   ''' <summary>
   ''' Every entry point from here to the end of the block lives in ArmAccess.DLL, so each call
   ''' depends on that file being found on the process's DLL search path. Most return a single Byte,
   ''' and these declarations leave the meaning of that value to the caller.
   ''' </summary>
   Private Declare Function CheckCode Lib "ArmAccess.DLL" (ByVal Name As String, ByVal Code As String) As Byte
   Private Declare Function VerifyKey Lib "ArmAccess.DLL" (ByVal Name As String, ByVal Code As String) As Byte
   Private Declare Function InstallKey Lib "ArmAccess.DLL" (ByVal Name As String, ByVal Code As String) As Byte
   Private Declare Function InstallKeyLater Lib "ArmAccess.DLL" (ByVal Name As String, ByVal Code As String) As Byte
   Private Declare Function UninstallKey Lib "ArmAccess.DLL" () As Byte
   Private Declare Function SetDefaultKey Lib "ArmAccess.DLL" () As Byte
   Private Declare Function UpdateEnvironment Lib "ArmAccess.DLL" () As Byte
   Private Declare Function IncrementCounter Lib "ArmAccess.DLL" () As Byte
   Private Declare Function CopiesRunning Lib "ArmAccess.DLL" () As Long
   Private Declare Function ChangeHardwareLock Lib "ArmAccess.DLL" () As Byte
   Private Declare Function GetShellProcessID Lib "ArmAccess.DLL" () As Long
   Private Declare Function FixClock Lib "ArmAccess.DLL" (ByVal FixClockKey As String) As Byte
   Private Declare Function RawFingerprintInfo Lib "ArmAccess.DLL" (ByVal Item As Long) As Long
   Private Declare Function SetUserString Lib "ArmAccess.DLL" (ByVal Which As Long, ByVal Str As String) As Byte
   ''' <summary>
   ''' A String return from a Declare is marshalled from a native ANSI character pointer into a new
   ''' managed string. Changing the returned string does not change anything held by the DLL.
   ''' </summary>
   Private Declare Function VBGetUserString Lib "ArmAccess.DLL" (ByVal Which As Long) As String
   Private Declare Function WriteHardwareChangeLog Lib "ArmAccess.DLL" (ByVal Filename As String) As Byte
   Private Declare Function ConnectedToServer Lib "ArmAccess.DLL" () As Byte
   Private Declare Function CallBuyNowURL Lib "ArmAccess.DLL" (ByVal ParentWindow As Long) As Byte
   ''' <summary>
   ''' An Object return type is marshalled as a COM VARIANT and converted to the matching managed
   ''' type. Callers get whatever type the variant held, or Nothing for an empty variant.
   ''' </summary>
   Private Declare Function ShowReminderMessage Lib "ArmAccess.DLL" (ByVal ParentWindow As Long) As Object
   Private Declare Function ShowReminderMessage2 Lib "ArmAccess.DLL" (ByVal ParentWindow As Long) As Object
   Private Declare Function ShowEnterKeyDialog Lib "ArmAccess.DLL" (ByVal ParentWindow As Long) As Byte
   Private Declare Function ExpireCurrentKey Lib "ArmAccess.DLL" () As Byte
   ''' <summary>
   ''' Alias gives the exported name that is looked up in the DLL, while ArmEnviron is the name code
   ''' uses. Public, so other classes can call it as frmMain.ArmEnviron.
   ''' </summary>
   Public Declare Function ArmEnviron Lib "ArmAccess.DLL" Alias "Environ" (ByVal Name As String) As String

   ''' <summary>
   ''' With DllImport the empty function body is never run; each call goes straight to the export
   ''' named by EntryPoint. A Boolean return is marshalled as a 4-byte Win32 BOOL by default, where
   ''' any nonzero value reads as True.
   ''' </summary>
   <System.Runtime.InteropServices.DllImport("SOAPSimulator.dll", EntryPoint:="EncryptKey")> _
   Private Shared Function EncryptKey() As Boolean
   End Function

#End Region

    ''' <summary>
    ''' These Public fields can be read and replaced from any class in the assembly. Each is Nothing
    ''' until something assigns it.
    ''' </summary>
    Public RecentCertificates As GarvaZa.KeyMapCollection
    Public m_WSI11 As LorbeDor.WSI11
    Public m_SoapLoad As automation.SoapLoad
    Public m_LoadMachines As automation.LoadMachineDetailsCollection
    Public RawResponse As String

    ''' <summary>
    ''' These menus and items lie outside the designer region and have no WithEvents. They are
    ''' Nothing until code creates them, and their Click handlers can only be attached with
    ''' AddHandler, not with Handles.
    ''' </summary>
    Public PContextMenu_Project As ContextMenu

    Public PContextMenu_WSDL As ContextMenu ' Used to load WSDL
    Public miWSDLRename As MenuItem
    Public miWSDLRemove As MenuItem
    Public miWSDLExport As MenuItem
    Public miWSDLSeparator As MenuItem
    Public miWSDLMoveUp As MenuItem
    Public miWSDLMoveDown As MenuItem
    Public miWSDLUpgrade As MenuItem
    Public miWSDLServiceLocations As MenuItem
    Public miWSDLGlobalReplace As MenuItem
    Public miWSDLForceNillable As MenuItem
    Public miWSDLWSI11 As MenuItem
    Public menuWSDLExpandAll As MenuItem

#Region "Project Productivity Features"
    Public m_FirstRequest As Boolean
    Private m_AgentServicePort As Object
    ''' <summary>
    ''' TcpListener accepts connections only between Start and Stop. If a thread is blocked in
    ''' AcceptTcpClient, calling Stop makes that call throw a SocketException, which the thread has
    ''' to catch to end cleanly.
    ''' </summary>
    Private m_AgentListener As System.Net.Sockets.TcpListener
    ''' <summary>
    ''' A Thread is a foreground thread unless IsBackground is set before Start. A foreground thread
    ''' still running keeps the process alive after the form closes.
    ''' </summary>
    Private m_AgentListenerThread As System.Threading.Thread
    Private m_MachineDetails As automation.LoadMachineDetails
    Private m_ActiveGridLog As FlexCell.Grid
    Private m_ShowAmazonS3Dialog As Boolean
    ''' <summary>
    ''' Point is a structure, so this field starts at (0, 0) rather than Nothing, and assigning it
    ''' copies the value.
    ''' </summary>
    Private m_SaveScrollLocation As Point
    ''' <summary>
    ''' Shared, so the log path is held once for the process and seen by every instance of the form.
    ''' </summary>
    Private Shared m_LogFilePath As String

#End Region


#Region "Project Batch Execution"

    Public m_Type As String
    Public m_CryptoEnabled As Boolean
    ''' <summary>
    ''' These counts start at 0 like any Int32. A batch run configured from them before assignment
    ''' sees zero threads, iterations and clients.
    ''' </summary>
    Public m_TestThreads As Int32
    Public m_TestIterations As Int32
    Public m_TestClients As Int32
    Public m_WMI As automation.WMIMachineInfo
    Public m_SemanticParser As SemanticXmlParser
#End Region

    Public PContextMenu_XML As ContextMenu
    Public PContextMenu_Service As ContextMenu
    Public PContextMenu_Operation As ContextMenu
    Public PContextMenu_TestCase As ContextMenu
    Public PContextMenu_TestCaseProject As ContextMenu
    Public PContextMenu_Policy As ContextMenu ' Removed on project 2.0.0.  Used to create initial policy.
    Public PContextMenuDocuments As ContextMenu
    Public PContextMenuExpandAllNodes As ContextMenu

    Private PContextMenuParameterize As MenuItem 'Toggle Off the parameterize menu item
    Private PContextMenuSelectCF As MenuItem
    Private PContextMenuSelectRV As MenuItem
    Private PContextMenuAutoFill As MenuItem
    Private PContextMenuFillSeries As MenuItem
    Private PContextMenuEntryRecall As MenuItem

    Private miPolicyTaskCopy As MenuItem
    Private miPolicyTaskPaste As MenuItem
    Private miParameterize As MenuItem 'Toggle Off the parameterize menu item
    Private miSelectCF As MenuItem
    Private miSelectRV As MenuItem
    Private miAutoFill As MenuItem
    Private miEntryRecall As MenuItem

    Public miOperationAddTC As MenuItem
    Public miOperationAddXMLTC As MenuItem
    Public miOperationSeparator As MenuItem
    Public miOperationPasteTC As MenuItem
    Public miOperationRemove As MenuItem

    Public miTestCasePanelLayoutSeparator As MenuItem

    Public miOperationSeparator1 As MenuItem
    Public miOperationMoveUp As MenuItem
    Public miOperationMoveDown As MenuItem
    Public miTestCaseRemove As MenuItem
    Public miTestCaseRename As MenuItem
    Public miTestCaseSeparator As MenuItem
    Public miTestCaseSeparator2 As MenuItem
    Public miTestCaseSeparator4 As MenuItem
    Public miTestCaseSeparator5 As MenuItem
    Public miTestCaseMoveUp As MenuItem
    Public miTestCaseMoveDown As MenuItem
    Public miTestCaseComments As MenuItem
    Public miTestCaseEnable As MenuItem
    Public miTestCaseDisable As MenuItem
    Public miTestCaseClone As MenuItem

    Public miTestCaseCopy As MenuItem
    Public miTestCaseCopyAll As MenuItem
    Public miTestCaseCopySeparator As MenuItem
    Public miTestCaseCopyAuthentication As MenuItem
    Public miTestCaseCopyTasks As MenuItem
    Public miTestCaseCopySchemaFieldValue As MenuItem
    Public miTestCaseCopySuccessCriteria As MenuItem
    Public miTestCasePaste As MenuItem
    Public miTestCasePasteAuthentication As MenuItem
    Public miTestCasePasteTasks As MenuItem
    Public miTestCasePasteSchemaFieldValue As MenuItem
    Public miTestCasePasteSuccessCriteria As MenuItem
    Public miTestCasePopulate As MenuItem
    Public miTestCasePopulateAllData As MenuItem
    Public miTestCasePopulateSeparator As MenuItem
    Public miTestCasePopulateDateData As MenuItem
    Public miTestCasePopulateEnumData As MenuItem
    Public miTestCasePopulateGeneralData As MenuItem
    Public miTestCasePopulateElements As MenuItem
    Public miTestCasePopulateElementsEnable As MenuItem
    Public miTestCasePopulateElementsDisable As MenuItem
    Public miTestCasePopulateAttributes As MenuItem
    Public miTestCasePopulateAttributesEnable As MenuItem
    Public miTestCasePopulateAttributesDisable As MenuItem
    Public miTestCasePopulateArray As MenuItem
    Public miTestCasePopulateArrayEnable As MenuItem
    Public miTestCasePopulateArrayDisable As MenuItem

    ''' <summary>
    ''' Shared serializer fields let one XmlSerializer per type be reused for the life of the
    ''' process instead of building a new one for each Serialize or Deserialize call. They are
    ''' Nothing until first assigned.
    ''' </summary>
    Private Shared m_ProjectSerializer As System.Xml.Serialization.XmlSerializer
    Private Shared m_ResultSerializer As System.Xml.Serialization.XmlSerializer
    Private Shared m_LoadProfileSerializer As System.Xml.Serialization.XmlSerializer

   End Class
