' Drives the simulation server from outside: SoapLoad is started over RuntimeServer listeners,
' sent SOAP requests by Post (HTTP) or by a queue client, then aborted. Its statistics, events and
' logged TestResults are then checked. QuoteTests supplies the two rules most servers here answer
' with, and FreePort gives each HTTP listener an unused port. The forms and panels are tested
' without a user: Member reads their non-public controls and fields by reflection, Invoke calls
' their click and tick handlers directly, and timers answer any dialog those handlers open. Tests
' that set Globals.Config_Info or an environment variable point it at a temporary folder and
' delete that folder afterwards.
Imports System.Net
Imports SOAPSimulatorServerLib
Imports RenbeTor
Imports WelsaNo

''' <summary>
''' The simulation server: answering SOAP over HTTP, the fixed-prefix engine, the panels,
''' results, the ports, the simulation list and the launcher.
''' </summary>
Public Class ServerTests

    ''' <summary>
    ''' Port 0 asks the system for any free port. The port is read from the bound endpoint and
    ''' released so the server under test can bind it.
    ''' </summary>
    Friend Shared Function FreePort() As Integer
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim p As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return p
    End Function

    ''' <summary>
    ''' String.Format puts the symbol into {0}. The symbol element sits at
    ''' soap:Envelope/soap:Body/m:GetQuote/symbol, which the rules below address.
    ''' </summary>
    Friend Const QuoteRequest As String = "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><m:GetQuote xmlns:m=""urn:q""><symbol>{0}</symbol></m:GetQuote></soap:Body></soap:Envelope>"

    Friend Shared Function QuoteTests() As WSDL.TestCaseCollection
        Dim Tests As New WSDL.TestCaseCollection
        ' This rule matches only when symbol equals ABC exactly. The live servers replace
        ' $fn:name$ in the response with the server's name, so a server named Quotes answers
        ' <q>Quotes 42</q>. The two response headers are separated by CRLF.
        Dim Abc As New WSDL.TestCase With {.TestName = "ABC quote", .ResponseCode = "200", .Response = "<q>$fn:name$ 42</q>", .ResponseHeaders = "Content-Type: text/xml; charset=utf-8" & vbCrLf & "X-Sim: abc"}
        ' ElementPath steps are separated by backslashes, each with an occurrence index in
        ' brackets, and the path ends with a backslash.
        Abc.XpathExpressions.Add(New XPathCriteria With {.ElementPath = "soap:Envelope[0]\soap:Body[0]\m:GetQuote[0]\symbol[0]\", .Value = "ABC", .CompareSubMode = XPathCriteria.StringCompareType.ctStringEquals})
        Dim Missing As New WSDL.TestCase With {.TestName = "Unknown symbol", .ResponseCode = "404", .Response = "<none/>"}
        Missing.XpathExpressions.Add(New XPathCriteria With {.ElementPath = "soap:Envelope[0]\soap:Body[0]\m:GetQuote[0]\symbol[0]\", .Value = "ZZ", .CompareSubMode = XPathCriteria.StringCompareType.ctStringContains})
        Tests.Add(Abc)
        ' The order of Add fixes Tests(0) and Tests(1), which the test case view test relies on.
        Tests.Add(Missing)
        Return Tests
    End Function

    Friend Shared Function Post(ByVal Url As String, ByVal Body As String, ByVal ContentType As String, ByRef Status As Integer, ByRef ResponseType As String) As String
        Dim Request As HttpWebRequest = CType(WebRequest.Create(Url), HttpWebRequest)
        Request.Method = "POST"
        Request.ContentType = ContentType
        ' Each request gives up after 10 seconds.
        Request.Timeout = 10000
        Dim Bytes() As Byte = Text.Encoding.UTF8.GetBytes(Body)
        Using s As Stream = Request.GetRequestStream() : s.Write(Bytes, 0, Bytes.Length) : End Using
        Dim Response As HttpWebResponse
        Try
            Response = CType(Request.GetResponse(), HttpWebResponse)
        Catch ex As WebException When ex.Response IsNot Nothing
            Response = CType(ex.Response, HttpWebResponse)
        End Try
        Status = CInt(Response.StatusCode)
        ResponseType = Response.ContentType
        ' StreamReader decodes the body as UTF-8 unless a byte order mark says otherwise.
        Using r As New StreamReader(Response.GetResponseStream()) : Return r.ReadToEnd() : End Using
    End Function

    <Fact>
    Public Sub SoapRequestGetsTheMatchingTestCasesResponse()
        Dim Port As Integer = FreePort()
        Dim Settings As New ServerListenerSettings With {.Name = "Quotes", .IP = "127.0.0.1", .Port = CStr(Port), .URL = "/quotes/"}
        Dim Servers As New RuntimeServerCollection
        Servers.Add(New RuntimeServer(Settings, QuoteTests()))
        Dim Load As New SoapLoad(Servers)
        Dim Processed As New List(Of String)
        ' The handler may run off the test thread, hence the lock around the shared list. Each
        ' entry is the server name and the status code.
        AddHandler Load.RequestProcessed, Sub(r As TestResult, n As String)
                                               SyncLock Processed
                                                   Processed.Add(n & ":" & r.StatusCode)
                                               End SyncLock
                                           End Sub
        Load.StartSimulation()
        Try
            Dim Status As Integer, CType1 As String = ""
            Dim Url As String = "http://127.0.0.1:" & Port & "/quotes/"
            ' ABC meets the first rule, giving 200 and the expanded template.
            Dim Body As String = Post(Url, String.Format(QuoteRequest, "ABC"), "text/xml; charset=utf-8", Status, CType1)
            Assert.Equal(200, Status)
            Assert.Equal("<q>Quotes 42</q>", Body)
            Assert.StartsWith("text/xml", CType1)
            ' the second rule (contains ZZ) answers with its own status code
            Body = Post(Url, String.Format(QuoteRequest, "XZZY"), "text/xml", Status, CType1)
            Assert.Equal(404, Status)
            ' no rule holds: a SOAP 1.2 fault with status 500
            Body = Post(Url, String.Format(QuoteRequest, "MSFT").Replace("http://schemas.xmlsoap.org/soap/envelope/", "http://www.w3.org/2003/05/soap-envelope"), "application/soap+xml; charset=utf-8", Status, CType1)
            Assert.Equal(500, Status)
            Assert.Contains("env:Fault", Body)
            Assert.StartsWith("application/soap+xml", CType1)
            ' each exchange is recorded after its answer is sent
            Dim Until As Date = Date.Now.AddSeconds(10)
            Do While Processed.Count < 3 AndAlso Date.Now < Until : Threading.Thread.Sleep(50) : Loop
            Dim Stats As SimulationStatistics = Servers(0).Statistics
            ' A rule match counts as a success whatever its status, so the 200 and the 404 make 2
            ' and the unmatched MSFT request makes 1.
            Assert.Equal(2, Stats.NbrOfSucceedMessages)
            Assert.Equal(1, Stats.NbrOfFailedMessages)
            Assert.Equal(3, Load.Results.Details.Count)
            ' The assertion expects the events in the order the requests were sent.
            SyncLock Processed : Assert.Equal(New String() {"Quotes:200", "Quotes:404", "Quotes:500"}, Processed.ToArray) : End SyncLock
        Finally
            Load.Abort()
        End Try
    End Sub

    ''' <summary>A Friend control or field of a form or control of another assembly.</summary>
    Friend Shared Function Member(ByVal Owner As Object, ByVal Name As String) As Object
        ' The search starts at the runtime type and climbs the base types. DeclaredOnly with
        ' NonPublic is needed because private members of a base class are not returned when
        ' searching from a derived type.
        Dim t As Type = Owner.GetType
        Do While t IsNot Nothing
            Dim p As Reflection.PropertyInfo = t.GetProperty(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.DeclaredOnly)
            ' At the same level, a property of the name wins over a field of the same name.
            If p IsNot Nothing Then Return p.GetValue(Owner, Nothing)
            Dim f As Reflection.FieldInfo = t.GetField(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(Owner)
            t = t.BaseType
        Loop
        ' Reaching Object without a match throws, so a renamed control fails the test at the
        ' lookup.
        Throw New MissingMemberException(Name)
    End Function

    Friend Shared Sub Invoke(ByVal Owner As Object, ByVal Name As String)
        ' Calls a non-public instance event handler as if its event were raised, with the owner as
        ' sender and empty event args. The handler is assumed to take the usual two parameters.
        Owner.GetType.GetMethod(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Owner, New Object() {Owner, EventArgs.Empty})
    End Sub

    Private Shared Function SampleProject() As String
        ' The path is resolved from the test binaries' folder, one level up, into
        ' examples/SimulationServer/simulations.
        Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "examples", "SimulationServer", "simulations", "StockQuote.xml"))
    End Function

    <Fact>
    Public Sub SimulationControlLoadsTheSampleAndAnswersThroughItsServers()
        Dim Profiles As String = Path.Combine(Path.GetTempPath(), "simrun" & Guid.NewGuid.ToString("N"))
        ' The run's result log is written under results inside profilesdirectory. A fresh temp
        ' folder lets the test find exactly one log.
        SOAPSimulatorServer.Globals.Config_Info("profilesdirectory") = Profiles
        Using Window As New SOAPSimulatorServer.SimulationControl
            Window.LoadProject(SampleProject())
            ' The sample project defines one server. Its port is replaced with a free one before
            ' the simulation starts, so the listener can bind.
            Assert.Equal(1, Window.Servers.Count)
            Dim Server As RuntimeServer = Window.Servers(0)
            Server.Port = CStr(FreePort())
            Window.StartSimulation()
            Try
                Dim Status As Integer, ContentType As String = ""
                ' The request uses the urn:stockquote namespace in place of urn:q.
                Dim Body As String = Post(Server.ListenerPrefix, String.Format(QuoteRequest, "ABC").Replace("urn:q", "urn:stockquote"), "text/xml", Status, ContentType)
                Assert.Equal(200, Status)
                Assert.Contains("<price>42.50</price><served-by>StockQuote listener</served-by>", Body)
                ' The answer has its template functions expanded, so no $fn: token remains.
                Assert.DoesNotContain("$fn:", Body)
                ' then one request no rule matches, and a matched one again
                Post(Server.ListenerPrefix, String.Format(QuoteRequest, "MSFT").Replace("urn:q", "urn:stockquote"), "text/xml", Status, ContentType)
                Post(Server.ListenerPrefix, String.Format(QuoteRequest, "ABC").Replace("urn:q", "urn:stockquote"), "text/xml", Status, ContentType)
                Dim Until As Date = Date.Now.AddSeconds(10)
                ' Statistics are updated after the reply is sent. The test therefore polls until
                ' both matched ABC requests are counted or 10 seconds pass.
                Do While Server.Statistics.NbrOfSucceedMessages < 2 AndAlso Date.Now < Until : Threading.Thread.Sleep(50) : Loop
                Window.UpdateStatistics()
                Assert.Equal(2, Server.Statistics.NbrOfSucceedMessages)
                ' PanelServers is read by reflection; its first child is the panel made for the
                ' sample's server.
                Dim Panels As Control = CType(Member(Window, "PanelServers"), Control)
                Assert.IsType(Of RuntimeServerPanel)(Panels.Controls(0))
            Finally
                Window.StopSimulation()
            End Try
            ' the listener is closed again, and the run's results are kept as a log
            Assert.ThrowsAny(Of WebException)(Sub() Post(Server.ListenerPrefix, "<x/>", "text/xml", 0, ""))
            Dim Log As String = Directory.GetFiles(Path.Combine(Profiles, "results"), "StockQuote_*.xml").Single
            Using Reader As New StreamReader(Log)
                ' each result says whether a rule matched, carries only its own error, and names its operation
                Dim Results As TestResults = CType(New Xml.Serialization.XmlSerializer(GetType(TestResults)).Deserialize(Reader), TestResults)
                ' Enabled is False only for the MSFT request that no rule matched, and only that
                ' result carries the no-match message.
                Assert.Equal({True, False, True}, Results.Details.Cast(Of TestResult).Select(Function(r) r.Enabled).ToArray)
                Assert.Equal({"", "No simulation rule matches the request.", ""}, Results.Details.Cast(Of TestResult).Select(Function(r) r.AdditionalInfo).ToArray)
                ' TCIndex points into TC, so the third result's group names GetQuote.
                Assert.Equal("GetQuote", Results.TC(Results.Details(2).TCIndex).Operation)
            End Using
            Directory.Delete(Profiles, True)
        End Using
    End Sub

    <Fact>
    Public Sub BindFailureStopsOnlyThatServerAndIsReported()
        ' A second listener holds the port, so the server's bind fails.
        Dim Busy As New Net.Sockets.TcpListener(IPAddress.Loopback, 0)
        Busy.Start()
        Try
            Dim Port As Integer = CType(Busy.LocalEndpoint, IPEndPoint).Port
            Dim Servers As New RuntimeServerCollection
            ' No IP is given, only the occupied port.
            Servers.Add(New RuntimeServer(New ServerListenerSettings With {.Name = "Busy", .Port = CStr(Port)}, QuoteTests()))
            Dim Load As New SoapLoad(Servers)
            Dim Errors As New List(Of String)
            AddHandler Load.StatusMessage, Sub(Level As String, Message As String)
                                               If Level = "ERROR" Then SyncLock Errors : Errors.Add(Message) : End SyncLock
                                           End Sub
            Load.StartSimulation()
            Dim Until As Date = Date.Now.AddSeconds(10)
            ' The bind error arrives through StatusMessage at level ERROR, possibly after
            ' StartSimulation returns. The test waits up to 10 seconds for the first error.
            Do While Errors.Count = 0 AndAlso Date.Now < Until : Threading.Thread.Sleep(50) : Loop
            Assert.True(Load.ListenerBindError)
            ' ListenerStatus -1 marks only this server as failed, and the error message names the
            ' port.
            Assert.Equal(-1, Servers(0).ListenerStatus)
            Assert.Contains(CStr(Port), Errors(0))
            Load.Abort()
        Finally
            Busy.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub RulesCompareHeadersAttributesAndValues()
        Dim Doc As New Xml.XmlDocument
        Doc.LoadXml("<e:Envelope xmlns:e=""urn:e""><e:Body><Order id=""7""><qty>15</qty><code>AB-12</code></Order></e:Body></e:Envelope>")
        Dim Headers As New Specialized.NameValueCollection
        Headers("SOAPAction") = "urn:order"
        ' Each call builds a collection with a single criterion, so each assertion tests one
        ' compare mode on its own.
        Dim Rule = Function(Path As String, Mode As XPathCriteria.StringCompareType, Value As String) As XPathCriteriaCollection
                       Dim c As New XPathCriteriaCollection
                       c.Add(New XPathCriteria With {.ElementPath = Path, .CompareSubMode = Mode, .Value = Value})
                       Return c
                   End Function
        Dim Order As String = "e:Envelope[0]\e:Body[0]\Order[0]\"
        ' ctStringRange takes low-high: 15 lies in 10-20 but not in 1-9.
        Assert.True(SimulationRules.RulesHold(Rule(Order & "qty[0]\", XPathCriteria.StringCompareType.ctStringRange, "10-20"), Doc, Headers))
        Assert.False(SimulationRules.RulesHold(Rule(Order & "qty[0]\", XPathCriteria.StringCompareType.ctStringRange, "1-9"), Doc, Headers))
        ' @id\ addresses the Order element's id attribute, compared as the string 7.
        Assert.True(SimulationRules.RulesHold(Rule(Order & "@id\", XPathCriteria.StringCompareType.ctStringEquals, "7"), Doc, Headers))
        Assert.True(SimulationRules.RulesHold(Rule(Order & "code[0]\", XPathCriteria.StringCompareType.ctStringRegEx, "^[A-Z]{2}-\d+$"), Doc, Headers))
        ' ctStringEnumerated holds when the value equals one of the comma-separated items.
        Assert.True(SimulationRules.RulesHold(Rule(Order & "code[0]\", XPathCriteria.StringCompareType.ctStringEnumerated, "XY-1,AB-12"), Doc, Headers))
        ' For an absent node, DoesNotContain holds while NodeExists fails.
        Assert.True(SimulationRules.RulesHold(Rule(Order & "missing[0]\", XPathCriteria.StringCompareType.ctStringDoesNotContain, "x"), Doc, Headers))
        Assert.False(SimulationRules.RulesHold(Rule(Order & "missing[0]\", XPathCriteria.StringCompareType.ctNodeExists, ""), Doc, Headers))
        ' The HTTP Headers root reads from the headers collection instead of the document, here
        ' SOAPAction urn:order.
        Assert.True(SimulationRules.RulesHold(Rule("HTTP Headers[0]\SOAPAction[0]\", XPathCriteria.StringCompareType.ctStringContains, "order"), Doc, Headers))
        ' an excluded rule is not checked
        Dim Excluded As XPathCriteriaCollection = Rule(Order & "missing[0]\", XPathCriteria.StringCompareType.ctNodeExists, "")
        Excluded(0).Exclude = True
        Assert.True(SimulationRules.RulesHold(Excluded, Doc, Headers))
    End Sub

    <Fact>
    Public Sub FixedPrefixListenerAnswersFromItsTests()
        ' The fixed-prefix engine takes its rules from the shared SOAPServer.Tests, set here
        ' before the listener is created and started.
        SOAPServer.Tests = QuoteTests()
        Dim Server As New SOAPServer
        Server.StartListener()
        Dim Status As Integer, ContentType As String = ""
        Dim Body As String = Nothing
        ' The listener comes up in the background. The request is retried every 500 ms, ignoring
        ' connection errors, until a body arrives or 15 seconds pass.
        Dim Until As Date = Date.Now.AddSeconds(15)
        Do
            Threading.Thread.Sleep(500)
            Try
                Body = Post("http://127.0.0.1:3333/simulator/v1/wsdl/service1/webmethod1/", String.Format(QuoteRequest, "ABC"), "text/xml", Status, ContentType)
            Catch ex As WebException
            End Try
        Loop While Body Is Nothing AndAlso Date.Now < Until
        Assert.Equal(200, Status)
        ' This engine returns the response template as stored, with $fn:name$ unexpanded.
        Assert.Equal("<q>$fn:name$ 42</q>", Body)
        ' A second fixed prefix on port 3334 also listens. The symbol NONE meets no rule, giving
        ' status 500.
        Post("http://127.0.0.1:3334/simulator/v2/wsdl/service2/webmethod2/", String.Format(QuoteRequest, "NONE"), "text/xml", Status, ContentType)
        Assert.Equal(500, Status)
    End Sub

    <Fact>
    Public Sub SuccessChartsCountSuccessesAndFailures()
        Using Charts As New StatusPanelSuccessCharts
            ' The hashtable's values are counted: two True and one False. The other two arguments
            ' are left as Nothing.
            Charts.UpdateData(New Hashtable From {{"a", True}, {"b", False}, {"c", True}}, Nothing, Nothing)
            Dim Chart As Dundas.Charting.WinControl.Chart = CType(Member(Charts, "ChartFunctionalAnalysis"), Dundas.Charting.WinControl.Chart)
            ' The chart has a single series, whose points are labelled Successful and Failed with
            ' their counts.
            Assert.Equal({"Successful:2", "Failed:1"}, Chart.Series.Single.Points.Select(Function(p) p.AxisLabel & ":" & p.YValues(0)).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub GraphicTablesShowOneRowPerAddressAndPolicy()
        Dim Stats As New SimulationStatisticsCollection
        For Each Address As String In New String() {"10.0.0.1", "10.0.0.2"}
            Dim s As New SimulationStatistics With {.IP = Address, .PolicyName = "P" & Address}
            ' Each address gets one passing exchange of 100 bytes in and 300 out.
            s.UpdateStats(New TestCaseStatistics With {.HitType = Compression.testCaseStatsItemHitType.pass, .RequestBytes = 100, .ResponseBytes = 300})
            ' It also gets one failing exchange of 50 bytes in and 30 out.
            s.UpdateStats(New TestCaseStatistics With {.HitType = Compression.testCaseStatsItemHitType.fail, .RequestBytes = 50, .ResponseBytes = 30})
            Stats.Add(s)
        Next
        Using Alerts As New XGraphicAlerts, IP As New XGraphicIP, Policy As New XGraphicPolicyTx
            Alerts.UpdateData(Stats)
            IP.UpdateData(Stats)
            Policy.UpdateData(Stats)
            Dim Rows As Control.ControlCollection = CType(Member(Alerts, "PanelFill"), Control).Controls
            ' A leading -ALL- row plus one row per address gives 3.
            Assert.Equal(3, Rows.Count)
            Dim All As XGraphicAlertItem = CType(Rows(0), XGraphicAlertItem)
            Assert.Equal("-ALL-", CType(Member(All, "lbIP"), Label).Text)
            ' 4 hits = 2 addresses × 2 exchanges each.
            Assert.Equal("4", CType(Member(All, "lbHits"), Label).Text)
            Assert.Equal(3, CType(Member(IP, "PanelFill"), Control).Controls.Count)
            Dim PolicyRow As Control = CType(Member(Policy, "PanelFill"), Control).Controls(1)
            ' Each policy totals 100 + 300 + 50 + 30 = 480 bytes, so either address's row shows
            ' 480.
            Assert.Equal("480", CType(Member(PolicyRow, "lbBytes"), Label).Text)
        End Using
        ' Received is the request side: the smaller of 100 and 50 is 50. Sent is the response
        ' side: the larger of 300 and 30 is 300.
        Assert.Equal(50, Stats(0).MinBytesReceivedOneMessage)
        Assert.Equal(300, Stats(0).MaxBytesSentOneMessage)
    End Sub

    <Fact>
    Public Sub ListenerSettingsEditsAreCommittedAsOneCollection()
        Dim Listeners As New ServerListenerSettingsCollection
        Listeners.Add(New ServerListenerSettings With {.Name = "A", .Port = "9001"})
        Using Container As New ServerListenerSettingsContainer
            Dim Committed As ServerListenerSettingsCollection = Nothing
            ' The handler keeps the collection that the container commits.
            AddHandler Container.SettingsCommitted, Sub(c As ServerListenerSettingsCollection) Committed = c
            Container.UpdateData(Listeners)
            Dim Section As Control = CType(Member(Container, "PanelControls"), Control).Controls(0)
            Dim PortBox As TextBox = Nothing
            ' The port box is found by its text, 9001, among the first section's controls.
            For Each c As Control In Section.Controls(0).Controls
                If TypeOf c Is TextBox AndAlso c.Text = "9001" Then PortBox = CType(c, TextBox)
            Next
            PortBox.Text = "9002"
            Container.CommitValues()
            Dim Until As Date = Date.Now.AddSeconds(5)
            ' The commit event may come through the message loop, so DoEvents is pumped for up to
            ' five seconds.
            Do While Committed Is Nothing AndAlso Date.Now < Until : Application.DoEvents() : Threading.Thread.Sleep(20) : Loop
            ' The edit is applied to the passed-in collection itself.
            Assert.Same(Listeners, Committed)
            Assert.Equal("9002", Listeners(0).Port)
        End Using
    End Sub

    <Fact>
    Public Sub ListenerSettingsPanelLoadsEachTransport()
        Using Panel As New ServerListenerSettingsPanel
            Dim Changes As Integer
            AddHandler Panel.ItemChanged, Sub() Changes += 1
            ' An MQSeries listener shows its SimulatorURI in txURI as given.
            Panel.UpdateSettings(New ServerListenerSettings With {.Name = "Q", .ListenerType = ServerListenerSettings.ServerListenerSettingsType.MQSeries, .SimulatorURI = "mqs://qm:1414/"})
            Assert.Equal(ServerListenerSettings.ServerListenerSettingsType.MQSeries, Panel.GetPanelSettingsListenerType())
            Assert.Equal("mqs://qm:1414/", CType(Member(Panel, "txURI"), TextBox).Text)
            Panel.UpdateSettings(New ServerListenerSettings With {.Name = "H", .Protocol = "HTTP", .IP = "127.0.0.1", .Port = "8080"})
            Assert.Equal(ServerListenerSettings.ServerListenerSettingsType.HTTP, Panel.GetPanelSettingsListenerType())
            Dim Tabs As ActiproSoftware.TabStripPanel.FitTabStripPanel = CType(Member(Panel, "tabPolicyType"), ActiproSoftware.TabStripPanel.FitTabStripPanel)
            Changes = 0
            ' Editing the port rebuilds the URI from the IP and port and raises ItemChanged at
            ' least once.
            CType(Member(Panel, "txPort"), TextBox).Text = "9090"
            Assert.Equal("http://127.0.0.1:9090/", CType(Member(Panel, "txURI"), TextBox).Text)
            Assert.True(Changes >= 1)
            ' An HTTP listener selects the HTTP tab.
            Assert.Same(Member(Panel, "PanelHTTP"), Tabs.SelectedTab)
        End Using
    End Sub

    <Fact>
    Public Sub ListenerSettingsPanelLoadsAnMqListenerQuietlyOnItsTabAndFollowsMqEdits()
        Using Panel As New ServerListenerSettingsPanel
            Dim Changes As Integer
            AddHandler Panel.ItemChanged, Sub() Changes += 1
            Dim Settings As New ServerListenerSettings With {.Name = "Q", .ListenerType = ServerListenerSettings.ServerListenerSettingsType.MQSeries, .SimulatorURI = "mqs://qm:1414/"}
            Settings.MqSeriesSettings.MqHostName = "qm"
            Panel.UpdateSettings(Settings)
            ' Loading settings must raise no ItemChanged.
            Assert.Equal(0, Changes)
            Assert.Same(Member(Panel, "PanelMQ"), CType(Member(Panel, "tabPolicyType"), ActiproSoftware.TabStripPanel.FitTabStripPanel).SelectedTab)
            ' Changing the queue manager host in the MQ sub-panel rewrites only the host in the
            ' URI, keeping the scheme and port.
            CType(Member(Panel, "MpSimulatorMQ1"), GarroTro.MPSimulatorMQ).txQMIP.Text = "qm2"
            Assert.Equal("mqs://qm2:1414/", CType(Member(Panel, "txURI"), TextBox).Text)
        End Using
    End Sub

    <Fact>
    Public Sub GraphicTablesDisposeTheRowsTheyReplace()
        Dim Stats As New SimulationStatisticsCollection
        Stats.Add(New SimulationStatistics With {.IP = "10.0.0.1", .PolicyName = "P"})
        Using Alerts As New XGraphicAlerts, IP As New XGraphicIP, Policy As New XGraphicPolicyTx
            ' The tables are held as Object, so UpdateData is called late-bound on each.
            For Each Table As Object In New Object() {Alerts, IP, Policy}
                Table.UpdateData(Stats)
                Dim Rows As Control.ControlCollection = CType(Member(Table, "PanelFill"), Control).Controls
                Dim Old As Control() = Rows.Cast(Of Control).ToArray
                Table.UpdateData(Stats)
                ' The rows from the first update are disposed when replaced, and the same data
                ' gives the same row count.
                Assert.All(Old, Sub(c) Assert.True(c.IsDisposed))
                Assert.Equal(Old.Length, Rows.Count)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CloningServersKeepsTheOriginalsAdfReference()
        ' After the server is added, its tests share the collection's AAF object.
        Dim Servers As New RuntimeServerCollection With {.AAFReference = New GalreVo.AAF}
        Dim Server As New RuntimeServer(New ServerListenerSettings With {.Name = "S"}, QuoteTests()) With {.ResponseVariables = New FenroRo.ResponseVariableCollection}
        Servers.Add(Server)
        Dim Copy As RuntimeServerCollection = Nothing
        ' Clone fills Copy through its ByRef argument, and the clone keeps the original's
        ' reference, not a new object.
        Servers.Clone(Copy)
        Assert.Same(Servers.AAFReference, Server.Tests.AAFReference)
        Assert.Same(Servers.AAFReference, Copy.AAFReference)
    End Sub

    <Fact>
    Public Sub TestCaseViewListsAndSelectsTheServersCases()
        Dim Server As New RuntimeServer(New ServerListenerSettings With {.Name = "S"}, QuoteTests())
        Using Host As New Form, View As New SimulatorTestCaseView
            Host.Controls.Add(View)
            Host.Show()
            Dim Changed As WSDL.TestCase = Nothing
            AddHandler View.TestCaseChanged, Sub(tc As WSDL.TestCase) Changed = tc
            ' Initialize lists one tree node per test case of the server.
            View.Initialize(Server)
            Dim Tree As TreeView = CType(Member(View, "ListenerTree"), TreeView)
            Assert.Equal(2, Tree.Nodes.Count)
            ' The filter matches regardless of case, so unknown leaves only Unknown symbol.
            CType(Member(View, "txDisplayFilter"), TextBox).Text = "unknown"
            Assert.Equal(1, Tree.Nodes.Count)
            Tree.SelectedNode = Tree.Nodes(0)
            ' Selecting the remaining node raises TestCaseChanged with the server's second test
            ' case object itself.
            Assert.Same(Server.Tests(1), Changed)
        End Using
    End Sub

    <Fact>
    Public Sub ResultsOfARunSurviveAnXmlRoundTrip()
        Dim Port As Integer = FreePort()
        Dim Servers As New RuntimeServerCollection
        ' No IP or URL is given, so the request goes to whatever ListenerPrefix the server builds.
        Servers.Add(New RuntimeServer(New ServerListenerSettings With {.Name = "R", .Port = CStr(Port)}, QuoteTests()))
        Dim Load As New SoapLoad(Servers)
        Load.StartSimulation()
        Try
            Post(Servers(0).ListenerPrefix, String.Format(QuoteRequest, "ABC"), "text/xml", 0, "")
        Finally
            ' The load is aborted before serializing, so no further result is added.
            Load.Abort()
        End Try
        Dim Writer As New StringWriter
        Dim Serializer As New Xml.Serialization.XmlSerializer(GetType(TestResults))
        Serializer.Serialize(Writer, Load.Results)
        ' Everything asserted below is read from the copy that went through XmlSerializer and
        ' back.
        Dim Back As TestResults = CType(Serializer.Deserialize(New StringReader(Writer.ToString)), TestResults)
        Assert.Equal(1, Back.Count)
        Assert.Equal(200, Back.Details(0).StatusCode)
        Assert.Equal("ABC quote", Back.Details(0).TestName)
        Assert.True(Back.Details(0).SuccessCriteria)
        ' The response is stored by hash and looked up again. R is the server name put into the
        ' template.
        Assert.Equal("<q>R 42</q>", Back.GetDataFromHash(Back.Details(0).ResponseHash))
        ' Request headers are kept as the raw request, starting with the method and path line.
        Assert.StartsWith("POST / HTTP/1.1", Back.GetDataFromHeaderHash(Back.Details(0).RequestHeaderHash))
    End Sub

    <Fact>
    Public Sub StatisticsCountPassesFailuresAndUpdates()
        Dim Stats As New SimulationStatisticsCollection
        ' A SERVER statistic is looked up by IP, port and URL; a CLIENT one by IP alone.
        Dim Server As New SimulationStatistics With {.IP = "h", .Port = "80", .URL = "/s", .StatType = SimulationStatistics.SimulationStatisticsType.SERVER}
        Dim Client As New SimulationStatistics With {.IP = "h", .StatType = SimulationStatistics.SimulationStatisticsType.CLIENT}
        Stats.Add(Server) : Stats.Add(Client)
        Dim Before As Date = Date.Now.AddSeconds(-1)
        ' HasUpdates(Before) stays False until some statistic is updated after Before.
        Assert.False(Stats.HasUpdates(Before))
        Server.UpdateStats(New TestCaseStatistics With {.HitType = Compression.testCaseStatsItemHitType.pass, .CriteriaClean = 2})
        ' A failing hit adds its triggered criteria and transfer errors to the counters.
        Server.UpdateStats(New TestCaseStatistics With {.HitType = Compression.testCaseStatsItemHitType.fail, .CriteriaTriggered = 1, .TransferErrors = 1})
        Assert.True(Stats.HasUpdates(Before))
        Assert.Equal(1, Server.NbrOfSucceedMessages)
        Assert.Equal(1, Server.NbrOfFailedMessages)
        Assert.Equal(2, Server.CriteriaClean)
        Assert.Equal(1, Server.TransferErrors)
        Assert.Equal(2, Server.TotalHits)
        ' TotalMessages sums over the collection. The client has none, so the total equals the
        ' server's 2.
        Assert.Equal(2, Stats.TotalMessages)
        Assert.Same(Server, Stats.GetStatObject("h", "80", "/s"))
        Assert.Same(Client, Stats.GetClientStatObject("h"))
        Server.Reset()
        Assert.Equal(0, Server.PassHits)
        Assert.Equal(0, Server.TotalHits)
    End Sub

    <Fact>
    Public Sub SimulationListShowsProjectsAndTheirServiceDescriptions()
        Dim Profiles As String = Path.Combine(Path.GetTempPath(), "simlist" & Guid.NewGuid.ToString("N"))
        Dim Folder As String = Path.Combine(Profiles, "simulations")
        Directory.CreateDirectory(Folder)
        Try
            ' Two copies of the sample give two list items, each with a second column.
            File.Copy(SampleProject(), Path.Combine(Folder, "one.xml"))
            File.Copy(SampleProject(), Path.Combine(Folder, "two.xml"))
            SOAPSimulatorServer.Globals.Config_Info("profilesdirectory") = Profiles
            Using Dialog As New SOAPSimulatorServer.SelectSimulationDialog
                Dialog.PopulateWSDLAndProjectMenu()
                Dim Files As ListView = CType(Member(Dialog, "lbFiles"), ListView)
                Assert.Equal(2, Files.Items.Count)
                Assert.Equal(2, Files.Items(0).SubItems.Count)
                Dim Locations As ComboBox = CType(Member(Dialog, "WSDLDoc"), ComboBox)
                ' Both copies name the same service description location, which is listed once.
                Assert.Equal(New Object() {"http://127.0.0.1:8089/stockquote?wsdl"}, Locations.Items.Cast(Of Object).ToArray)
                Dialog.Show()
                Files.Items(1).Selected = True
                ' DoEvents lets the selection change reach the dialog before SelectedProjectFile
                ' is read.
                Application.DoEvents()
                Assert.Equal(Files.Items(1).Text, Dialog.SelectedProjectFile)
                ' Browse picks a file outside the list (the file dialog is answered), then OK takes it
                ' The file dialog is answered as a user does: the folder typed first (the dialog goes into
                ' it, wherever it started), then the file; the dialog keeps that folder for the next one
                Dim Other As String = Path.Combine(Path.GetTempPath(), "other" & Guid.NewGuid.ToString("N") & ".xml")
                File.Copy(SampleProject(), Other)
                Dim Picker As New Timer With {.Interval = 100}, InFolder As Boolean = False
                AddHandler Picker.Tick, Sub()
                                            For Each F As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                                ' The file dialog's name box is the ComboBox on the
                                                ' same row as its Open button.
                                                Dim Open As Button = F.Controls.OfType(Of Button).First(Function(b) b.Text = "Open")
                                                F.Controls.OfType(Of ComboBox).First(Function(c) c.Top = Open.Top).Text = If(InFolder, Other, Path.GetTempPath())
                                                InFolder = True
                                                Open.PerformClick()
                                            Next
                                        End Sub
                Picker.Start()
                ' btnBrowse_Click blocks in the modal file dialog while Picker answers it. Picker
                ' is stopped afterwards so it cannot act on a later dialog.
                Invoke(Dialog, "btnBrowse_Click")
                Picker.Stop()
                Invoke(Dialog, "btnOK_Click")
                Assert.Equal(DialogResult.OK, Dialog.DialogResult)
                ' OK takes the browsed file, not the item selected in the list.
                Assert.Equal(Other, Dialog.SelectedProjectFile)
                File.Delete(Other)
            End Using
        Finally
            Directory.Delete(Profiles, True)
        End Try
    End Sub

    <Fact>
    Public Sub PortDialogListsPortsAndTestsWhetherTheyAreInUse()
        Dim Busy As New Net.Sockets.TcpListener(IPAddress.Loopback, 0)
        Busy.Start()
        Dim BusyPort As Integer = CType(Busy.LocalEndpoint, IPEndPoint).Port
        ' A connected client keeps the port busy while the dialog tests it.
        Dim Client As New Net.Sockets.TcpClient("127.0.0.1", BusyPort)
        Try
            Using Dialog As New SOAPSimulatorServer.ListenerPortDialog
                ' PortHash maps a name to a port string, and the dialog makes one row per entry.
                Dialog.PortHash = New Hashtable From {{"busy", CStr(BusyPort)}}
                Dialog.Show()
                Dim Rows As Control.ControlCollection = CType(Member(Dialog, "PanelFill"), Control).Controls
                Assert.Equal(1, Rows.Count)
                Dim Row As SOAPSimulatorServer.ConfigurePort = CType(Rows(0), SOAPSimulatorServer.ConfigurePort)
                Assert.Equal(CStr(BusyPort), Row.GetPort())
                Invoke(Row, "btnTestPort_Click")
                ' The busy port is reported unavailable. After a fresh free port is typed, the
                ' same test reports it available.
                Assert.False(Row.Available)
                CType(Member(Row, "txPort"), TextBox).Text = CStr(FreePort())
                Invoke(Row, "btnTestPort_Click")
                Assert.True(Row.Available)
            End Using
        Finally
            Client.Close()
            Busy.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub SimulationListGoesOnPastAFileThatIsNotAProject()
        Dim Profiles As String = Path.Combine(Path.GetTempPath(), "simlist" & Guid.NewGuid.ToString("N"))
        Dim Folder As String = Path.Combine(Profiles, "simulations")
        Directory.CreateDirectory(Folder)
        Try
            ' The unfinished files sort before and after the valid project, so the listing has to
            ' carry on past each failure.
            File.WriteAllText(Path.Combine(Folder, "a-unfinished.xml"), "<SimulationProject><WSDL")
            File.Copy(SampleProject(), Path.Combine(Folder, "b-one.xml"))
            File.WriteAllText(Path.Combine(Folder, "c-unfinished.xml"), "<SimulationProject><WSDL")
            SOAPSimulatorServer.Globals.Config_Info("profilesdirectory") = Profiles
            Using Dialog As New SOAPSimulatorServer.SelectSimulationDialog
                Dialog.PopulateWSDLAndProjectMenu()
                ' All three files are listed, but only the valid project contributes a service
                ' description location.
                Assert.Equal(3, CType(Member(Dialog, "lbFiles"), ListView).Items.Count)
                Dim Locations As ComboBox = CType(Member(Dialog, "WSDLDoc"), ComboBox)
                Assert.Equal(New Object() {"http://127.0.0.1:8089/stockquote?wsdl"}, Locations.Items.Cast(Of Object).ToArray)
            End Using
        Finally
            Directory.Delete(Profiles, True)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a tiny program that leaves "launched-Name.txt" beside itself when it runs.
    ''' </summary>
    Private Shared Sub EmitMarkerProgram(ByVal Folder As String, ByVal FileName As String)
        ' The assembly name is the file name without its extension, so SOAPSimulatorServer.exe
        ' writes launched-SOAPSimulatorServer.txt.
        Dim Name As New Reflection.AssemblyName(Path.GetFileNameWithoutExtension(FileName))
        ' Save access writes the assembly to Folder instead of loading it for running here.
        Dim Builder As Reflection.Emit.AssemblyBuilder = AppDomain.CurrentDomain.DefineDynamicAssembly(Name, Reflection.Emit.AssemblyBuilderAccess.Save, Folder)
        Dim Program As Reflection.Emit.TypeBuilder = Builder.DefineDynamicModule(Name.Name, FileName).DefineType("Marker")
        Dim Main As Reflection.Emit.MethodBuilder = Program.DefineMethod("Main", Reflection.MethodAttributes.Public Or Reflection.MethodAttributes.Static, GetType(Void), Type.EmptyTypes)
        Dim IL As Reflection.Emit.ILGenerator = Main.GetILGenerator()
        ' The IL pushes AppDomain.CurrentDomain.BaseDirectory and the marker name, then combines
        ' them with Path.Combine. It then pushes ok and calls File.WriteAllText, leaving the stack
        ' empty for ret.
        IL.Emit(Reflection.Emit.OpCodes.Call, GetType(AppDomain).GetProperty("CurrentDomain").GetGetMethod())
        IL.Emit(Reflection.Emit.OpCodes.Callvirt, GetType(AppDomain).GetProperty("BaseDirectory").GetGetMethod())
        IL.Emit(Reflection.Emit.OpCodes.Ldstr, "launched-" & Name.Name & ".txt")
        IL.Emit(Reflection.Emit.OpCodes.Call, GetType(Path).GetMethod("Combine", New Type() {GetType(String), GetType(String)}))
        IL.Emit(Reflection.Emit.OpCodes.Ldstr, "ok")
        IL.Emit(Reflection.Emit.OpCodes.Call, GetType(File).GetMethod("WriteAllText", New Type() {GetType(String), GetType(String)}))
        IL.Emit(Reflection.Emit.OpCodes.Ret)
        Program.CreateType()
        ' The entry point is set after CreateType and before Save, marking the file as a console
        ' program whose Main runs on start.
        Builder.SetEntryPoint(Main, Reflection.Emit.PEFileKinds.ConsoleApplication)
        Builder.Save(FileName)
    End Sub

    <Fact>
    Public Sub LauncherStartsTheServerAndTheEditorFromItsOwnFolder()
        ' The launcher looks beside the running program, which here is the test runner.
        Dim Folder As String = Application.StartupPath
        Dim Made As New List(Of String)
        Try
            ' Made holds each target's exe followed by its marker, so Made(1) is the server's
            ' marker and Made(3) the editor's.
            For Each Target As String In New String() {"SOAPSimulatorServer", "SOAPSimulatorEditor"}
                Made.Add(Path.Combine(Folder, Target & ".exe"))
                Made.Add(Path.Combine(Folder, "launched-" & Target & ".txt"))
                EmitMarkerProgram(Folder, Target & ".exe")
            Next
            For Each Handler As String In New String() {"btnRun_Click", "btnBuild_Click"}
                Using Launcher As New SOAPSimulator.SimulatorLoadAction
                    Launcher.Show()
                    ' Each handler starts one program and then closes the launcher, which is
                    ' disposed afterwards.
                    Invoke(Launcher, Handler)
                    Assert.True(Launcher.IsDisposed)
                End Using
            Next
            Dim Until As Date = Date.Now.AddSeconds(20)
            ' The launched programs write their markers on their own schedule, so the test waits
            ' up to 20 seconds for both.
            Do While Not (File.Exists(Made(1)) AndAlso File.Exists(Made(3))) AndAlso Date.Now < Until : Threading.Thread.Sleep(100) : Loop
            Assert.True(File.Exists(Made(1)), "server not started")
            Assert.True(File.Exists(Made(3)), "editor not started")
        Finally
            For Each f As String In Made
                ' Deletion errors are ignored, so a file still held open does not hide the
                ' assertions' result.
                Try : File.Delete(f) : Catch : End Try
            Next
        End Try
    End Sub

    <Fact>
    Public Sub MqListenerAnswersRequestsFromItsQueue()
        Dim QM As String = "QM1"
        Dim Data As String = Path.Combine(Path.GetTempPath(), "simmq" & Guid.NewGuid.ToString("N"))
        ' WMQ_DATA_FOLDER is set before the simulation starts and cleared in Finally. A folder for
        ' each queue is created under the queue manager name.
        Environment.SetEnvironmentVariable("WMQ_DATA_FOLDER", Data)
        For Each q As String In {"REQUEST", "REPLY"}
            Directory.CreateDirectory(Path.Combine(Data, QM, q))
        Next
        Dim Settings As New ServerListenerSettings With {.Name = "Queue", .ListenerType = ServerListenerSettings.ServerListenerSettingsType.MQSeries}
        With Settings.MqSeriesSettings
            ' The server reads REQUEST and puts its replies on REPLY, with a 200 ms read timeout.
            .MqHostName = "127.0.0.1" : .MqQueueManagerName = QM : .MqGetQueueName = "REQUEST" : .MqPutQueueName = "REPLY" : .MqReadTimeout = 200
        End With
        Dim Servers As New RuntimeServerCollection
        Servers.Add(New RuntimeServer(Settings, QuoteTests()))
        Dim Load As New SoapLoad(Servers)
        Load.StartSimulation()
        Try
            Dim Props As New GarroTro.MessageProviderProperties
            With Props.PropertiesMQ
                ' The client's queues are the server's swapped, and it waits up to 10 seconds for
                ' the reply.
                .MqHostName = "127.0.0.1" : .MqQueueManagerName = QM : .MqPutQueueName = "REQUEST" : .MqGetQueueName = "REPLY" : .MqReadTimeout = 10000
            End With
            ' The MQ server is named Queue, giving <q>Queue 42</q>.
            AssertQueueAnswers(GarroTro.MessageProviderManager.MessageProviderType.MQ, Props, "<q>Queue 42</q>", Servers(0))
        Finally
            Load.Abort()
            Environment.SetEnvironmentVariable("WMQ_DATA_FOLDER", Nothing)
            Directory.Delete(Data, True)
        End Try
    End Sub

    <Fact>
    Public Sub RuntimeServerPanelsShowTheServersAddressAndCounts()
        Dim Server As New RuntimeServer(New ServerListenerSettings With {.Name = "Quotes", .IP = "127.0.0.1", .Port = "8123", .URL = "/q/"}, QuoteTests())
        Server.Statistics.UpdateStats(New TestCaseStatistics With {.HitType = Compression.testCaseStatsItemHitType.pass, .RequestBytes = 120, .ResponseBytes = 40})
        Using Panel As New RuntimeServerPanel, Panel2 As New RuntimeServerPanelv2
            ' Panel gets the full ListenerPrefix and Panel2 only /q/, yet both show the same
            ' upper-case HTTP link built from the server.
            Panel.Initialize("Quotes", Server.ListenerPrefix, Server, New TestResults, True)
            ' Timer1_Tick is called directly to refresh the labels instead of waiting for the
            ' timer.
            Invoke(Panel, "Timer1_Tick")
            Assert.Equal("Pass: 1", CType(Member(Panel, "lbPass"), ToolStripItem).Text)
            ' One request of 120 bytes makes all four request figures 120.
            Assert.Equal("Req: 120/120/120/120", CType(Member(Panel, "lbRequestBytes"), ToolStripItem).Text)
            Assert.Equal("HTTP://127.0.0.1:8123/q/", CType(Member(Panel, "linkWSDL"), LinkLabel).Text)
            Panel2.Initialize("Quotes", "/q/", Server, New TestResults, True)
            Assert.Equal("HTTP://127.0.0.1:8123/q/", CType(Member(Panel2, "linkWSDL"), LinkLabel).Text)
            Assert.Contains("127.0.0.1:8123", CType(Member(Panel2, "PanelActiveListeners"), Control).Controls(0).Text)
        End Using
    End Sub

    ''' <summary>A client of that provider sends a quote request for ABC to the running server, gets Expected back, and the server counts it.</summary>
    Private Shared Sub AssertQueueAnswers(ByVal Kind As GarroTro.MessageProviderManager.MessageProviderType, ByVal Props As GarroTro.MessageProviderProperties, ByVal Expected As String, ByVal Server As RuntimeServer)
        Dim Err As String = ""
        ' The provider for Kind is loaded from the test binaries' folder. Err receives the reason
        ' for any failure and serves as the message of each assertion.
        Dim Client As GarroTro.IMessageProvider = GarroTro.MessageProviderManager.GetInterfaceClassInstance(AppDomain.CurrentDomain.BaseDirectory, Kind, Err)
        Assert.True(Client.Connect(Props, Err), Err)
        Dim Reply As String = "", Header As String = "", Correlation As Byte() = Nothing
        Assert.True(Client.SendMessage(String.Format(QuoteRequest, "ABC"), Header, Correlation, Err), Err)
        ' The header and correlation values left by SendMessage are handed on to GetMessage for
        ' the reply.
        Assert.True(Client.GetMessage(Reply, Header, Correlation, Err), Err)
        Assert.Equal(Expected, Reply)
        Client.DisconnectQueueManager(Err)
        ' The reply arrives before the server's count is checked, which is expected to be this
        ' single success.
        Assert.Equal(1, Server.Statistics.NbrOfSucceedMessages)
    End Sub

    <Fact>
    Public Sub JmsLoopAnswersRequestsFromItsQueue()
        Dim Data As String = Path.Combine(Path.GetTempPath(), "simjms" & Guid.NewGuid.ToString("N"))
        For Each q As String In {"REQ", "REP"}
            Directory.CreateDirectory(Path.Combine(Data, q))
        Next
        ' SetJms fills either side's JMS settings: the JVM path, a file-system naming context at
        ' Data, the connection factory, the two queues and a 500 ms read timeout.
        Dim SetJms = Sub(p As GarroTro.MessageProviderPropertiesJMS, PutQueue As String, GetQueue As String)
                         p.JmsJvmSetting = GarroTro.MessageProviderPropertiesJMS.MPPropertiesJmsJvmSetting.Specify : p.JmsJvmPath = "/usr/lib/jvm/default/lib/server/libjvm.so"
                         p.JmsNamingFactoryInitial = "com.sun.jndi.fscontext.RefFSContextFactory" : p.JmsNamingProviderUrl = New Uri(Data).AbsoluteUri
                         p.JmsConnectionFactory = "ConnectionFactory" : p.JmsPutQueueName = PutQueue : p.JmsGetQueueName = GetQueue : p.JmsReadTimeout = 500
                     End Sub
        Dim Settings As New ServerListenerSettings With {.Name = "Topic", .ListenerType = ServerListenerSettings.ServerListenerSettingsType.JMS}
        ' The server reads REQ and answers on REP; the client uses the reverse.
        SetJms(Settings.JmsSettings, "REP", "REQ")
        Dim Servers As New RuntimeServerCollection
        Servers.Add(New RuntimeServer(Settings, QuoteTests()))
        Dim Load As New SoapLoad(Servers)
        Load.StartSimulation()
        Try
            Dim Props As New GarroTro.MessageProviderProperties With {.ProviderType = GarroTro.MessageProviderProperties.MessageProviderPropertyType.JMS}
            SetJms(Props.PropertiesJMS, "REQ", "REP")
            ' Only the client's timeout is raised to 10 seconds after SetJms, so it can wait for
            ' the server's answer.
            Props.PropertiesJMS.JmsReadTimeout = 10000
            ' The JMS server is named Topic, so the expanded reply is <q>Topic 42</q>.
            AssertQueueAnswers(GarroTro.MessageProviderManager.MessageProviderType.JMS, Props, "<q>Topic 42</q>", Servers(0))
        Finally
            Load.Abort()
            Directory.Delete(Data, True)
        End Try
    End Sub

End Class
