Imports System.Xml.Serialization
Imports SOAPSimulatorServerLib
Imports SOAPSimulatorReporting
Imports RenbeTor
Imports WelsaNo

''' <summary>
''' Does the host's part for the reports: runs a quote simulation on a free port of this machine,
''' posts three GetQuote requests (ABC, ZZ, MSFT), stops, and from the run's results writes into
''' the folder given (default: a temp folder) each report as PDF ("show" opens the report
''' control instead), the baseline difference report and the HP Quality Center text.
''' </summary>
Module Program

    Sub Main(ByVal Args() As String)
        Dim OutDir As String = Path.Combine(Path.GetTempPath(), "SimulatorReports")
        If Args.Length > 0 AndAlso Args(0) <> "show" Then OutDir = Path.GetFullPath(Args(0))
        Directory.CreateDirectory(OutDir)
        Dim Results As TestResults = RunSimulation()
        Console.WriteLine("Simulation results: " & Results.Count & " transactions")

        Dim Rules As New AVD
        Rules.Groups.Name = "Quote rules"
        Rules.Groups.Add(New AVD.AVDGroup With {.Name = "Known symbol", .Root = "Functional", .ID = "QUOTE1", .Severity = AVD.AVDGroup.AVDSeverity.Medium})

        ' The trial state the programs pass (ActiveLicense Is Nothing OrElse .Trial): no licence here, so a trial
        Const IsTrial As Boolean = True
        If Array.IndexOf(Args, "show") >= 0 Then
            ' On screen: the report control as a host window holds it
            Dim Window As New Form With {.Text = "Reports", .Width = 560, .Height = 80}
            Dim Control As New GenerateReportControl With {.Dock = DockStyle.Fill}
            Window.Controls.Add(Control)
            Control.Initialize()
            Control.UpdateReportOptions(IsTrial)
            Control.UpdateResults("", Results, SOAPSimulatorReports.LogViewSettings.All, Rules)
            Application.Run(Window)
            Return
        End If

        Dim Reports As New SOAPSimulatorReports
        Reports.Initialize()
        ' Each report type exported as PDF
        For Each Name As String In SOAPSimulatorReports.GetReportTypes()
            Dim Pdf As String = Path.Combine(OutDir, Name & ".pdf")
            Reports.GenerateReport(Rules, SOAPSimulatorReports.ConvertShortReportName(Name), Results, "", SOAPSimulatorReports.LogViewSettings.All, IsTrial, Pdf)
            Console.WriteLine("PDF " & Pdf & If(File.Exists(Pdf), "", " (not written)"))
        Next
        ' Baseline against response of each transaction
        Dim DiffError As String = Reports.GenerateBaselineDiffReport(Results, OutDir, "baseline.htm", SOAPSimulatorReports.LogViewSettings.All)
        Console.WriteLine("Baseline difference " & Path.Combine(OutDir, "baseline.htm") & If(String.IsNullOrEmpty(DiffError), "", " failed: " & DiffError))
        ' The run's log as the server saves it, exported for Quality Center
        Dim LogFile As String = Path.Combine(OutDir, "run.xml"), QCFile As String = Path.Combine(OutDir, "qualitycenter.txt")
        Using s As New FileStream(LogFile, FileMode.Create)
            Call New XmlSerializer(GetType(TestResults)).Serialize(s, Results)
        End Using
        Reports.GenerateHPQualityCenterReport(LogFile, QCFile)
        Console.WriteLine("Quality Center " & QCFile)
        Console.Write(File.ReadAllText(QCFile))
    End Sub

    Private Function RunSimulation() As TestResults
        Dim Probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Probe.Start()
        Dim Port As Integer = CType(Probe.LocalEndpoint, IPEndPoint).Port
        Probe.Stop()
        Dim Tests As New WSDL.TestCaseCollection
        For Each Symbol As String In New String() {"ABC", "ZZ"}
            Dim Test As New WSDL.TestCase With {.TestName = Symbol & " quote", .ResponseCode = "200", .Response = "<q>" & vbCrLf & "<symbol>" & Symbol & "</symbol>" & vbCrLf & "<price>42</price>" & vbCrLf & "</q>"}
            Test.XpathExpressions.Add(New XPathCriteria With {.ElementPath = "soap:Envelope[0]\soap:Body[0]\m:GetQuote[0]\symbol[0]\", .Value = Symbol, .CompareSubMode = XPathCriteria.StringCompareType.ctStringEquals})
            Tests.Add(Test)
        Next
        Dim Servers As New RuntimeServerCollection
        Servers.Add(New RuntimeServer(New ServerListenerSettings With {.Name = "Quotes", .IP = "127.0.0.1", .Port = CStr(Port), .URL = "/quotes/"}, Tests))
        Dim Load As New SoapLoad(Servers)
        Load.StartSimulation()
        Try
            For Each Symbol As String In New String() {"ABC", "ZZ", "MSFT"}
                Dim Request As HttpWebRequest = CType(WebRequest.Create("http://127.0.0.1:" & Port & "/quotes/"), HttpWebRequest)
                Request.Method = "POST"
                Request.ContentType = "text/xml; charset=utf-8"
                Dim Body() As Byte = Text.Encoding.UTF8.GetBytes("<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><m:GetQuote xmlns:m=""urn:q""><symbol>" & Symbol & "</symbol></m:GetQuote></soap:Body></soap:Envelope>")
                Using s As Stream = Request.GetRequestStream() : s.Write(Body, 0, Body.Length) : End Using
                Try
                    Request.GetResponse().Close()
                Catch ex As WebException When ex.Response IsNot Nothing
                    ex.Response.Close()
                End Try
            Next
        Finally
            Load.Abort()
        End Try
        Return Load.Results
    End Function
End Module
