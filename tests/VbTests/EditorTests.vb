' Tests drive the simulation editor's main form through reflection. xUnit builds one instance of
' this class per test, so each test gets a fresh, shown frmMain and its own temp folder, and
' Dispose removes both afterwards. Run calls a handler by name, Field reads a form property, Node
' walks the project tree by node texts, and Viewer finds a control inside RuleViewer. ModalWatcher
' answers the modal windows a job opens, so that a handler which calls ShowDialog returns instead
' of blocking the test. Most tests first load WriteWsdl's file, so their tree paths begin
' "QuoteService", "QuoteService".
Imports System.Reflection
Imports System.Xml.Serialization
Imports RenbeTor
Imports SOAPSimulatorEditor

''' <summary>The jobs of the simulation editor (008): project file, WSDL, project tree, test case rules, server launch, results, licence menus, XML tree, network listener.</summary>
Public Class EditorTests
    Implements IDisposable

    ''' <summary>
    ''' The "N" format gives a GUID without hyphens, so each test instance gets its own folder name
    ''' and tests don't share project or log files.
    ''' </summary>
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "EditorTests_" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' The form is created together with the test instance and shown in the constructor.
    ''' </summary>
    Private ReadOnly Editor As New frmMain

    Public Sub New()
        ' Reading a WSDL loads System.Web, which under mono swaps the process's configuration system
        ' for the web one (no appSettings): let Logging read its level from the test config first.
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(MeltaNex.Logging).TypeHandle)
        ' The folder is created before any test writes its WSDL, project or log file into it.
        Directory.CreateDirectory(Dir)
        ' The tests assert Visible on panels such as PanelDocumentProcessDock and
        ' PanelNetworkListenerLink. In WinForms a control on a hidden form reports Visible as
        ' False, so the form must be shown.
        Editor.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Exit_Click may already have disposed the form. Calling Dispose again on a Form has no
        ' further effect.
        Editor.Dispose()
        ' The recursive delete removes every WSDL, project and log file the test wrote.
        Directory.Delete(Dir, True)
    End Sub

    ' ---- helpers ----

    ''' <summary>Answers the modal windows a job opens: records each form's type name (message boxes as "Msg: " and their text) and cancels it.</summary>
    Private Class ModalWatcher
        Implements IDisposable
        ''' <summary>
        ''' Holds one entry per modal window, in the order the timer found them. Tests check either
        ''' Single() or an exact sequence.
        ''' </summary>
        Public Seen As New List(Of String)
        ''' <summary>
        ''' Starts with the forms open before the watch began and gains each form once it is
        ''' handled. A window is therefore recorded only once, and forms that were already open are
        ''' never cancelled.
        ''' </summary>
        Private ReadOnly Before As New List(Of Form)
        ''' <summary>
        ''' A WinForms Timer ticks on the UI thread. It also fires inside the nested message loop
        ''' that ShowDialog runs, which is how it reaches a dialog the test's own call is waiting
        ''' on.
        ''' </summary>
        Private WithEvents T As New Timer With {.Interval = 100}
        Public Sub New()
            Before.AddRange(Application.OpenForms.Cast(Of Form))
            T.Start()
        End Sub
        Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles T.Tick
            ' The snapshot is taken with ToList because cancelling a form closes it, and that
            ' changes OpenForms while the loop runs.
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                ' Hidden and non-modal windows are skipped. A modeless window a job opens, such as
                ' the report viewer, stays open for the test to inspect.
                If Before.Contains(f) OrElse Not f.Visible OrElse Not f.Modal Then Continue For
                Before.Add(f)
                ' A message box form is recognised by its type name, and its text is read from its
                ' non-public msgbox_text field. Any other dialog is recorded by its type name,
                ' e.g. "Activation".
                Seen.Add(If(f.GetType().Name = "MessageBoxForm", "Msg: " & CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)), f.GetType().Name))
                ' Setting DialogResult on a modal form ends its ShowDialog with Cancel, so the
                ' job's code carries on.
                f.DialogResult = DialogResult.Cancel
            Next
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            ' The timer is stopped before it is disposed, so no tick runs once the Using block
            ' ends.
            T.Stop()
            T.Dispose()
        End Sub
    End Class

    Private Function Run(ByVal Name As String, ParamArray Args() As Object) As Object
        ' Takes the first method, public or private, whose name and parameter count match.
        ' Handlers are called as (sender, e) pairs, and Run("SetReportFileViewerPath") with no
        ' arguments picks the zero-parameter overload. Anything the handler throws reaches the
        ' test wrapped in a TargetInvocationException.
        Dim M As MethodInfo = GetType(frmMain).GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).First(Function(x) x.Name = Name AndAlso x.GetParameters().Length = Args.Length)
        ' For a Sub the result is Nothing. GetServerSimulationFile returns the path that the
        ' launch test reads.
        Return M.Invoke(Editor, Args)
    End Function

    Private Function Field(ByVal Name As String) As Object
        ' Reads a property rather than a field, because Visual Basic exposes WithEvents control
        ' variables as properties. The result is Object, so callers reach members such as Nodes or
        ' SelectedNode through late binding.
        Return GetType(frmMain).GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Editor)
    End Function

    Private Function Node(ByVal ParamArray Texts() As String) As TreeNode
        ' The search starts from the root nodes of the Project tree.
        Dim Nodes As TreeNodeCollection = Field("Project").Nodes, Found As TreeNode = Nothing
        For Each T As String In Texts
            ' Each text is matched one level deeper than the last. Node("QuoteService",
            ' "QuoteService", "GetQuote") goes from the group to the service and then to the
            ' operation. First throws when a level has no match, which fails the test there.
            Found = Nodes.Cast(Of TreeNode).First(Function(n) n.Text = T)
            Nodes = Found.Nodes
        Next
        ' With no texts, Found stays Nothing.
        Return Found
    End Function

    Private Function Viewer(Of T As Control)(ByVal Name As String) As T
        ' The control is searched for by Name through every nesting level of RuleViewer, and the
        ' first match is taken. An index error is thrown if none exists.
        Return CType(Field("RuleViewer").Controls.Find(Name, True)(0), T)
    End Function

    Private Function WriteWsdl() As String
        Dim FileName As String = Path.Combine(Dir, "Quote.wsdl")
        ' The minimal service description has one service, QuoteService, and a portType with two
        ' operations, GetQuote and GetHistory, in that order. These give the tree paths and
        ' operation order the tests assert. Only binding B carries a SOAP binding and an address
        ' on port 8080; the listener test looks for 8080.
        File.WriteAllText(FileName, "<definitions name='QuoteService' targetNamespace='urn:q' xmlns:tns='urn:q' xmlns:soap='http://schemas.xmlsoap.org/wsdl/soap/' xmlns='http://schemas.xmlsoap.org/wsdl/'>" &
            "<message name='In'/><portType name='P'><operation name='GetQuote'><input message='tns:In'/></operation><operation name='GetHistory'><input message='tns:In'/></operation></portType>" &
            "<binding name='B' type='tns:P'><soap:binding transport='http://schemas.xmlsoap.org/soap/http'/><operation name='GetQuote'/><operation name='GetHistory'/></binding>" &
            "<binding name='B12' type='tns:P'><operation name='GetQuote'/><operation name='GetHistory'/></binding>" &
            "<service name='QuoteService'><port name='Q' binding='tns:B'><soap:address location='http://127.0.0.1:8080/q'/></port><port name='Q12' binding='tns:B12'/></service></definitions>")
        ' The same file name is returned on every call. A second AddWSDL of it exercises the
        ' duplicate-name case.
        Return FileName
    End Function

    ''' <summary>The server processes this test process started (its children running SOAPSimulatorServer.exe).</summary>
    Private Shared Function StartedServers() As List(Of Process)
        ' Only children of this process count, so servers started by other runs are neither
        ' asserted nor killed.
        Dim Found As New List(Of Process), Me_ As Integer = Process.GetCurrentProcess().Id
        For Each P As Process In Process.GetProcesses()
            Try
                ' Uses Linux /proc. The stat line starts "pid (command) state ppid ...".
                Dim Stat As String = File.ReadAllText("/proc/" & P.Id & "/stat")
                ' The command name may contain spaces or brackets, so parsing starts after the
                ' last ")". For "1234 (mono) S 987 ..." the substring two characters on is "S 987
                ' ...", and item 1 of the split is the parent id, 987.
                Dim ParentId As Integer = CInt(Stat.Substring(Stat.LastIndexOf(")"c) + 2).Split(" "c)(1))
                ' The cmdline arguments are NUL-separated, so Contains finds the server file name
                ' in any argument position.
                If ParentId = Me_ AndAlso File.ReadAllText("/proc/" & P.Id & "/cmdline").Contains("SOAPSimulatorServer.exe") Then Found.Add(P)
            Catch
            End Try
        Next
        ' Processes that exit mid-scan or can't be read are dropped by the empty Catch. Without
        ' /proc the list is empty.
        Return Found
    End Function

    ' ---- project file ----

    <Fact>
    Public Sub SavedProjectLoadsBackAfterNewProject()
        ' Expected to create a group holding "Test Case 1", which the reload below looks for.
        Run("NewCustomSimulationGroup_Click", Nothing, EventArgs.Empty)
        Dim FileName As String = Path.Combine(Dir, "p.ssp")
        Editor.SaveProject(FileName)
        ' Clearing and asserting an empty tree shows that the later find comes from the loaded
        ' file and not from what was left over.
        Run("ClearProject_Click", Nothing, EventArgs.Empty)
        Assert.Equal(0, Field("Project").Nodes.Count)
        Editor.LoadProject(FileName)
        Assert.Equal("Test Case 1", Node("Custom Simulation Group 1", "Test Case 1").Text)
        ' The file just loaded is expected as the first entry of the recent projects menu.
        Assert.Equal(FileName, Field("RecentProjectsToolStripMenuItem").DropDownItems(0).Text)
        ' Exit is expected to close and dispose the form.
        Run("Exit_Click", Nothing, EventArgs.Empty)
        Assert.True(Editor.IsDisposed)
    End Sub

    ' ---- WSDL ----

    <Fact>
    Public Sub WsdlBecomesGroupWithOneTestCasePerOperation()
        Dim FileName As String = WriteWsdl()
        Editor.AddWSDL(FileName)
        ' The group node and its service node both carry the service name.
        Dim Svc As TreeNode = Node("QuoteService", "QuoteService")
        Assert.Equal({"GetQuote", "GetHistory"}, Svc.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        Assert.Equal("GetQuote Test Case", Svc.Nodes(0).Nodes(0).Text)
        ' The test case's Parent must be the same object as the operation node's Tag, not a copy.
        Assert.Same(Svc.Nodes(0).Tag, CType(Svc.Nodes(0).Nodes(0).Tag, WSDL.TestCase).Parent)
        Assert.Equal(FileName, Field("RecentWSDLsToolStripMenuItem").DropDownItems(0).Text)
        Editor.AddWSDL(FileName)
        ' Loading the same file again must add a second WSDL whose name carries " [1]", so the two
        ' stay apart.
        Assert.Equal("Quote.wsdl [1]", Editor.M_Project.ProjectWSDL(1).Filename)
        ' a file that is no WSDL gives a message, and the editor goes on
        File.WriteAllText(Path.Combine(Dir, "notes.txt"), "not a service description")
        Using W As New ModalWatcher
            ' The menu item's text is the file path, as on the recent WSDL menu.
            Run("RecentWSDL_Click", New ToolStripMenuItem(Path.Combine(Dir, "notes.txt")), EventArgs.Empty)
            ' Single() asserts that exactly one modal window, a message box, appeared.
            Assert.StartsWith("Msg: ", W.Seen.Single())
        End Using
        ' The failed file adds no WSDL; the two loaded earlier remain.
        Assert.Equal(2, Editor.M_Project.ProjectWSDL.Count)
    End Sub

    ' ---- project tree ----

    <Fact>
    Public Sub TreeAddsRenamesCopiesPastesAndRemoves()
        Editor.AddWSDL(WriteWsdl())
        ' Selecting the operation node first makes AddTestCase add under GetQuote.
        Field("Project").SelectedNode = Node("QuoteService", "QuoteService", "GetQuote")
        Run("AddTestCase", Nothing, EventArgs.Empty)
        Assert.Equal("Test Case", Field("Project").SelectedNode.Text)
        Dim Added As TreeNode = Field("Project").SelectedNode
        ' Puts the node into label edit, as a user's rename would, before the handler runs.
        Added.BeginEdit()
        Dim Rename As New NodeLabelEditEventArgs(Added, "GetQuote Test Case")
        Run("Project_AfterLabelEdit", Field("Project"), Rename)
        ' Renaming to the name of an existing sibling is expected to be refused through
        ' CancelEdit.
        Assert.True(Rename.CancelEdit)
        Run("Project_AfterLabelEdit", Field("Project"), New NodeLabelEditEventArgs(Added, "Cheap"))
        Assert.Equal("Cheap", CType(Added.Tag, WSDL.TestCase).TestName)
        Run("CopyTestCase", Nothing, EventArgs.Empty)
        ' Pasting the selected "Cheap" is expected to give "Cheap 2", appended last.
        Run("PasteTestCase", Nothing, EventArgs.Empty)
        Dim Op As WSDL.WSDLOperation = Editor.M_Project.ProjectWSDL(0).Service(0).Operation(0)
        Assert.Equal({"GetQuote Test Case", "Cheap", "Cheap 2"}, Op.Test.Cast(Of WSDL.TestCase).Select(Function(t) t.TestName).ToArray())
        ' The pasted case must get its own ID, not the copied one.
        Assert.NotEqual(Op.Test(1).ID, Op.Test(2).ID)
        ' Removes the selected test case, leaving two under the operation.
        Run("RemoveTestCase", Nothing, EventArgs.Empty)
        Assert.Equal(2, Op.Test.Count)
        Field("Project").SelectedNode = Node("QuoteService", "QuoteService", "GetHistory")
        ' Removing GetHistory leaves one operation under the service.
        Run("RemoveOperation", Nothing, EventArgs.Empty)
        Assert.Equal(1, Node("QuoteService", "QuoteService").Nodes.Count)
    End Sub

    ' ---- test case rules ----

    <Fact>
    Public Sub EditedResponseIsKeptAndSaved()
        Editor.AddWSDL(WriteWsdl())
        ' Selecting a test case node shows the rule panel that the next line checks.
        Field("Project").SelectedNode = Node("QuoteService", "QuoteService", "GetQuote", "GetQuote Test Case")
        Assert.True(Field("PanelDocumentProcessDock").Visible)
        Viewer(Of TextBox)("txResponseCode").Text = "500"
        Viewer(Of TextBox)("ResponseSyntax").Text = "<price>1.5</price>"
        Dim Tc As WSDL.TestCase = CType(Field("Project").SelectedNode.Tag, WSDL.TestCase)
        ' The rule is added to the object directly, not through the viewer, so the save below must
        ' carry it on its own.
        Tc.XpathExpressions.Add(New WelsaNo.XPathCriteria With {.ElementPath = "Envelope[1]\Body[1]\GetQuote[1]"})
        ' Leaving the node is expected to write the viewer's texts into the previous test case and
        ' load the new case's empty response.
        Field("Project").SelectedNode = Node("QuoteService", "QuoteService", "GetHistory", "GetHistory Test Case")
        Assert.Equal("500", Tc.ResponseCode)
        Assert.Equal("<price>1.5</price>", Tc.Response)
        Assert.Equal("", Viewer(Of TextBox)("ResponseSyntax").Text)
        Dim FileName As String = Path.Combine(Dir, "rules.ssp")
        Editor.SaveProject(FileName)
        Editor.LoadProject(FileName)
        ' Operation 0, test 0 is GetQuote's test case once the file is loaded back.
        Dim Back As WSDL.TestCase = Editor.M_Project.ProjectWSDL(0).Service(0).Operation(0).Test(0)
        Assert.Equal("500", Back.ResponseCode)
        Assert.Equal(1, Back.XpathExpressions.Count)
    End Sub

    ' ---- launch server ----

    <Fact>
    Public Sub LaunchSavesProjectAmongServerSimulations()
        Editor.AddWSDL(WriteWsdl())
        Dim FileName As String = Path.Combine(Dir, "launch.ssp")
        Editor.SaveProject(FileName)
        Run("LaunchSimulationServerToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        ' The server executable is looked for next to the editor's assembly. The returned path is
        ' where the launch put its copy of the project.
        Dim Copy As String = CStr(Run("GetServerSimulationFile", Path.Combine(Path.GetDirectoryName(GetType(frmMain).Assembly.Location), "SOAPSimulatorServer.exe")))
        Dim Servers As List(Of Process) = StartedServers()
        ' the child shows up under its name only once it has exec'd mono on the server
        For Wait As Integer = 1 To 50
            If Servers.Count > 0 Then Exit For
            Threading.Thread.Sleep(200)
            Servers = StartedServers()
        Next
        Try
            ' The copy must have the same text as the saved project.
            Assert.Equal(File.ReadAllText(FileName), File.ReadAllText(Copy))
            Assert.Equal(1, Servers.Count)
        Finally
            ' Runs in Finally, so neither the copied file nor a started server outlives a failed
            ' assertion.
            File.Delete(Copy)
            For Each P As Process In Servers
                P.Kill()
            Next
        End Try
    End Sub

    ' ---- results ----

    <Fact>
    Public Sub ServersResultsLogIsListedFilteredAndReported()
        ReportTests.InstallReportFiles()
        Dim Servers As New SOAPSimulatorServerLib.RuntimeServerCollection
        ' One runtime server on a free port, answering with ServerTests' quote test cases.
        Servers.Add(New SOAPSimulatorServerLib.RuntimeServer(New ServerListenerSettings With {.Name = "Quotes", .Port = CStr(ServerTests.FreePort())}, ServerTests.QuoteTests()))
        Dim Load As New SOAPSimulatorServerLib.SoapLoad(Servers)
        Load.StartSimulation()
        Try
            For Each Symbol As String In {"ABC", "MSFT"}
                ' Two requests, one per symbol, give the log its entries.
                ServerTests.Post(Servers(0).ListenerPrefix, String.Format(ServerTests.QuoteRequest, Symbol), "text/xml", 0, "")
            Next
        Finally
            ' Abort runs even if a post fails, so the listener doesn't stay open.
            Load.Abort()
        End Try
        Dim LogFile As String = Path.Combine(Dir, "run1.xml")
        Using W As New StreamWriter(LogFile)
            ' Load.Results is written as the XML log file that the report view will list.
            Call New XmlSerializer(GetType(SOAPSimulatorServerLib.TestResults)).Serialize(W, Load.Results)
        End Using
        Run("lbShowReportFiles_Click", Nothing, EventArgs.Empty)
        Field("cbLogDirectory").Text = Dir
        ' The viewer path is re-read after the log directory box is set to Dir.
        Run("SetReportFileViewerPath")
        ' Opens the log file in the QA grid, as clicking its link would.
        Run("FileListPanel_LinkClicked", LogFile)
        ' Unfiltered, the grid is expected to have 3 rows, and 2 under each of filters 1 and 2.
        ' Cell(1, 1) gives the first listed entry under each filter.
        Assert.Equal(3, Field("GridLogViewQA").Rows)
        Field("cbLogFilter").SelectedIndex = 1
        Assert.Equal(2, Field("GridLogViewQA").Rows)
        Assert.Equal("ABC quote", Field("GridLogViewQA").Cell(1, 1).Text)
        Field("cbLogFilter").SelectedIndex = 2
        Assert.Equal(2, Field("GridLogViewQA").Rows)
        Assert.Equal("[Runtime Request]", Field("GridLogViewQA").Cell(1, 1).Text)
        Using W As New ModalWatcher
            ' Clicks the first button of the report control. With no licence, one message
            ' mentioning the trial licence is expected.
            CType(Field("GenerateReportControl1"), Control).Controls.OfType(Of Button).First.PerformClick()
            Assert.Contains("trial license", W.Seen.Single())
        End Using
        ' Report viewers are not modal, so the watcher leaves them open. They are closed before
        ' the count is asserted, so a failed assertion leaves none behind.
        Dim Viewers = Application.OpenForms.OfType(Of SOAPSimulatorReporting.SOAPSonarReportViewer).ToList()
        Viewers.ForEach(Sub(f) f.Close())
        Assert.Equal(1, Viewers.Count)
    End Sub

    ' ---- licence menus and About ----

    <Fact>
    Public Sub LicenceMenusOpenTheLicenceDialogsAndAboutSaysUnlicensed()
        Using W As New ModalWatcher
            ' Each click opens a modal dialog that the watcher cancels. Because the clicks run one
            ' after another, Seen follows their order.
            Field("EnterLicenseKeyToolStripMenuItem").PerformClick()
            Field("LeaseLicenseKeyToolStripMenuItem").PerformClick()
            Field("AboutToolStripMenuItem").PerformClick()
            Assert.Equal({"Activation", "LeaseLicense", "About"}, W.Seen.ToArray())
        End Using
        Using A As New About
            ' About is shown modeless here so that its controls can be read. Without a licence,
            ' the test expects the warning and no feature rows.
            A.Show()
            Assert.StartsWith("Invalid license", A.Controls.Find("lbWarning", True)(0).Text)
            Assert.Equal(0, CType(A.Controls.Find("lvFeatures", True)(0), ListView).Items.Count)
        End Using
    End Sub

    ' ---- XML tree ----

    <Fact>
    Public Sub ShowTreeShowsElementsWithTheirText()
        Dim Tv As New TreeView
        ' Each element becomes a node. An element with text shows "name = text"; an empty one
        ' shows only its name.
        Call New TreeViewFunctions().ShowTree("<a><b>5</b><c/></a>", Tv)
        Assert.Equal("a", Tv.Nodes(0).Text)
        Assert.Equal({"b = 5", "c"}, Tv.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
    End Sub

    ' ---- network listener ----

    <Fact>
    Public Sub ListenerSetOnTheNetworkListenerPanelServesTheSavedProject()
        Editor.AddWSDL(WriteWsdl())
        Field("Project").SelectedNode = Node("QuoteService", "QuoteService", "GetQuote", "GetQuote Test Case")
        ' The response is typed into the viewer; the server must later return it unchanged.
        Viewer(Of TextBox)("ResponseSyntax").Text = "<price>42</price>"
        CType(Field("Project").SelectedNode.Tag, WSDL.TestCase).XpathExpressions.Add(New WelsaNo.XPathCriteria With {.ElementPath = "soap:Envelope[0]\soap:Body[0]\m:GetQuote[0]\symbol[0]\"})
        ' Selecting the group node shows the network listener link that the next line asserts.
        Field("Project").SelectedNode = Node("QuoteService")
        Assert.True(Field("PanelNetworkListenerLink").Visible)
        Run("lbLinkNetworkListener_LinkClicked", Nothing, Nothing)
        Dim Port As String = CStr(ServerTests.FreePort())
        Dim Section As Control = Field("ServerListenerContainer").Controls.Find("PanelControls", True)(0).Controls(0)
        ' The first settings section of the listener container holds the port box. It is found by
        ' its "8080" text, which comes from the WSDL address, and given a free port.
        Section.Controls(0).Controls.OfType(Of TextBox).First(Function(t) t.Text = "8080").Text = Port
        Field("ServerListenerContainer").CommitValues()
        Dim Until As Date = Date.Now.AddSeconds(5)
        ' Waits up to five seconds, pumping messages, until the link label shows the new port.
        Do Until Field("lbLinkNetworkListener").Text.Contains(Port) OrElse Date.Now > Until : Application.DoEvents() : Loop
        Assert.Equal("Network Listeners: QuoteService (HTTP 127.0.0.1:" & Port & "/)", Field("lbLinkNetworkListener").Text)
        Dim FileName As String = Path.Combine(Dir, "listener.ssp")
        Editor.SaveProject(FileName)
        ' The server reads its profiles from Dir.
        SOAPSimulatorServer.Globals.Config_Info("profilesdirectory") = Dir
        Using Window As New SOAPSimulatorServer.SimulationControl
            Window.LoadProject(FileName)
            Window.StartSimulation()
            Try
                ' The posted quote request must be answered with the response typed above.
                Assert.Equal("<price>42</price>", ServerTests.Post("http://127.0.0.1:" & Port & "/", String.Format(ServerTests.QuoteRequest, "ABC"), "text/xml", 0, ""))
            Finally
                ' Stops the listener even when the assertion fails.
                Window.StopSimulation()
            End Try
        End Using
    End Sub

End Class
