Option Strict Off
Option Explicit On

Imports System.Xml.Serialization
Imports RenbeTor

''' <summary>
''' The project jobs of the editor that its menus name but no handler held: the project file
''' (new, load, save, save as, recent), the project tree and its context menus, the custom
''' groups, showing and keeping the selected test case, the licence menus and About.
''' </summary>
Partial Public Class frmMain

    ''' <summary>The simulation project being edited.</summary>
    Public M_Project As New SOAPSimulatorProjectClass.SOAPSimulatorProject

    ''' <summary>The test case shown in the rule viewer, whose edits are kept back into the project.</summary>
    Private m_ActiveTestCase As WSDL.TestCase

    ''' <summary>The test case copied with CopyTestCase, as XML, for PasteTestCase.</summary>
    Private m_CopiedTestCase As String

    Private m_RecentWSDLs As ArrayList

    Private Const REGISTRY_KEY As String = "Software\LanvabexSimulator\Editor"

    ''' <summary>Builds the tree's context menus and joins the menus that have no handler of their own.</summary>
    Private Sub InitializeProjectMenus()
        miWSDLRename = New MenuItem("Rename", AddressOf RenameNode)
        PContextMenu_WSDL = New ContextMenu(New MenuItem() {miWSDLRename})
        PContextMenu_XML = New ContextMenu(New MenuItem() {New MenuItem("Add Test Case", AddressOf AddTestCase), New MenuItem("Paste Test Case", AddressOf PasteTestCase), New MenuItem("Rename", AddressOf RenameNode)})
        miOperationAddTC = New MenuItem("Add Test Case", AddressOf AddTestCase)
        miOperationPasteTC = New MenuItem("Paste Test Case", AddressOf PasteTestCase)
        miOperationSeparator = New MenuItem("-")
        miOperationRemove = New MenuItem("Remove Operation", AddressOf RemoveOperation)
        PContextMenu_Operation = New ContextMenu(New MenuItem() {miOperationAddTC, miOperationPasteTC, miOperationSeparator, miOperationRemove})
        miTestCaseRename = New MenuItem("Rename", AddressOf RenameNode)
        miTestCaseCopy = New MenuItem("Copy", AddressOf CopyTestCase)
        miTestCasePaste = New MenuItem("Paste", AddressOf PasteTestCase)
        miTestCaseSeparator = New MenuItem("-")
        miTestCaseRemove = New MenuItem("Remove", AddressOf RemoveTestCase)
        PContextMenu_TestCase = New ContextMenu(New MenuItem() {miTestCaseRename, miTestCaseCopy, miTestCasePaste, miTestCaseSeparator, miTestCaseRemove})

        AddHandler ClearProjectToolStripMenuItem.Click, AddressOf ClearProject_Click
        AddHandler LoadProjectToolStripMenuItem.Click, AddressOf LoadProject_Click
        AddHandler SaveProjectToolStripMenuItem.Click, AddressOf SaveProject_Click
        AddHandler SaveProjectAsToolStripMenuItem.Click, AddressOf SaveProjectAs_Click
        AddHandler ExitToolStripMenuItem.Click, AddressOf Exit_Click
        AddHandler ToolStripMenuItemNewCustomSimulationGroup.Click, AddressOf NewCustomSimulationGroup_Click
        AddHandler TSMINewCustomSimulationGroup.Click, AddressOf NewCustomSimulationGroup_Click
        AddHandler LeaseLicenseKeyToolStripMenuItem.Click, AddressOf LeaseLicense_Click
        AddHandler AboutToolStripMenuItem.Click, AddressOf About_Click
        AddHandler Project.AfterSelect, AddressOf Project_AfterSelect
        AddHandler btnApplyFilter.Click, AddressOf cbLogFilter_SelectedValueChanged

        m_RecentProjects = ReadRecentList("RecentProjects")
        m_RecentWSDLs = ReadRecentList("RecentWSDLs")
        SetRecentMenus()
        RefreshProject()
    End Sub

#Region "Project file"

    Private Sub ClearProject_Click(ByVal sender As Object, ByVal e As EventArgs)
        M_Project = New SOAPSimulatorProjectClass.SOAPSimulatorProject
        m_ProjectFilePath = ""
        RefreshProject()
    End Sub

    Private Sub LoadProject_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If odlgFileNames.ShowDialog(Me) = DialogResult.OK Then LoadProject(odlgFileNames.FileName)
        Catch ex As Exception
            MeltaNex.Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

    Private Sub SaveProject_Click(ByVal sender As Object, ByVal e As EventArgs)
        If String.IsNullOrEmpty(m_ProjectFilePath) Then
            SaveProjectAs_Click(sender, e)
        Else
            SaveProject(m_ProjectFilePath)
        End If
    End Sub

    Private Sub SaveProjectAs_Click(ByVal sender As Object, ByVal e As EventArgs)
        If SaveFileDialog.ShowDialog(Me) = DialogResult.OK Then SaveProject(SaveFileDialog.FileName)
    End Sub

    Private Sub Exit_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Shared Function ProjectSerializer() As XmlSerializer
        If m_ProjectSerializer Is Nothing Then m_ProjectSerializer = New XmlSerializer(GetType(SOAPSimulatorProjectClass.SOAPSimulatorProject))
        Return m_ProjectSerializer
    End Function

    ''' <summary>Reads a project file into the editor and puts it first among the recent projects.</summary>
    Public Sub LoadProject(ByVal FileName As String)
        KeepActiveTestCase()
        Using Reader As New IO.StreamReader(FileName)
            M_Project = CType(ProjectSerializer().Deserialize(Reader), SOAPSimulatorProjectClass.SOAPSimulatorProject)
        End Using
        M_Project.Initialize()
        m_ProjectFilePath = FileName
        AddRecent(m_RecentProjects, "RecentProjects", FileName)
        RefreshProject()
    End Sub

    ''' <summary>Writes the project, with the edits of the shown test case, to a file.</summary>
    Public Sub SaveProject(ByVal FileName As String)
        KeepActiveTestCase()
        Using Writer As New IO.StreamWriter(FileName)
            ProjectSerializer().Serialize(Writer, M_Project)
        End Using
        m_ProjectFilePath = FileName
        AddRecent(m_RecentProjects, "RecentProjects", FileName)
        Text = M_PRODUCTNAME & " - " & IO.Path.GetFileName(FileName)
    End Sub

#End Region

#Region "Recent projects and WSDLs"

    Private Function ReadRecentList(ByVal Name As String) As ArrayList
        Dim List As New ArrayList
        Using Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(REGISTRY_KEY)
            If Not Key Is Nothing Then
                For Each Item As String In CStr(Key.GetValue(Name, "")).Split(New Char() {"|"c}, StringSplitOptions.RemoveEmptyEntries)
                    List.Add(Item)
                Next
            End If
        End Using
        Return List
    End Function

    ''' <summary>Puts a file first in a recent list (at most MAX_REGISTRY entries) and stores the list.</summary>
    Private Sub AddRecent(ByVal List As ArrayList, ByVal Name As String, ByVal FileName As String)
        List.Remove(FileName)
        List.Insert(0, FileName)
        If List.Count > MAX_REGISTRY Then List.RemoveRange(MAX_REGISTRY, List.Count - MAX_REGISTRY)
        Using Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(REGISTRY_KEY)
            Key.SetValue(Name, String.Join("|", CType(List.ToArray(GetType(String)), String())))
        End Using
        SetRecentMenus()
    End Sub

    Private Sub SetRecentMenus()
        RecentProjectsToolStripMenuItem.DropDownItems.Clear()
        For Each Item As String In m_RecentProjects
            RecentProjectsToolStripMenuItem.DropDownItems.Add(Item, Nothing, AddressOf RecentProject_Click)
        Next
        RecentWSDLsToolStripMenuItem.DropDownItems.Clear()
        For Each Item As String In m_RecentWSDLs
            RecentWSDLsToolStripMenuItem.DropDownItems.Add(Item, Nothing, AddressOf RecentWSDL_Click)
        Next
    End Sub

    Private Sub RecentProject_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            LoadProject(CType(sender, ToolStripItem).Text)
        Catch ex As Exception
            MeltaNex.Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

    Private Sub RecentWSDL_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            AddWSDL(CType(sender, ToolStripItem).Text)
        Catch ex As Exception
            MeltaNex.Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

#End Region

#Region "Project tree"

    ''' <summary>
    ''' Shows the project in the tree: each service description with its services, operations and
    ''' test cases, then each custom simulation group with its test cases. Each node's Tag is its object.
    ''' </summary>
    Public Sub RefreshProject()
        Project.BeginUpdate()
        Project.Nodes.Clear()
        For Each Wsdl As WSDL In M_Project.ProjectWSDL
            Dim WNode As TreeNode = AddNode(Project.Nodes, Wsdl.GetDisplayName(), Wsdl, PContextMenu_WSDL)
            For Each Svc As WSDL.WSDLService In Wsdl.Service
                Dim SNode As TreeNode = AddNode(WNode.Nodes, Svc.Name, Svc, PContextMenu_Service)
                For Each Op As WSDL.WSDLOperation In Svc.Operation
                    Dim ONode As TreeNode = AddNode(SNode.Nodes, Op.Name, Op, PContextMenu_Operation)
                    For Each Tc As WSDL.TestCase In Op.Test
                        AddNode(ONode.Nodes, Tc.TestName, Tc, PContextMenu_TestCase)
                    Next
                Next
            Next
            WNode.ExpandAll()
        Next
        For Each Xml As CustomXML In M_Project.ProjectXML
            Dim XNode As TreeNode = AddNode(Project.Nodes, Xml.Name, Xml, PContextMenu_XML)
            For Each Tc As WSDL.TestCase In Xml.Tests
                AddNode(XNode.Nodes, Tc.TestName, Tc, PContextMenu_TestCase)
            Next
            XNode.Expand()
        Next
        Project.EndUpdate()
        UpdateNetworkListenerLink()
        If Not m_ActiveTestCase Is Nothing Then
            Dim Node As TreeNode = FindNode(Project.Nodes, m_ActiveTestCase)
            If Node Is Nothing Then ShowTestCase(Nothing) Else Project.SelectedNode = Node
        End If
    End Sub

    Private Function AddNode(ByVal Nodes As TreeNodeCollection, ByVal Text As String, ByVal Tag As Object, ByVal Menu As ContextMenu) As TreeNode
        Dim Node As TreeNode = Nodes.Add(Text)
        Node.Tag = Tag
        Node.ContextMenu = Menu
        Return Node
    End Function

    Private Function FindNode(ByVal Nodes As TreeNodeCollection, ByVal Tag As Object) As TreeNode
        For Each Node As TreeNode In Nodes
            If Node.Tag Is Tag Then Return Node
            Dim Found As TreeNode = FindNode(Node.Nodes, Tag)
            If Not Found Is Nothing Then Return Found
        Next
        Return Nothing
    End Function

    Private Sub Project_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs)
        ShowTestCase(TryCast(e.Node.Tag, WSDL.TestCase))
        ServerListenerContainer.Controls.Find("PanelControls", True)(0).Controls.Clear()
        UpdateNetworkListenerLink()
    End Sub

    ''' <summary>
    ''' Shows a test case in the rule viewer, and its response as a tree on the Document View tab,
    ''' after keeping the edits of the one shown before.
    ''' </summary>
    Private Sub ShowTestCase(ByVal Tc As WSDL.TestCase)
        KeepActiveTestCase()
        m_ActiveTestCase = Tc
        If Not Tc Is Nothing Then RuleViewer.UpdateSource(Tc)
        Try
            Call New TreeViewFunctions().ShowTree(Tc.Response, WSDLAnalysisTree)
        Catch
            WSDLAnalysisTree.Nodes.Clear()
        End Try
        PanelDocumentProcessDock.Visible = Not Tc Is Nothing
    End Sub

    ''' <summary>
    ''' Keeps what the rule viewer shows of the active test case in the project: the response, its
    ''' headers and status code, the request and credentials.
    ''' </summary>
    Private Sub KeepActiveTestCase()
        If m_ActiveTestCase Is Nothing Then Exit Sub
        RuleViewer.KeepTestCase()
    End Sub

    ''' <summary>Adds an empty custom simulation group, with one test case, to the project.</summary>
    Private Sub NewCustomSimulationGroup_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim Xml As New CustomXML
        Xml.Name = "Custom Simulation Group " & (M_Project.ProjectXML.Count + 1)
        Dim Tc As New WSDL.TestCase With {.TestName = "Test Case 1", .Format = WSDL.TestCase.TestCaseFormat.XML, .Parent = Xml}
        Xml.Tests.Add(Tc)
        M_Project.ProjectXML.Add(Xml)
        RefreshProject()
        Project.SelectedNode = FindNode(Project.Nodes, Tc)
    End Sub

    ''' <summary>The test cases of the operation or custom group a node stands for (or of its parent, for a test case).</summary>
    Private Function GetTestCollection(ByVal Node As TreeNode) As WSDL.TestCaseCollection
        If Node Is Nothing Then Return Nothing
        If TypeOf Node.Tag Is WSDL.TestCase Then Node = Node.Parent
        If TypeOf Node.Tag Is WSDL.WSDLOperation Then Return CType(Node.Tag, WSDL.WSDLOperation).Test
        If TypeOf Node.Tag Is CustomXML Then Return CType(Node.Tag, CustomXML).Tests
        Return Nothing
    End Function

    ''' <summary>A test case name not yet used in the collection: Base, or Base with the first free number.</summary>
    Private Function GetUniqueTestName(ByVal Tests As WSDL.TestCaseCollection, ByVal Base As String) As String
        Dim Name As String = Base, i As Integer = 1
        Do While Not FindTestByName(Tests, Name) Is Nothing
            i += 1
            Name = Base & " " & i
        Loop
        Return Name
    End Function

    Private Function FindTestByName(ByVal Tests As WSDL.TestCaseCollection, ByVal Name As String) As WSDL.TestCase
        For Each Tc As WSDL.TestCase In Tests
            If String.Compare(Tc.TestName, Name, True) = 0 Then Return Tc
        Next
        Return Nothing
    End Function

    ''' <summary>Reads a WSDL file into the project as a group with its services, operations and one test case per operation.</summary>
    Public Sub AddWSDL(ByVal FileName As String)
        Dim Description As System.Web.Services.Description.ServiceDescription
        Using Reader As New IO.StreamReader(FileName)
            Description = System.Web.Services.Description.ServiceDescription.Read(Reader)
        End Using
        Dim Wsdl As New WSDL
        Wsdl.Filename = If(M_Project.isUnique(FileName), MeltaNex.Utils.ExtractFilename(FileName), M_Project.GetUniqueName(FileName))
        Wsdl.Name = If(String.IsNullOrEmpty(Description.Name), Wsdl.Filename, Description.Name)
        For Each Service As System.Web.Services.Description.Service In Description.Services
            Dim Svc As New WSDL.WSDLService With {.Name = Service.Name}
            For Each Port As System.Web.Services.Description.Port In Service.Ports
                Dim Binding As System.Web.Services.Description.Binding = Description.Bindings(Port.Binding.Name)
                If Binding Is Nothing Then Continue For
                For Each BOp As System.Web.Services.Description.OperationBinding In Binding.Operations
                    Dim Exists As Boolean = False
                    For Each Op As WSDL.WSDLOperation In Svc.Operation
                        If Op.Name = BOp.Name Then Exists = True
                    Next
                    If Exists Then Continue For
                    Dim NewOp As New WSDL.WSDLOperation With {.Name = BOp.Name}
                    NewOp.Test.Add(New WSDL.TestCase With {.TestName = BOp.Name & " Test Case", .Parent = NewOp})
                    Svc.Operation.Add(NewOp)
                Next
            Next
            Wsdl.Service.Add(Svc)
        Next
        M_Project.ProjectWSDL.Add(Wsdl)
        AddRecent(m_RecentWSDLs, "RecentWSDLs", FileName)
        RefreshProject()
    End Sub

#End Region

#Region "Licence and About"

    Private Sub LeaseLicense_Click(ByVal sender As Object, ByVal e As EventArgs)
        LeaseLicense()
    End Sub

    Private Sub About_Click(ByVal sender As Object, ByVal e As EventArgs)
        Using Dialog As New About
            Dialog.ShowDialog(Me)
        End Using
    End Sub

#End Region

End Class
