Imports System.Threading
Imports FentaVan.XMLPanelControls
Imports System.Xml
Imports SOAPSimulatorProjectClass
Imports FentaVan.WSDL
Imports FlexCell
Imports ActiproSoftware.TabStripPanel
Imports ActiproSoftware.UIStudio.Dock
Imports FentaVan.AVD
Imports RenbeTor
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports SOAPSimulatorReporting
Imports FentaVan.Utils

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Members take the default values 0 to 2 in declaration order, so Idle is also the value of an
    ''' uninitialized variable of this type.
    ''' </summary>
    Private Enum DragStates
        Idle
        Move
        Copy
    End Enum

    ''' <summary>
    ''' Thirteen choices numbered 0 to 12 by position. Adding a member anywhere but the end
    ''' renumbers every later one, which matters wherever these values are stored or compared as
    ''' integers.
    ''' </summary>
    Private Enum ProjectPanelVisible
        Parameter
        WSI11
        TestManager
        ViewDocument
        Vulnerability
        GeneralWSDLInfo
        WSDLPolicySettings
        WSDLDataSources
        ProjectLibraries
        BatchParameter
        RestQuery
        RecentProjectsAndWSDLs
        NetworkListener
    End Enum

    Private Enum GeneralWSDL
        WSDL
        Service
        Operation
        Documents
        WSDLDocs
        SchemaDocs
        WSDLServices
        BatchXML
        ''' <summary>
        ''' INTRO is pinned to 50 while the members above take 0 to 7, so code converting integers
        ''' to this enum must treat 50 as INTRO and 8 to 49 as matching no member.
        ''' </summary>
        INTRO = 50
    End Enum

    ''' <summary>
    ''' ShowProjectPanel takes these values. The success-criteria link passes CustomXMLPanel (7) and
    ''' the operation panel's parameter-query action passes Grid (3), so reordering members changes
    ''' the numbers those callers send.
    ''' </summary>
    Private Enum WSDLPanelTabIndex
        ProjectLinks
        NetworkListener
        GlobalPolicy
        Grid
        RecentProjects
        ServicePanel
        OperationPanel
        CustomXMLPanel

    End Enum

    ''' <summary>
    ''' Values are explicit and not in declaration order. Sorted by value they run WSDL 10,
    ''' WSDLANALYSIS 11, GOVERNANCE 12, LOG 13, AAF 14, which is also the order [Enum].GetValues
    ''' returns.
    ''' </summary>
    Public Enum MainMenuItem
        WSDL = 10
        GOVERNANCE = 12
        LOG = 13
        WSDLANALYSIS = 11
        AAF = 14

    End Enum

    Public Enum WSDLProject
        WSDL
        Service
        Operation
        TestCase

    End Enum

    ''' <summary>
    ''' Request tabs put XML at 0, while TabResponseIndex below puts Fields first, so its XML is 1.
    ''' The two enums are not interchangeable even where member names match.
    ''' </summary>
    Public Enum TabRequestIndex
        XML
        Tasks
        RuntimeVariables
        SuccessCriteria
    End Enum

    Private Enum TabResponseIndex
        Fields
        XML
        Tasks
        RuntimeVariables
    End Enum

    Private Enum WSDLViewFilter
        All
        Operation
        TestCase
        Documents
    End Enum

    Private Enum SchemaFieldsViewEnum
        All
        Filtered
    End Enum

    Public Enum TabDockStyle
        Tabbed
        Vertical
        Horizontal
    End Enum

    Public Enum GridOutputType
        Excel
        HTML
        NormalizedXML
        CSV

    End Enum

#Region "XPath Generator"

    Private Sub XpathSelector_ItemChanged()
    End Sub

#End Region

#Region "Service Panel"

#End Region

#Region "Network Listener"

#End Region

#Region "Codigo Demo Version "

    Private Sub ServerListenerChangedHandler()

    End Sub

#End Region

#Region "Validate WSDL Document"



#End Region

    Private Sub Label17_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TabControlWSDLSuites_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


#Region "Operations Tab Clicked"


#End Region

    Private Sub ToolStripButtonPopupInputXpath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CType(RuleViewer.Controls.Find("XpathSelector", True)(0), XpathSelectorPanel).ShowControl()

    End Sub

    ''' <summary>
    ''' Checks Edit whenever Load Sample is unchecked, so one of the two input modes is selected
    ''' after this click. It never unchecks either option.
    ''' </summary>
    Private Sub TSMInputSchemaGenerator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If TSMInputLoadSample.Checked = False Then

            TSMInputEdit.Checked = True

        End If
    End Sub

    ''' <summary>
    ''' Load Sample and Edit behave as a mutually exclusive pair, since each click handler checks
    ''' its own item and clears the other. For example, clicking Load Sample leaves Sample checked
    ''' and Edit cleared.
    ''' </summary>
    Private Sub TSMInputLoadSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TSMInputLoadSample.Checked = True
        TSMInputEdit.Checked = False
    End Sub

    Private Sub TSMInputEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TSMInputLoadSample.Checked = False
        TSMInputEdit.Checked = True

    End Sub

    Private Sub TSMEditHeaders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Label17_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

#Region "Set SSLTest"
    Private Sub SetSSLTest()

    End Sub

#End Region

    ''' <summary>
    ''' Opens the listeners of the selected WSDL or custom group in the container, for the user to
    ''' set; a group that has none gets its first one here.
    ''' </summary>
    Private Sub lbLinkNetworkListener_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim Listeners As RenbeTor.ServerListenerSettingsCollection = Project.SelectedNode.Tag.ServerListeners
        If Listeners.Count = 0 Then Listeners.Add(New RenbeTor.ServerListenerSettings With {.Name = Project.SelectedNode.Text})
        ServerListenerContainer.Controls.Find("PanelControls", True)(0).Controls.Clear()
        ServerListenerContainer.UpdateData(Listeners)
        UpdateNetworkListenerLink()
    End Sub

    ''' <summary>
    ''' Shows the Network Listener panel while a WSDL or custom group is selected, with its
    ''' listeners' summary as the link.
    ''' </summary>
    Private Sub UpdateNetworkListenerLink()
        Dim Node As TreeNode = Project.SelectedNode
        PanelNetworkListenerLink.Visible = Node IsNot Nothing AndAlso (TypeOf Node.Tag Is RenbeTor.WSDL OrElse TypeOf Node.Tag Is RenbeTor.CustomXML)
        If PanelNetworkListenerLink.Visible Then lbLinkNetworkListener.Text = "Network Listeners: " & Node.Tag.ServerListeners.GetTooltipText().Replace(vbCrLf, ", ")
    End Sub


    ''' <summary>
    ''' Refreshes the network-listener link on every item change in the listener container.
    ''' </summary>
    Private Sub ServerListenerContainer_ItemChanged()
        UpdateNetworkListenerLink()
    End Sub

#Region "Navigation"


#End Region

    ''' <summary>
    ''' The navigation enum holds no Grid section, so no section has a case here; every section
    ''' value passes through the Select with no effect.
    ''' </summary>
    Private Sub ProjectMainNavigate_NavigateEvent(ByVal Section As SimulatorMainNavigationOptions.SimulatorMainNavidateEnum)
        Select Case Section
            Case Else
        End Select

    End Sub

#Region "Grid Output"


#End Region

#Region "Success Criteria Link"

    ''' <summary>
    ''' Switches panels through ShowProjectPanel, the same entry point the operation panel's
    ''' navigation uses.
    ''' </summary>
    Private Sub lbSuccessCriteriaLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowProjectPanel(WSDLPanelTabIndex.CustomXMLPanel)
    End Sub

    Private Sub lbSuccessCriteriaLink_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The Font constructor keeps the current family and size and replaces the whole style with
        ' Underline.
        lbSuccessCriteriaLink.Font = New Font(lbSuccessCriteriaLink.Font, FontStyle.Underline)
    End Sub


    ''' <summary>
    ''' FontStyle.Regular clears every style bit, not only underline, so any bold or italic set on
    ''' the label is lost once the pointer has passed over it.
    ''' </summary>
    Private Sub lbSuccessCriteriaLink_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lbSuccessCriteriaLink.Font = New Font(lbSuccessCriteriaLink.Font, FontStyle.Regular)

    End Sub
#End Region


#Region "Show Project Panel"
    Private Sub ShowProjectPanel(ByVal TabIndex As WSDLPanelTabIndex)
    End Sub

#End Region

#Region "Service Panel"
    ''' <summary>
    ''' Both action cases are empty, so this handler does nothing for any operation or action it
    ''' receives.
    ''' </summary>
    Private Sub ServicePanel_Navigation(ByVal Operation As RenbeTor.WSDL.WSDLOperation, ByVal Action As RenbeTor.WSDLServiceOperationItemPanel.WSDLServiceOperationPanelActions)


        Select Case Action
            Case WSDLServiceOperationItemPanel.WSDLServiceOperationPanelActions.BinaryQuery
            Case WSDLServiceOperationItemPanel.WSDLServiceOperationPanelActions.ParameterQueries


        End Select

    End Sub


#End Region

#Region "Operation Panel"

    ''' <summary>
    ''' The TestCase argument is not read. Only ParameterQueries has an effect, switching to the
    ''' grid panel, while BinaryQuery does nothing.
    ''' </summary>
    Private Sub OperationPanel_Navigation(ByVal TestCase As RenbeTor.WSDL.TestCase, ByVal Action As RenbeTor.WSDLOperationItemPanel.WSDLOperationPanelActions)
        Select Case Action
            Case WSDLOperationItemPanel.WSDLOperationPanelActions.BinaryQuery

            Case WSDLOperationItemPanel.WSDLOperationPanelActions.ParameterQueries
                ShowProjectPanel(WSDLPanelTabIndex.Grid)

        End Select


    End Sub


#End Region


    Private Sub ServicePanel_OverrideURI(ByVal ExistingPort As String)
    End Sub


    Private Sub XMLEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#Region "WSDL Export To Excel, Html and XML"


    Private Sub btnSetLogFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetReportFolder()

    End Sub

#End Region

    ''' <summary>Lets the user pick the folder of the results logs, then lists its logs.</summary>
    Private Sub SetReportFolder()
        If FolderBrowserDialog1.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        cbLogDirectory.Text = FolderBrowserDialog1.SelectedPath
        SetReportFileViewerPath()
    End Sub

#Region "Rename Schema"


#End Region

    Private Sub btnView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

#Region "Logging Context"


#End Region


    Private Sub TSMShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub TSMShowFiltered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TSMDefineFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub EditWSDLSchemaFieldFilter()

    End Sub
#Region "View Logs Context Menu Launch Events"

    ''' <summary>
    ''' Saves the project, puts a copy among the simulations of the server beside this program
    ''' (the "simulations" folder under its profilesdirectory setting) and starts the server.
    ''' </summary>
    Private Sub LaunchSimulationServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If String.IsNullOrEmpty(m_ProjectFilePath) AndAlso SaveFileDialog.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        SaveProject(If(String.IsNullOrEmpty(m_ProjectFilePath), SaveFileDialog.FileName, m_ProjectFilePath))
        Dim Server As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmMain).Assembly.Location), "SOAPSimulatorServer.exe")
        IO.File.Copy(m_ProjectFilePath, GetServerSimulationFile(Server), True)
        System.Diagnostics.Process.Start(Server)
    End Sub

    ''' <summary>Where the server started from ServerExe lists this project among its simulations.</summary>
    Private Function GetServerSimulationFile(ByVal ServerExe As String) As String
        Dim Setting As System.Configuration.KeyValueConfigurationElement = System.Configuration.ConfigurationManager.OpenExeConfiguration(ServerExe).AppSettings.Settings("profilesdirectory")
        Dim Profiles As String = If(Setting Is Nothing OrElse Setting.Value = "", "profiles", Setting.Value)
        Dim Folder As String = IO.Path.Combine(IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(ServerExe), Profiles)), "simulations")
        IO.Directory.CreateDirectory(Folder)
        Return IO.Path.Combine(Folder, IO.Path.GetFileNameWithoutExtension(m_ProjectFilePath) & ".xml")
    End Function
#End Region

    Private Sub cbEchoRequest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub



End Class
