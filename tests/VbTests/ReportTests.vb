' Exercises the reporting library on TestResults that are either built by hand (SampleResults with
' SampleAVD) or logged by a live SoapLoad run. Most tests begin with NewReports, which copies the
' layout folders beside Application.StartupPath before the reports object is initialized. Reports
' shown on screen are read back through OpenViewers and Shown, which take the text of each
' viewer's first TextBox. CloseMessageBoxes runs a timer that closes every modal box raised in the
' meantime and records its text. That timer is started before GenerateReport and stopped, together
' with CloseViewers, in Finally. The HTML diff pages and the GenerateHPQualityCenterReport export
' are written into GUID-named temporary folders that are deleted afterwards.
Imports System.Xml.Serialization
Imports SOAPSimulatorServerLib
Imports SOAPSimulatorReporting
Imports WelsaNo
Imports CrystalDecisions.Windows.Forms

''' <summary>
''' The reports (003): on screen and as PDF, the baseline difference report and the HP
''' Quality Center export, on a run's results as the simulation server logs them.
''' </summary>
Public Class ReportTests

    ''' <summary>Two test cases, three requests; the second failed with two rule matches.</summary>
    Friend Shared Function SampleResults() As TestResults
        ' TC gets a fresh TestCaseGroupCollection before anything is added. The results below
        ' refer into it by TCIndex, so group 0 is ABCquote and group 1 is Unknown.
        Dim R As New TestResults With {.SuiteName = "Quotes", .TC = New TestCaseGroupCollection}
        R.Clear()
        R.TC.Add(New TestCaseGroup With {.WSDL = "quotes.wsdl", .Service = "QuoteService", .Operation = "GetQuote", .TestCase = "ABCquote", .RequestURL = "/quotes/"})
        R.TC.Add(New TestCaseGroup With {.WSDL = "quotes.wsdl", .Service = "QuoteService", .Operation = "GetQuote", .TestCase = "Unknown", .RequestURL = "/quotes/"})
        For i As Integer = 0 To 2
            ' i = 1 is the one failing transaction: TCIndex 1 (Unknown), SuccessCriteria False and
            ' response code 500. i = 0 and i = 2 pass with 200 under ABCquote. Each result gets
            ' its own empty alert collections and the same baseline, whose response carries 41 as
            ' the price. The request times differ by i seconds.
            Dim D As New TestResult With {.Index = i, .TCIndex = If(i = 1, 1, 0), .Enabled = True, .SuccessCriteria = (i <> 1), .ResponseCode = If(i = 1, "500", "200"),
                .SourceIP = "127.0.0.1", .DestIP = "127.0.0.1", .DestPort = 8080, .RequestTime = New Date(2026, 1, 2, 3, 4, i), .DependentTestInfo = "",
                .Alerts = New AVD.MatchResultCollection, .FunctionalAlerts = New AVD.MatchResultCollection,
                .BaselineCriteria = New BaselineCriteria With {.BaselineRequest = "<symbol>ABC</symbol>", .BaselineResponse = "<q>" & vbCrLf & "<price>41</price>" & vbCrLf & "</q>"}}
            R.Details.Add(D)
        Next
        ' The first match on transaction 1 is a Low XPath rule whose Expression is the exclusion
        ' wording. The diff page lists its Context /q/time, and the export upper-cases its
        ' Expression into the rule text.
        R.Details(1).Alerts.Add(New AVD.MatchResult With {.ID = "SEC1", .Severity = AVD.AVDGroup.AVDSeverity.Low, .Criteria = "Signed", .Summary = "Not signed",
            .Success = "Fail", .Expression = "Exclude from XDiff comparison", .Context = "/q/time", .Match = "", .TaskType = AVD.AVDItem.ItemType.XPathItem})
        ' The second match is a script comparison carrying its own baseline and current fragments.
        ' The two fragments differ only in the price, 41 against 42.
        R.Details(1).Alerts.Add(New AVD.MatchResult With {.ID = "SCR", .Criteria = "price", .Summary = "Price changed", .Success = "Fail", .Expression = "Compare",
            .Context = "/q/price", .Match = "42", .TaskType = AVD.AVDItem.ItemType.ScriptItem,
            .BaselineFragment = "<q>" & vbCrLf & "<price>41</price>" & vbCrLf & "</q>", .CurrentFragment = "<q>" & vbCrLf & "<price>42</price>" & vbCrLf & "</q>"})
        ' The same object is added to both collections, so only the script match is a functional
        ' alert. The detailed report therefore lists one row for transaction 1, while the export,
        ' which reads Alerts, lists two.
        R.Details(1).FunctionalAlerts.Add(R.Details(1).Alerts(1))
        Return R
    End Function

    ''' <summary>One scored rule set (Security, a Low rule) and one of Info rules only (Style).</summary>
    Friend Shared Function SampleAVD() As AVD
        Dim A As New AVD
        ' The collection name Rules becomes the top row of the governance report.
        A.Groups.Name = "Rules"
        ' SEC1 sits under root Security with Low severity and is the ID of the first alert in
        ' SampleResults.
        A.Groups.Add(New AVD.AVDGroup With {.Name = "Signed", .Root = "Security", .ID = "SEC1", .Severity = AVD.AVDGroup.AVDSeverity.Low})
        ' STY1 under Style is Info, and no result refers to it.
        A.Groups.Add(New AVD.AVDGroup With {.Name = "Naming", .Root = "Style", .ID = "STY1", .Severity = AVD.AVDGroup.AVDSeverity.Info})
        Return A
    End Function

    ''' <summary>The layouts and templates are read beside the program (Application.StartupPath): put them there.</summary>
    Friend Shared Sub InstallReportFiles()
        ' Bin is the folder the reporting assembly was loaded from, where the Reports and html
        ' folders are expected to be.
        Dim Bin As String = Path.GetDirectoryName(GetType(SOAPSimulatorReports).Assembly.Location)
        ' Under a test runner Application.StartupPath is the runner's folder, not Bin. The copy is
        ' skipped only when both are the same folder.
        If Application.StartupPath <> Bin Then
            MeltaNex.Utils.CopyDirectory(Path.Combine(Bin, "Reports"), Path.Combine(Application.StartupPath, "Reports"))
            MeltaNex.Utils.CopyDirectory(Path.Combine(Bin, "html"), Path.Combine(Application.StartupPath, "html"))
        End If
    End Sub

    Friend Shared Function NewReports() As SOAPSimulatorReports
        ' The files are copied first so that the layouts and templates already sit beside
        ' StartupPath when the reports object is built and initialized.
        InstallReportFiles()
        Dim Reports As New SOAPSimulatorReports
        Reports.Initialize()
        Return Reports
    End Function

    ''' <summary>Closes each message box as it opens and keeps its text.</summary>
    Private Shared Function CloseMessageBoxes(ByVal Texts As List(Of String)) As Windows.Forms.Timer
        ' A Windows Forms timer ticks through the message loop, and a modal message box runs its
        ' own loop. The tick therefore fires every 50 ms while GenerateReport is still blocked
        ' inside the box.
        Dim T As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               ' The open forms are copied to a list because closing a form
                               ' changes Application.OpenForms during the loop.
                               For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If F.Modal Then
                                       ' If the modal form has a private instance field named
                                       ' msgbox_text, its value is kept; otherwise the form's
                                       ' caption is recorded.
                                       Dim Field As Reflection.FieldInfo = F.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       Texts.Add(If(Field Is Nothing, F.Text, CStr(Field.GetValue(F))))
                                       F.Close()
                                   End If
                               Next
                           End Sub
        T.Start()
        ' The caller owns the timer and must stop it, or it keeps closing modal forms raised
        ' later.
        Return T
    End Function

    ''' <summary>The report viewer windows now open; the caller closes them.</summary>
    Private Shared Function OpenViewers() As List(Of CrystalReportViewer)
        ' Each SOAPSonarReportViewer form contributes the first CrystalReportViewer among its
        ' direct controls. First throws if a viewer form lacks one.
        Return Application.OpenForms.OfType(Of SOAPSonarReportViewer).Select(Function(f) f.Controls.OfType(Of CrystalReportViewer).First).ToList()
    End Function

    Private Shared Function Shown(ByVal Viewer As CrystalReportViewer) As String
        ' The assertions read the rendered report as the text of the viewer's first TextBox child,
        ' with columns separated by " | ".
        Return Viewer.Controls.OfType(Of TextBox).First.Text
    End Function

    Private Shared Sub CloseViewers()
        ' ToList snapshots the viewers because closing one removes it from Application.OpenForms.
        For Each F As Form In Application.OpenForms.OfType(Of SOAPSonarReportViewer).ToList() : F.Close() : Next
    End Sub

    <Fact>
    Public Sub ReportsAreMadeFromTheSimulationServersResults()
        ' Binding to port 0 lets the system choose a free port. The port is read and then released
        ' for the server to take.
        Dim Probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Probe.Start()
        Dim Port As Integer = CType(Probe.LocalEndpoint, Net.IPEndPoint).Port
        Probe.Stop()
        Dim Servers As New RuntimeServerCollection
        ' The server is named Quotes and uses QuoteTests, so ABC gets the 200 answer and MSFT
        ' matches no rule.
        Servers.Add(New RuntimeServer(New RenbeTor.ServerListenerSettings With {.Name = "Quotes", .IP = "127.0.0.1", .Port = CStr(Port), .URL = "/quotes/"}, ServerTests.QuoteTests()))
        Dim Load As New SoapLoad(Servers)
        Load.StartSimulation()
        Try
            For Each Symbol As String In New String() {"ABC", "MSFT"}
                ' The literal 0 and the empty string fill Post's ByRef parameters, so the status
                ' and content type are discarded. Only the logged results are used.
                ServerTests.Post("http://127.0.0.1:" & Port & "/quotes/", "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><m:GetQuote xmlns:m=""urn:q""><symbol>" & Symbol & "</symbol></m:GetQuote></soap:Body></soap:Envelope>", "text/xml", 0, "")
            Next
        Finally
            ' Abort runs even if a post throws, so the listener is closed before Load.Results is
            ' read for the reports.
            Load.Abort()
        End Try
        Dim Reports As SOAPSimulatorReports = NewReports()
        Dim Closer As Windows.Forms.Timer = CloseMessageBoxes(New List(Of String))
        ' An empty AVD is enough for the functional summary. True is passed as the trial flag, so
        ' a trial message box is raised and Closer dismisses it. The empty last argument keeps the
        ' report in a viewer instead of a PDF file.
        Reports.GenerateReport(New AVD, SOAPSimulatorReports.SIMULATION_FUNCTIONAL_SUMMARY, Load.Results, "", SOAPSimulatorReports.LogViewSettings.All, True, "")
        Try
            ' The live run's row shows the server name Quotes, an empty column, the test case name
            ' ABC quote and Pass. Single also checks that exactly one viewer opened.
            Assert.Contains("| Quotes |  | ABC quote | Pass |", Shown(OpenViewers().Single))
        Finally
            ' Stopping the timer and closing the viewers in Finally keeps a failed assertion from
            ' leaving windows open for the next test.
            Closer.Stop()
            CloseViewers()
        End Try
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "server-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Dir)
        Try
            ' the matched request only, its response against the answering test case's
            Assert.Equal("", Reports.GenerateBaselineDiffReport(Load.Results, Dir, "run.htm", SOAPSimulatorReports.LogViewSettings.Matching))
            ' The report name run.htm gives both the page run.htm and the folder run for the
            ' per-transaction pages.
            Dim Diff As String = File.ReadAllText(Path.Combine(Dir, "run", "diffresponse.1.htm"))
            Assert.Contains("<td>1</td><td>&lt;q&gt;$fn:name$ 42&lt;/q&gt;</td><td>1</td><td>&lt;q&gt;Quotes 42&lt;/q&gt;</td>", Diff)
            Assert.False(File.Exists(Path.Combine(Dir, "run", "diffresponse.2.htm")))
            ' The main page's template must have its $CRITERIAVIEW$ placeholder filled in.
            Assert.DoesNotContain("$CRITERIAVIEW$", File.ReadAllText(Path.Combine(Dir, "run.htm")))
            Using s As New FileStream(Path.Combine(Dir, "run.xml"), FileMode.Create)
                ' The export reads a serialized log, so the live results are first written with
                ' XmlSerializer as TestResults.
                Call New XmlSerializer(GetType(TestResults)).Serialize(s, Load.Results)
            End Using
            Reports.GenerateHPQualityCenterReport(Path.Combine(Dir, "run.xml"), Path.Combine(Dir, "qc.txt"))
            ' Record names join the suite name, DefaultGroup, the test case name and the
            ' transaction index in parentheses. The live run's suite is Simulation, giving
            ' Simulation_DefaultGroup_ABC quote (0).
            Assert.Contains("Simulation_DefaultGroup_ABC quote (0)", File.ReadAllText(Path.Combine(Dir, "qc.txt")))
        Finally
            Directory.Delete(Dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub GenerateButtonShowsTheChosenReport()
        Dim Control As New GenerateReportControl
        Dim Host As New Form
        Host.Controls.Add(Control)
        ' The control is placed on a shown form, so the button click and the viewer it opens run
        ' against a real window.
        Host.Show()
        Dim Messages As New List(Of String)
        Dim Closer As Windows.Forms.Timer = CloseMessageBoxes(Messages)
        Try
            InstallReportFiles()
            ' The report files are copied before Initialize so the control's reports object finds
            ' its layouts.
            Control.Initialize()
            ' The programs pass the active licence's trial state: with no licence, a trial
            Control.UpdateReportOptions(True)
            Control.UpdateResults("", SampleResults(), SOAPSimulatorReports.LogViewSettings.All, SampleAVD())
            ' The first Button generates the report chosen by default; the assertions show it is
            ' the functional summary.
            Control.Controls.OfType(Of Button).First.PerformClick()
            Dim Viewer As CrystalReportViewer = OpenViewers().Single
            Assert.Contains("Simulation Functional Analysis", Shown(Viewer))
            Assert.Contains("ABCquote", Shown(Viewer))
            Assert.Contains("Unknown", Shown(Viewer))
            ' In trial mode the viewer hides both export and print. Or joins the two flags, so
            ' either one being shown fails the check.
            Assert.False(Viewer.ShowExportButton Or Viewer.ShowPrintButton)
            ' Single also requires the trial notice to be the only message box raised.
            Assert.Contains("disabled with the trial license", Messages.Single)
        Finally
            Closer.Stop()
            CloseViewers()
            Host.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EachReportTypeShowsItsDataAndExportsItAsPdf()
        Dim Reports As SOAPSimulatorReports = NewReports()
        ' The PDF path is unique under the temp folder. File.Delete in Finally does not throw if
        ' the file was never written.
        Dim Pdf As String = Path.Combine(Path.GetTempPath(), "governance-" & Guid.NewGuid.ToString("N") & ".pdf")
        Dim Closer As Windows.Forms.Timer = CloseMessageBoxes(New List(Of String))
        Try
            ' Each type name from GetReportTypes is turned into its report constant and opened in
            ' its own viewer, with no PDF path.
            For Each Name As String In SOAPSimulatorReports.GetReportTypes()
                Reports.GenerateReport(SampleAVD(), SOAPSimulatorReports.ConvertShortReportName(Name), SampleResults(), "", SOAPSimulatorReports.LogViewSettings.All, True, "")
            Next
            Dim Texts As List(Of String) = OpenViewers().Select(Function(v) Shown(v)).ToList()
            ' The order of Texts follows the order in which the viewers opened: summary, detailed,
            ' governance.
            Assert.Equal(3, Texts.Count)
            Assert.Contains("Simulation Functional Analysis" & Environment.NewLine, Texts(0))
            ' The row holds the source IP, then the destination IP and port from SampleResults,
            ' then the group of transaction 1 (quotes.wsdl, QuoteService, GetQuote, Unknown).
            Assert.Contains("127.0.0.1 | 127.0.0.1:8080 | quotes.wsdl | QuoteService | GetQuote | Unknown", Texts(0))
            Assert.Contains("Simulation Functional Analysis (Detailed)", Texts(1))
            ' Only the script match is a functional alert, so the detailed report lists it once,
            ' under transaction index 1.
            Assert.Contains("1 | SCR | price | Compare | Fail | /q/price | 42 | Price changed", Texts(1))
            ' Security: 3 requests, one Low match (weight 1): 2 / (2 + 1) = 67 %, a D; Style weighs nothing
            Assert.Contains("Rules | D | 67 | 2 | 1 | 5 | 1", Texts(2))
            ' The Rules row above sums the two roots: 1+1 = 2, 1+0 = 1, 2+3 = 5 and 1+0 = 1. It
            ' keeps Security's grade and percentage because Style weighs nothing.
            Assert.Contains("Security | D | 67 | 1 | 1 | 2 | 1", Texts(2))
            Assert.Contains("Style | I | 0 | 1 | 0 | 3 | 0", Texts(2))
            Assert.Contains("Security | SEC1 | 1 | Not signed |  | 2 | 127.0.0.1 | Unknown", Texts(2))
            CloseViewers()

            ' With a PDF path, the same governance report is exported to that file and no viewer
            ' opens.
            Reports.GenerateReport(SampleAVD(), SOAPSimulatorReports.SIMULATION_GOVERNANCE, SampleResults(), "", SOAPSimulatorReports.LogViewSettings.All, True, Pdf)
            Assert.Empty(OpenViewers())
            Dim Text As String = File.ReadAllText(Pdf)
            Assert.StartsWith("%PDF", Text)
            ' Tj is the PDF text-showing operator. The row can be found as plain text only when
            ' the content stream is written uncompressed.
            Assert.Contains("(Security | D | 67 | 1 | 1 | 2 | 1) Tj", Text)
        Finally
            Closer.Stop()
            CloseViewers()
            File.Delete(Pdf)
        End Try
    End Sub

    <Fact>
    Public Sub NoResultsSayNoDataAndTrialHidesExportAndPrint()
        Dim Reports As SOAPSimulatorReports = NewReports()
        Dim Messages As New List(Of String)
        Dim Closer As Windows.Forms.Timer = CloseMessageBoxes(Messages)
        Try
            Dim Empty As New TestResults
            Empty.Clear()
            ' A new TestResults with no details is passed with trial False.
            Reports.GenerateReport(SampleAVD(), SOAPSimulatorReports.SIMULATION_FUNCTIONAL_SUMMARY, Empty, "", SOAPSimulatorReports.LogViewSettings.All, False, "")
            ' Empty results produce only the No data found box and no viewer. With trial False, no
            ' trial notice is raised.
            Assert.Equal(New String() {"No data found"}, Messages.ToArray)
            Assert.Empty(OpenViewers())

            Reports.GenerateReport(SampleAVD(), SOAPSimulatorReports.SIMULATION_FUNCTIONAL_SUMMARY, SampleResults(), "", SOAPSimulatorReports.LogViewSettings.All, True, "")
            ' The second call adds exactly one box, the trial notice, after the earlier No data
            ' found.
            Assert.Equal(2, Messages.Count)
            Assert.Contains("trial license", Messages(1))
            Dim Viewer As CrystalReportViewer = OpenViewers().Single
            Assert.False(Viewer.ShowExportButton Or Viewer.ShowPrintButton)
            Assert.Contains("ABCquote", Shown(Viewer))
        Finally
            Closer.Stop()
            CloseViewers()
        End Try
    End Sub

    <Fact>
    Public Sub FunctionalReportKeepsOnlyTheTransactionsOfTheLogView()
        Dim Reports As SOAPSimulatorReports = NewReports()
        Dim R As TestResults = SampleResults()
        ' Transaction 0 is marked as having no rule match, which is what the NonMatching view
        ' keeps.
        R.Details(0).Enabled = False
        Reports.UpdateFunctionalReports(R, SOAPSimulatorReports.LogViewSettings.NonMatching, "")
        ' Only index 0 is disabled, so NonMatching keeps one transaction. Its Index column is read
        ' as Long.
        Assert.Equal(New Object() {0L}, Reports.TableTransactions.Rows.Cast(Of DataRow).Select(Function(x) CObj(CLng(x("Index")))).ToArray)
        ' criteria rows cover every transaction: a placeholder Pass row each, the failed one its matches
        Assert.Equal(New String() {"Pass", "Fail", "Pass"}, Reports.TableSuccessCriteria.Rows.Cast(Of DataRow).Select(Function(x) CStr(x("Success"))).ToArray)
        ' ResetStats empties the tables between runs. Without it, the Matching rows would add to
        ' the NonMatching ones and the count of 2 would fail.
        Reports.ResetStats()
        Reports.UpdateFunctionalReports(R, SOAPSimulatorReports.LogViewSettings.Matching, "")
        ' Matching keeps the enabled transactions 1 and 2. The first row is transaction 1, whose
        ' SuccessCriteria False shows as Fail.
        Assert.Equal(2, Reports.TableTransactions.Rows.Count)
        Assert.Equal("Fail", Reports.TableTransactions.Rows(0)("SuccessCriteria"))
    End Sub

    <Fact>
    Public Sub BaselineDiffReportShowsTheDifferencesOfEachTest()
        Dim Reports As SOAPSimulatorReports = NewReports()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "diff-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Dir)
        Dim Completed As Boolean
        ' ProgressComplete has to be raised before GenerateBaselineDiffReport returns, as the
        ' check right after it shows.
        AddHandler Reports.ProgressComplete, Sub() Completed = True
        Try
            ' The report name run1.xml yields the page run1.htm and the folder run1. An empty
            ' return string means no error.
            Assert.Equal("", Reports.GenerateBaselineDiffReport(SampleResults(), Dir, "run1.xml", SOAPSimulatorReports.LogViewSettings.All))
            Assert.True(Completed)
            Dim Page As String = File.ReadAllText(Path.Combine(Dir, "run1.htm"))
            Assert.Contains("Baseline Difference Report: Quotes", Page)
            ' Row 1 is transaction 1 under its group Unknown, and its failure is shown in red.
            Assert.Contains("<td>1</td><td>Unknown</td>", Page)
            Assert.Contains("style=""color:red"">Fail", Page)
            Assert.Contains("href=""run1/diff.2.sc-2.htm""", Page)
            ' the script match: its fragments compared, the exclusion gathered before it listed
            Dim Diff As String = File.ReadAllText(Path.Combine(Dir, "run1", "diff.2.sc-2.htm"))
            ' The script match's baseline fragment is saved as an XML file under run1/XML and
            ' linked from its diff page.
            Assert.Contains("Baseline:  <a href=""XML/Unknown.Baseline-SC-2.2.xml""", Diff)
            Assert.Contains("<font color=""FF0000"">/q/time</font>", Diff)
            Assert.Contains("&lt;price&gt;41&lt;/price&gt;", Diff)
            Assert.Contains("&lt;price&gt;42&lt;/price&gt;", Diff)
            ' the baseline response of each test against its response
            Assert.Contains("&lt;price&gt;41&lt;/price&gt;", File.ReadAllText(Path.Combine(Dir, "run1", "diffresponse.3.htm")))
            ' Each test's baseline response is written under XML as name.BaselineResponse.n.xml,
            ' and the stylesheet is copied beside the pages.
            Assert.True(File.Exists(Path.Combine(Dir, "run1", "XML", "ABCquote.BaselineResponse.1.xml")))
            Assert.True(File.Exists(Path.Combine(Dir, "run1", "qareport.css")))
        Finally
            Directory.Delete(Dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub QualityCenterExportWritesARecordPerTransaction()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "qc-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Dir)
        Try
            Dim Log As String = Path.Combine(Dir, "run.xml"), Report As String = Path.Combine(Dir, "qc.txt")
            Using s As New FileStream(Log, FileMode.Create)
                ' The log is the sample serialized with XmlSerializer, the form the export reads.
                Call New XmlSerializer(GetType(TestResults)).Serialize(s, SampleResults())
            End Using
            Dim Reports As New SOAPSimulatorReports
            ' A missing log returns Nothing and creates no report file.
            Assert.Null(Reports.GenerateHPQualityCenterReport(Path.Combine(Dir, "missing.xml"), Report))
            Assert.False(File.Exists(Report))
            Reports.GenerateHPQualityCenterReport(Log, Report)
            Dim Lines As String() = File.ReadAllLines(Report)
            ' Transaction 0 passed with no alerts, giving an eight-line record whose description
            ' is a single empty line.
            Assert.Equal(New String() {"[START]", "[TEST]", "Quotes_DefaultGroup_ABCquote (0)", "[RESULT]", "PASSED", "[DESCRIPTION]", "", "[END]"}, Lines.Take(8).ToArray)
            Assert.Equal(New String() {"[START]", "[TEST]", "Quotes_DefaultGroup_Unknown (1)", "[RESULT]", "FAILED", "[DESCRIPTION]",
                "Context: /q/time|Rule: EXCLUDE FROM XDIFF COMPARISON (Signed)|Result: Fail", "Context: /q/price|Rule: COMPARE (price)|Result: Fail", "", "[END]"}, Lines.Skip(8).Take(10).ToArray)
            ' The total is 8 + 10 + 8 = 26 lines, because transaction 2 adds another eight-line
            ' passing record.
            Assert.Equal(26, Lines.Length)
        Finally
            Directory.Delete(Dir, True)
        End Try
    End Sub
End Class
