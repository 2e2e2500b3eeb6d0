' Exercises the test client's forms and its project model with xUnit facts. The forms are driven
' without a user: `Click` presses buttons and link labels by control name. The nested `Answerer`
' clears the modal message boxes and file dialogs that those clicks open, pressing one queued
' reply per dialog in order. The load-run facts go through the `Run` helper, which starts a
' two-user, two-iteration run and pumps the message loop until the log can be viewed. The project
' facts build their data with `SoapSonarProjectTests.Sample`, which is shared by every project
' fact.
Imports System.Net
Imports SoapSonarProjectClass
Imports SOAPSonarLoad

' 015: the test manager, the activation dialog, the QC script generator and the load-run item.
Public Class SoapSonarTests

    ' Presses the queued answers at the modal dialogs that open while a test waits (button text, or file:PATH).
    Private Class Answerer
        Implements IDisposable
        ''' <summary>
        ''' Replies in the order the dialogs are expected to appear. A `file:` entry also stands for
        ''' a press of Save after the path is typed in.
        ''' </summary>
        Public ReadOnly Answers As New Queue(Of String)
        ''' <summary>
        ''' A Windows Forms timer raises Tick on the UI thread from the message loop, so it still
        ''' fires while a `ShowDialog` or `MessageBox` call is blocking the test code.
        ''' </summary>
        Private ReadOnly m_Timer As New Timer With {.Interval = 200}
        Public Sub New(ByVal ParamArray items As String())
            For Each a In items : Answers.Enqueue(a) : Next
            AddHandler m_Timer.Tick, AddressOf Tick
            m_Timer.Start()
        End Sub
        ''' <summary>
        ''' Recursive depth-first walk that returns every descendant control, not only the direct
        ''' children. The buttons and combo boxes of a dialog can sit inside panels.
        ''' </summary>
        Private Shared Function All(ByVal c As Control) As List(Of Control)
            Dim l As New List(Of Control)
            For Each child As Control In c.Controls : l.Add(child) : l.AddRange(All(child)) : Next
            Return l
        End Function
        ''' <summary>
        ''' Answers at most one dialog per tick. `Return` stops after the first click, so two
        ''' stacked modal forms are handled on successive ticks. With an empty queue, every form is
        ''' skipped.
        ''' </summary>
        Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
            For Each f As Form In Application.OpenForms
                If Not f.Modal OrElse Not f.Visible OrElse Answers.Count = 0 Then Continue For
                Dim answer = Answers.Dequeue()
                If answer.StartsWith("file:") Then
                    ' Types the path into the first visible editable combo box, which is where a
                    ' save dialog takes its file name, then falls through to press Save.
                    All(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.Visible).Text = answer.Substring(5)
                    answer = "Save"
                End If
                ' Ampersands are removed so that captions with mnemonics such as "&Yes" match.
                ' `First` throws if no button caption equals the answer.
                All(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = answer).PerformClick()
                Return
            Next
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            m_Timer.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' `Controls.Find` with `True` searches all descendants, and `(0)` takes the first match, so an
    ''' unknown name throws. Any control that is not a `LinkLabel` is cast to `Button`.
    ''' </summary>
    Private Shared Sub Click(ByVal owner As Control, ByVal name As String)
        Dim c = owner.Controls.Find(name, True)(0)
        If TypeOf c Is LinkLabel Then
            ' `LinkLabel` has no `PerformClick`, so its protected `OnLinkClicked` is invoked
            ' through reflection with its first link. This raises `LinkClicked` as a real click
            ' would.
            c.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New LinkLabelLinkClickedEventArgs(CType(c, LinkLabel).Links(0))})
        Else
            CType(c, Button).PerformClick()
        End If
    End Sub

    ' --- test manager ---

    <Fact>
    Public Sub TestManager_AddsRenamesRefreshesAndShowsGroups()
        Dim tv As New TreeView
        Dim tm As New TestManager.TestManager
        tm.AddTestGroup(tv, "Smoke")
        tm.AddTestGroup(tv, "Regression")
        ' Group 1 gets one test, while its tree node is given a stale child "Gone" plus a matching
        ' child. `RefreshTests` must leave only the child that matches a test in the group.
        tm.Root(1).TC.Add(New TestManager.TestManager.Test With {.Name = "GetQuote"})
        tv.Nodes(1).Nodes.Add("Gone") : tv.Nodes(1).Nodes.Add("GetQuote")
        tm.RefreshTests(tv.Nodes(1))
        Assert.Equal({"GetQuote"}, tv.Nodes(1).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        tm.RenameTestGroup("Smoke", "Sanity")
        Dim shown As New TreeView
        ' `ShowTree` rebuilds the displayed tree from `Root`, so the rename made through the
        ' manager shows up as "Sanity" in the first position.
        tm.ShowTree(shown, tv)
        Assert.Equal({"Sanity", "Regression"}, shown.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
    End Sub

    <Fact>
    Public Sub TestManager_DeletesOnlyConfirmedGroupNodes()
        Dim tv As New TreeView
        Dim tm As New TestManager.TestManager
        tm.AddTestGroup(tv, "Smoke")
        tm.AddTestGroup(tv, "Regression")
        ' `ImageIndex` 3 marks this node as a test rather than a group, so it cannot be deleted as
        ' a group.
        Dim test As TreeNode = tv.Nodes(0).Nodes.Add("NotAGroup")
        test.ImageIndex = 3
        ' The three replies are used one per dialog in turn: OK closes the dialog for the
        ' non-group node, No refuses the first group deletion, and Yes confirms the second. The
        ' counts checked in between show that a refusal changes nothing.
        Using New Answerer("OK", "No", "Yes")
            Assert.False(tm.DeleteTestGroup(test))
            Assert.False(tm.DeleteTestGroup(tv.Nodes(1)))
            Assert.Equal(2, tm.Root.Count)
            Assert.True(tm.DeleteTestGroup(tv.Nodes(1)))
        End Using
        Assert.Equal("Smoke", tm.Root(0).Name)
        Assert.Equal(1, tm.Root.Count)
        Assert.Equal(1, tv.Nodes.Count)
    End Sub

    <Fact>
    Public Sub TestManager_GroupsShownFromALoadedProjectCanBeDeleted()
        Dim tm As New TestManager.TestManager
        ' The group goes straight into `Root` with no tree node, as it would after loading a
        ' project. Deletion must then work through the nodes that `ShowTree` creates.
        tm.Root.Add(New TestManager.TestManager.TestGroup With {.Name = "Smoke"})
        Dim shown As New TreeView
        tm.ShowTree(shown, New TreeView)
        Using New Answerer("Yes")
            Assert.True(tm.DeleteTestGroup(shown.Nodes(0)))
        End Using
        Assert.Equal(0, tm.Root.Count)
    End Sub

    <Fact>
    Public Sub TestManager_MergeAppendsSameNamedGroupsAndUpdateIDReachesEveryGroup()
        Dim tv As New TreeView
        Dim a As New TestManager.TestManager, b As New TestManager.TestManager
        ' One `TreeView` serves both managers only as a place to attach nodes. The assertions look
        ' at `Root`, not at the tree.
        a.AddTestGroup(tv, "G") : b.AddTestGroup(tv, "G") : b.AddTestGroup(tv, "Other")
        a.Root(0).TC.Add(New TestManager.TestManager.Test With {.Name = "T1", .ID = "x"})
        b.Root(0).TC.Add(New TestManager.TestManager.Test With {.Name = "T2", .ID = "x"})
        ' After the merge, `a` still has one group, and its list holds both T1 and T2. Both tests
        ' carry the ID "x", so the next step can check that `UpdateID` reaches tests that came
        ' from the other manager.
        a.Merge(b)
        Assert.Equal(1, a.Root.Count)
        Assert.Equal(2, a.Root(0).TC.Count)
        a.UpdateID("x", "y")
        Assert.Equal({"y", "y"}, a.Root(0).TC.Cast(Of TestManager.TestManager.Test).Select(Function(t) t.ID).ToArray())
    End Sub

    ' --- activation against the refusing activation service ---

    <Fact>
    Public Sub Activation_TrialAndKeyRequestsAreRefusedByTheService()
        ' The refusing service is stopped in `Finally`, so a failed assertion does not leave it
        ' running for later facts.
        Dim server = ActivationServer.RefusingActivationServer.Start()
        Try
            Dim dlg As New Activation With {.Product = "P", .Version = "1", .m_Fingerprint = "F"}
            dlg.Show()
            Assert.Equal("Product: P (v1)", dlg.Controls.Find("LabelProduct", True)(0).Text)
            ' The three replies cover the confirmation and notice dialogs raised by the clicks
            ' below. Entering an activation code re-enables the button that clicking `lbActivate`
            ' disabled.
            Using New Answerer("Yes", "OK", "OK")
                Click(dlg, "btnGetActivation")
                Click(dlg, "btnLicenseServer")
                Click(dlg, "lbActivate")
                Assert.False(dlg.Controls.Find("btnGetActivation", True)(0).Enabled)
                dlg.Controls.Find("txCode", True)(0).Text = "ABCDEF-123456-ABCDEF"
                Click(dlg, "btnGetActivation")
            End Using
            Assert.False(dlg.m_Activated)
            ' Only the final click, made with a code entered, counts as an activation attempt, and
            ' the refused reply leaves the dialog unactivated.
            Assert.Equal(1, dlg.ActivationAttempts)
            dlg.Close()
        Finally
            server.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Serialmask_TreatsNoCodeOrAMaskedSerialAsATrial()
        ' The second and third serials differ only in one character, "0" against "1", and only the
        ' serial holding the "0" given as the third argument counts as a trial. A fourth dash
        ' group makes the otherwise matching serial fail.
        Assert.True(Licencing.serialmask(18, 10, "0", ""))
        Assert.True(Licencing.serialmask(18, 10, "0", "ABCDEF-ABC0EF-ABCDEF"))
        Assert.False(Licencing.serialmask(18, 10, "0", "ABCDEF-ABC1EF-ABCDEF"))
        Assert.False(Licencing.serialmask(18, 10, "0", "ABCDEF-ABC0EF-ABCDEF-1"))
    End Sub

    ' --- QC script generator ---

    <Fact>
    Public Sub ScriptGenerator_WritesTheScriptAndTheLibraryWithTheProjectPath()
        Dim project As String = Path.Combine(Path.GetTempPath(), "soapsonar-test")
        Directory.CreateDirectory(project)
        Dim script As String = Path.Combine(project, "Test.html")
        ' Any script left by an earlier run is deleted first, so the read below proves the
        ' generator wrote the file during this fact.
        File.Delete(script)
        Dim gen As New HPQCScriptGenerator With {.M_ProjectFilename = project}
        gen.Show()
        ' The `file:` reply fills the save dialog with the script path and presses Save.
        Using New Answerer("file:" & script)
            Click(gen, "btnGenerate")
        End Using
        Assert.Equal(DialogResult.OK, gen.DialogResult)
        Assert.Contains("<ProjectPath>" & project & "</ProjectPath>", File.ReadAllText(script))
        ' The generator also writes a library file into the project directory, and that file must
        ' carry the same project path.
        Assert.Contains("<ProjectPath>" & project & "</ProjectPath>", File.ReadAllText(Path.Combine(project, "QTPComponentTestLibraray.html")))
    End Sub

    ' --- load-run item ---

    Private Shared Function Run(ByVal endpoint As String, ByRef item As SuiteRunItem) As String
        ' Two concurrent users times two iterations gives the four requests that the statistics
        ' assertions expect.
        Dim profile As New LoadProfile With {.ConcurrentUsers = 2, .Iterations = 2}
        profile.PrepareLoad(SoapLoad.LoadType.Performance, New RenbeTor.TestSuite With {.Name = "S"}, False, Path.GetTempPath(), 0, Nothing, Nothing, Nothing, Nothing, Nothing)
        ' Only the query is added to the endpoint, so the request path stays the one the caller
        ' chose. The listener test relies on this to pick its status code.
        profile.AddTestCase("T", New Hashtable From {{"Wsdladdress", endpoint & "?wsdl"}, {"SOAPMessage", "<e/>"}})
        Dim load As New SoapLoad(profile)
        item = New SuiteRunItem
        Dim logName As String = Nothing
        ' The handler captures the file name passed when the log is opened. With the suite named
        ' "S", this becomes "S.xml".
        AddHandler item.NavigateToLog, Sub(f) logName = f
        item.Initialize(load, New LoadMachineDetails)
        item.Start()
        ' The loop polls until the run enables "View log" or 20 seconds pass. `DoEvents` lets the
        ' item's timer and UI updates run on this thread, and the short sleep avoids spinning.
        Dim until = DateTime.Now.AddSeconds(20)
        While Not item.Controls.Find("btnViewLog", True)(0).Enabled AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        ' One more `DoEvents` pass processes updates queued after the button became enabled,
        ' before the labels are read.
        Application.DoEvents()
        Click(item, "btnViewLog")
        Return logName
    End Function

    <Fact>
    Public Sub SuiteRunItem_RunsTheSuiteAgainstItsEndpointAndShowsTheStatistics()
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:8097/q/")
        listener.Start()
        Dim th As New Threading.Thread(Sub()
                                           Try
                                               While True
                                                   Dim c = listener.GetContext()
                                                   ' `AbsolutePath` leaves out the query, so
                                                   ' ".../q/?wsdl" ends in "q/" and gets 200, while
                                                   ' ".../q/x?wsdl" gets 500.
                                                   c.Response.StatusCode = If(c.Request.Url.AbsolutePath.EndsWith("q/"), 200, 500)
                                                   c.Response.Close()
                                               End While
                                           Catch
                                           End Try
                                       End Sub) With {.IsBackground = True}
        th.Start()
        Try
            Dim item As SuiteRunItem = Nothing
            Assert.Equal("S.xml", Run("http://127.0.0.1:8097/q/", item))
            Assert.Equal("100%", item.Controls.Find("lbStatus", True)(0).Text)
            Assert.Equal("Requests: 4", item.Controls.Find("lbRequestT", True)(0).Text)
            Assert.Equal("0 / 4", item.Controls.Find("lbTransferErrors", True)(0).Text)
            Assert.Contains("Status=""200""", File.ReadAllText(Path.Combine(Path.GetTempPath(), "S.xml")))
            Run("http://127.0.0.1:8097/q/x", item)
            ' The second run targets the path that returns 500. Only the last five characters of
            ' the label are compared, so anything before "0 / 4" is not checked.
            Assert.Equal("0 / 4", item.Controls.Find("lbHTTPErrors", True)(0).Text.Substring(item.Controls.Find("lbHTTPErrors", True)(0).Text.Length - 5))
        Finally
            listener.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub SuiteRunItem_DetailsShowsAndHidesTheRunsFigures()
        Dim item As SuiteRunItem = Nothing
        ' Port 1 on the loopback address is used as an endpoint that the fact expects never to
        ' answer. All four requests therefore fail at the connection, which is shown as "4 /
        ' 100%".
        Run("http://127.0.0.1:1/none/", item)
        Using f As New Form
            ' The item is hosted in a shown form because a control reports `Visible` as true only
            ' when its parents are visible as well.
            f.Controls.Add(item)
            f.Show()
            Dim details = item.Controls.Find("PanelDetailed", True)(0), btn = item.Controls.Find("btnDetails", True)(0)
            Assert.False(details.Visible)
            Click(item, "btnDetails")
            Assert.True(item.Controls.Find("lbNetworkErrors", True)(0).Visible)
            Assert.Equal("4 / 100%", item.Controls.Find("lbNetworkErrors", True)(0).Text)
            Assert.Equal("<< Details", btn.Text)
            ' The button stays within reach, over the panel, to hide it again.
            Assert.Same(btn, btn.Parent.GetChildAtPoint(New Drawing.Point(btn.Left + 5, btn.Top + 5)))
            Click(item, "btnDetails")
            Assert.False(details.Visible)
            Assert.Equal("Details >>", btn.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SuiteRunItem_CountsNetworkErrorsAndTicksSafelyBeforeInitialize()
        Dim idle As New SuiteRunItem
        ' `Timer1_Tick` is called before `Initialize` with a null sender. If it threw, reflection
        ' would wrap the exception and fail the fact.
        idle.GetType().GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(idle, {Nothing, EventArgs.Empty})
        Dim item As SuiteRunItem = Nothing
        Run("http://127.0.0.1:1/none/", item)
        Assert.Equal("4 / 100%", item.Controls.Find("lbNetworkErrors", True)(0).Text)
        ' Network failures are reported as 4 requests out of 4, while the transfer-error label
        ' pairs the 4 with 0.
        Assert.Equal("4 / 0", item.Controls.Find("lbTransferErrors", True)(0).Text)
    End Sub

End Class

' The test client's project model, saved and loaded as XML.
Public Class SoapSonarProjectTests

    ' A project with one service description (documents, one test case) and one suite running that test.
    Friend Shared Function Sample(ByVal Endpoint As String) As SoapSonarProject
        ' The sample wires the objects both ways. The suite entry points to the test case by ID,
        ' `tc.Suites` points back to the suite, and the same `WSDLXML` object is held by both the
        ' description and `ProjectXML`.
        Dim prj As New SoapSonarProject
        Dim w As New RenbeTor.WSDL With {.Name = "QuoteService"}
        w.WSDLXML = New RenbeTor.WSDL.XMLClass With {.Name = "quote.wsdl", .XMLText = "<definitions/>", .TargetWebService = "QuoteService", .TargetPort = "QuotePort", .WSDLAddress = Endpoint & "?wsdl"}
        w.WSDLXSD = New RenbeTor.WSDL.XMLClass With {.Name = "quote.xsd", .XMLText = "<schema/>"}
        Dim op As New RenbeTor.WSDL.WSDLOperation With {.Name = "GetQuote"}
        Dim tc As New RenbeTor.WSDL.TestCase With {.TestName = "GetQuote", .Request = "<Envelope/>"}
        op.Test.Add(tc)
        Dim svc As New RenbeTor.WSDL.WSDLService With {.Name = "QuoteService"}
        svc.Operation.Add(op)
        w.Service.Add(svc)
        Dim suite As New RenbeTor.TestSuite With {.Name = "QuoteSuite", .ServerName = "QuoteService"}
        suite.TestCases.Add(New RenbeTor.TestSuite.TestSuiteTestCase With {.ID = tc.ID, .Name = "GetQuote"})
        tc.Suites.Add(suite)
        prj.ProjectWSDL.Add(w)
        prj.ProjectXML.Add(w.WSDLXML)
        prj.ProjectSuites.Add(suite)
        prj.ProjectADF.Add(New GalreVo.AAF.AAFWSDL With {.Name = "QuoteService", .WSDLText = "<definitions/>"})
        prj.ProjectTestManager.Add(New TestManager.TestList With {.Name = "Tests"})
        prj.ProjectTestManager.TestCases.Add(tc)
        Return prj
    End Function

    <Fact>
    Public Sub Project_IsSavedAndLoadedAsXmlWithItsTestsAndCleared()
        Dim prj = Sample("http://127.0.0.1:1/q/")
        ' `ChrW(1)` is a control character that XML 1.0 text cannot contain. `CleanInvalidXML`
        ' must remove it before serialization, which is why it reads back as "ab" at index 1,
        ' after the sample's own document.
        prj.ProjectXML.Add(New RenbeTor.WSDL.XMLClass With {.Name = "bad", .XMLText = "a" & ChrW(1) & "b"})
        prj.BeforeSerialization()
        prj.CleanInvalidXML()
        Dim s As New Xml.Serialization.XmlSerializer(GetType(SoapSonarProject))
        Dim w As New StringWriter()
        s.Serialize(w, prj)
        ' The project is serialized to a string and read back, so the checks below run on a
        ' deserialized copy and not on the original objects.
        Dim back = CType(s.Deserialize(New StringReader(w.ToString())), SoapSonarProject)
        Assert.False(back.IsEmpty())
        Assert.Equal({"GetQuote"}, back.GetAllTestCases().Cast(Of RenbeTor.WSDL.TestCase).Select(Function(t) t.TestName).ToArray())
        Assert.Equal("QuoteService", back.GetWSDLProject("QuoteService").WSDLXML.TargetWebService)
        Assert.Equal("ab", CType(back.ProjectXML(1), RenbeTor.WSDL.XMLClass).XMLText)
        back.Clear()
        Assert.True(back.IsEmpty())
    End Sub

    <Fact>
    Public Sub Project_GivesUniqueNamesAgainstTestAndSuiteIDs()
        Dim prj = Sample("http://127.0.0.1:1/q/")
        Dim tc = prj.GetAllTestCases()(0)
        Assert.False(prj.isUnique(tc.ID))
        Assert.False(prj.isUnique(tc.Suites(0).ID))
        ' A name nobody uses is returned unchanged. A name that clashes with a test ID gets "_"
        ' appended.
        Assert.Equal("free", prj.GetUniqueName("free"))
        Assert.Equal(tc.ID & "_", prj.GetUniqueName(tc.ID))
    End Sub

    <Fact>
    Public Sub Project_AddTakesTheOtherProjectsContentsUnderNewSuiteIDs()
        Dim prj = Sample("http://127.0.0.1:1/q/")
        Dim other = Sample("http://127.0.0.1:1/q/")
        Dim oldSuite As String = other.ProjectSuites(0).ID
        ' After `Add`, the suite taken from `other` has a new ID, and the test case reached
        ' through `other` sees that same new ID through its suite link.
        prj.Add(other)
        Assert.Equal(2, prj.ProjectSuites.Count)
        Assert.Equal(2, prj.GetAllTestCases().Count)
        Assert.NotEqual(oldSuite, prj.ProjectSuites(1).ID)
        Assert.Equal(prj.ProjectSuites(1).ID, other.GetAllTestCases()(0).Suites(0).ID)
    End Sub

    <Fact>
    Public Sub Project_ExportsASuiteAndRemovesADescription()
        Dim prj = Sample("http://127.0.0.1:1/q/")
        Dim export = CType(prj.ExportSuite(prj.GetAllTestCases()), SoapSonarProject)
        Assert.Equal(1, export.GetAllTestCases().Count)
        Assert.Equal("QuoteSuite", export.ProjectSuites(0).Name)
        Assert.Equal(1, export.ProjectADF.Count)
        ' The export holds two XML documents, one more than the sample's own `ProjectXML`, which
        ' lists only the WSDL document.
        Assert.Equal(2, export.ProjectXML.Count)
        Dim w As RenbeTor.WSDL = prj.ProjectWSDL(0)
        ' Removing the description also removes its XML document and its ADF entry, as the three
        ' zero counts show.
        prj.RemoveWSDL(w)
        Assert.Equal(0, prj.ProjectWSDL.Count)
        Assert.Equal(0, prj.ProjectXML.Count)
        Assert.Equal(0, prj.ProjectADF.Count)
    End Sub

    <Fact>
    Public Sub Project_AliasMapsFollowTheFlagAndReachTheADF()
        Dim prj As New SoapSonarProject
        Dim aliases As New GarvaZa.KeyMapCollection, recent As New GarvaZa.KeyMapCollection
        prj.SetAliasMembers(aliases, recent)
        Dim got As GarvaZa.KeyMapCollection = Nothing
        ' `GetAliasMap` returns through its `ByRef` argument the map chosen by the resolve type.
        ' `Assert.Same` checks that it is the very instance passed to `SetAliasMembers`, not a
        ' copy.
        prj.GetAliasMap(got, RenbeTor.WSDL.TestCase.TestCaseCertAliasResolveType.RecentCert)
        Assert.Same(recent, got)
        prj.GetAliasMap(got, RenbeTor.WSDL.TestCase.TestCaseCertAliasResolveType.AliasMap)
        Assert.Same(aliases, got)
        Assert.Same(aliases, prj.ProjectADF.AliasMap)
    End Sub

    <Fact>
    Public Sub PrepareSOAPLoad_FillsTheTestDataByLicenceAndDropsMissingTests()
        Dim prj = Sample("http://127.0.0.1:1/q/")
        Dim suite = prj.ProjectSuites(0)
        ' A suite entry whose ID matches no test case. Preparing the load must skip it rather than
        ' fail.
        suite.TestCases.Add(New RenbeTor.TestSuite.TestSuiteTestCase With {.ID = "gone", .Name = "Gone"})
        Dim err As String = ""
        Dim profile As New LoadProfile
        Assert.True(prj.PrepareSOAPLoad(SoapLoad.LoadType.Performance, suite, False, "", 0, prj.ProjectADF, Nothing, Nothing, Nothing, Nothing, err, profile))
        Assert.Equal({"GetQuote"}, profile.TestNames.ToArray())
        Dim data = CType(profile.TestData(0), RenbeTor.WSDL.TestCaseData)
        ' The address comes from the description's `WSDLAddress`. Under these arguments, the test
        ' data is expected to carry no `SOAPMessage` member.
        Assert.Equal("http://127.0.0.1:1/q/?wsdl", data.GetMember("Wsdladdress"))
        Assert.Null(data.GetMember("SOAPMessage"))
    End Sub

    <Fact>
    Public Sub Project_UpgradeLinksGroupTestsAndDropsDanglingSuiteEntries()
        Dim prj = Sample("http://127.0.0.1:1/q/")
        prj.ProjectSuites(0).TestCases.Add(New RenbeTor.TestSuite.TestSuiteTestCase With {.ID = "gone", .Name = "Gone"})
        Dim tv As New TreeView
        prj.ProjectTestManager.AddTestGroup(tv, "G")
        ' The group test has only a name. `Upgrade` links it to the project's test case of that
        ' name by copying that test case's ID.
        prj.ProjectTestManager.Root(0).TC.Add(New TestManager.TestManager.Test With {.Name = "GetQuote"})
        prj.Upgrade(New FenroRo.XMLControls.XMLControlViewSettings)
        Assert.Equal(prj.GetAllTestCases()(0).ID, prj.ProjectTestManager.Root(0).TC(0).ID)
        Assert.Equal(1, prj.ProjectSuites(0).TestCases.Count)
        Assert.Equal(Application.ProductVersion, prj.Version)
        ' `Initialize` resets the test manager, leaving no groups.
        prj.Initialize()
        Assert.Equal(0, prj.ProjectTestManager.Root.Count)
    End Sub

    <Fact>
    Public Sub Project_MergeTakesTheOtherProjectsTestsAndADFEntries()
        Dim prj = Sample("http://127.0.0.1:1/q/")
        ' Both samples use the same endpoint, yet the merge keeps both test cases, both ADF
        ' entries and both suites.
        prj.Merge(Sample("http://127.0.0.1:1/q/"))
        Assert.Equal(2, prj.GetAllTestCases().Count)
        Assert.Equal(2, prj.ProjectADF.Count)
        Assert.Equal(2, prj.ProjectSuites.Count)
    End Sub

    <Fact>
    Public Sub Project_MergeAddsEachIncomingWSDLOnce()
        Dim prj = Sample("http://127.0.0.1:1/q/")
        ' The samples differ only in their WSDL address, and the merged project ends with exactly
        ' two descriptions, one from each sample.
        prj.Merge(Sample("http://127.0.0.1:2/q/"))
        Assert.Equal(2, prj.ProjectWSDL.Count)
    End Sub
End Class
