' Does the host's part for 015: a test manager on a tree, the activation dialog against the (refusing) activation
' service on this machine, the QC script generator, and a load-run item running a suite against an endpoint.
Imports System.IO
Imports System.Net
Imports SoapSonarProjectClass
Imports SOAPSonarLoad

Module Program

    Sub Main(ByVal args As String())
        Dim form As New Form With {.Text = "Test client", .Width = 1040, .Height = 600}
        Dim answerer As New DialogAnswerer(form)
        ' The four jobs run in this order on the UI thread. The answerer was given the main form
        ' as a known form, so it skips that form. It answers only visible modal dialogs, each with
        ' the next queued answer, on a 300 ms timer. The timer keeps ticking while a dialog's own
        ' message loop runs.
        AddHandler form.Shown, Sub()
                                   TestManagerJobs(form, answerer)
                                   ActivationJobs(answerer)
                                   ScriptJob(answerer)
                                   ' An optional first argument is the endpoint for the load run.
                                   ' Without it, LoadRunJob starts one on this machine.
                                   LoadRunJob(form, If(args.Length > 0, args(0), Nothing))
                               End Sub
        Application.Run(form)
    End Sub

    Private Sub TestManagerJobs(ByVal form As Form, ByVal answerer As DialogAnswerer)
        Dim tv As New TreeView With {.Dock = DockStyle.Left, .Width = 200}
        form.Controls.Add(tv)
        Dim tm As New TestManager.TestManager
        tm.AddTestGroup(tv, "Smoke")
        tm.AddTestGroup(tv, "Regression")
        tm.Root(1).TC.Add(New TestManager.TestManager.Test With {.Name = "GetQuote", .ID = "1"})
        ' The second group's tree node gets two children, but only GetQuote is in that group's TC
        ' list. The next line then prints which of the two nodes RefreshTests left in place.
        tv.Nodes(1).Nodes.Add("GetQuote") : tv.Nodes(1).Nodes.Add("Removed")
        tm.RefreshTests(tv.Nodes(1))
        Console.WriteLine("RefreshTests kept: " & String.Join(",", tv.Nodes(1).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text)))
        tm.RenameTestGroup("Smoke", "Sanity")
        tm.UpdateID("1", "Q-1")
        ' The answer is queued before the call so that it is ready if a modal dialog opens during
        ' DeleteTestGroup. An answer that no dialog takes stays in the queue and goes to the next
        ' dialog instead.
        answerer.Answers.Enqueue("Yes")
        Console.WriteLine("DeleteTestGroup Regression: " & tm.DeleteTestGroup(tv.Nodes(1)))
        Dim shown As New TreeView
        tm.ShowTree(shown, tv)
        Console.WriteLine("ShowTree: " & String.Join(",", shown.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text)))
    End Sub

    Private Sub ActivationJobs(ByVal answerer As DialogAnswerer)
        ' The activation service starts before the dialog so the button requests below have
        ' something to reach. It is stopped at the end of this job.
        Dim server As HttpListener = ActivationServer.RefusingActivationServer.Start()
        Dim dlg As New Activation With {.Product = "Test client", .Version = "1.0", .m_Fingerprint = "FP-1"}
        dlg.Show()
        ' click finds the control by name anywhere in the dialog and calls its PerformClick
        ' through reflection. Find(...)(0) throws if no control has that name.
        Dim click = Sub(name As String) dlg.Controls.Find(name, True)(0).GetType().GetMethod("PerformClick").Invoke(dlg.Controls.Find(name, True)(0), Nothing)
        ' The queue is first in, first out. Yes and OK go to the first two modal dialogs that the
        ' following clicks open, in that order.
        answerer.Answers.Enqueue("Yes") : answerer.Answers.Enqueue("OK")
        click("btnGetActivation")                                   ' trial request
        click("btnLicenseServer")                                   ' credentials request
        Dim link = CType(dlg.Controls.Find("lbActivate", True)(0), LinkLabel)
        ' OnLinkClicked is protected, so it is invoked through reflection with the link's first
        ' Link to stand in for a user click.
        link.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        dlg.Controls.Find("txCode", True)(0).Text = "ABCDEF-123456-ABCDEF-123456"
        answerer.Answers.Enqueue("OK")
        click("btnGetActivation")                                   ' key activation
        Console.WriteLine("Activated: " & dlg.m_Activated)
        Dim proxy = CType(dlg.Controls.Find("LinkLabelProxy", True)(0), LinkLabel)
        ' Cancel is queued for a modal dialog that the proxy link may open.
        answerer.Answers.Enqueue("Cancel")
        proxy.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(proxy, {New LinkLabelLinkClickedEventArgs(proxy.Links(0))})
        dlg.Close()
        server.Stop()
    End Sub

    Private Sub ScriptJob(ByVal answerer As DialogAnswerer)
        ' ScriptJob creates this temp folder. LoadRunJob later writes Quote.ssp into the same
        ' folder without creating it, so ScriptJob must run first.
        Dim project As String = Path.Combine(Path.GetTempPath(), "soapsonar-example")
        Directory.CreateDirectory(project)
        Dim script As String = Path.Combine(project, "ComponentTest.html")
        ' Deleting the script first means the File.Exists check below reports only a file written
        ' by this run. File.Delete does nothing when the file is missing.
        File.Delete(script)
        Dim gen As New HPQCScriptGenerator With {.M_ProjectFilename = project}
        gen.Show()
        ' The file: answer makes the answerer type the path into the save dialog's visible
        ' editable combo box and then press Save.
        answerer.Answers.Enqueue("file:" & script)
        CType(gen.Controls.Find("btnGenerate", True)(0), Button).PerformClick()
        Console.WriteLine("Script: " & File.Exists(script) & ", library: " & File.Exists(Path.Combine(project, "QTPComponentTestLibraray.html")))
    End Sub

    Private Sub LoadRunJob(ByVal form As Form, ByVal endpoint As String)
        ' Without an argument, a local endpoint on a fixed port is started and its address is
        ' used.
        If endpoint Is Nothing Then endpoint = StartEndpoint()
        ' The project: one service description with one test case, one suite; saved and loaded as XML.
        Dim prj As New SoapSonarProject
        Dim w As New RenbeTor.WSDL With {.Name = "QuoteService"}
        w.WSDLXML = New RenbeTor.WSDL.XMLClass With {.Name = "quote.wsdl", .XMLText = "<definitions/>", .TargetWebService = "QuoteService", .TargetPort = "QuotePort", .WSDLAddress = endpoint & "?wsdl"}
        w.WSDLXSD = New RenbeTor.WSDL.XMLClass With {.Name = "quote.xsd", .XMLText = "<schema/>"}
        Dim op As New RenbeTor.WSDL.WSDLOperation With {.Name = "GetQuote"}
        Dim tc As New RenbeTor.WSDL.TestCase With {.TestName = "GetQuote", .Request = "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><GetQuote/></soap:Body></soap:Envelope>"}
        op.Test.Add(tc)
        Dim svc As New RenbeTor.WSDL.WSDLService With {.Name = "QuoteService"}
        svc.Operation.Add(op) : w.Service.Add(svc)
        Dim suite As New RenbeTor.TestSuite With {.Name = "QuoteSuite", .ServerName = "QuoteService"}
        suite.TestCases.Add(New RenbeTor.TestSuite.TestSuiteTestCase With {.ID = tc.ID, .Name = "GetQuote"})
        tc.Suites.Add(suite)
        prj.ProjectWSDL.Add(w) : prj.ProjectXML.Add(w.WSDLXML) : prj.ProjectSuites.Add(suite)
        prj.ProjectADF.Add(New GalreVo.AAF.AAFWSDL With {.Name = "QuoteService"})
        prj.ProjectTestManager.Add(New TestManager.TestList With {.Name = "Tests"})
        prj.ProjectTestManager.TestCases.Add(tc)
        Dim folder As String = Path.Combine(Path.GetTempPath(), "soapsonar-example")
        Dim ser As New Xml.Serialization.XmlSerializer(GetType(SoapSonarProject))
        ' BeforeSerialization is called just before Serialize. The project is then written out and
        ' read back, so the prints and the load below use the deserialized copy, not prj as built
        ' above.
        prj.BeforeSerialization()
        Using f As New StreamWriter(Path.Combine(folder, "Quote.ssp"))
            ser.Serialize(f, prj)
        End Using
        Using f As New StreamReader(Path.Combine(folder, "Quote.ssp"))
            prj = CType(ser.Deserialize(f), SoapSonarProject)
        End Using
        Console.WriteLine("Project loaded: " & prj.GetAllTestCases().Count & " test(s), unique name for GetQuote: " & prj.GetUniqueName("GetQuote"))
        Dim profile As New LoadProfile With {.ConcurrentUsers = 2, .Iterations = 3}
        Dim err As String = ""
        ' The first suite of the loaded project and its ADF list are passed. profile.IsLicensed is
        ' read after the call returns.
        Console.WriteLine("PrepareSOAPLoad: " & prj.PrepareSOAPLoad(SoapLoad.LoadType.Performance, prj.ProjectSuites(0), False, folder, 0, prj.ProjectADF, Nothing, Nothing, Nothing, Nothing, err, profile) & " (licensed: " & profile.IsLicensed & ")")
        Dim load As New SoapLoad(profile)
        Dim item As New SuiteRunItem With {.Dock = DockStyle.Bottom}
        form.Controls.Add(item)
        AddHandler item.NavigateToLog, Sub(f) Console.WriteLine("NavigateToLog: " & f)
        item.Initialize(load, New LoadMachineDetails)
        ' Start returns at once, and the run's progress is watched by the timer below.
        item.Start()
        ' A timer polls every 1.5 seconds instead of a loop waiting, so the UI thread stays free
        ' for the run item. It stops only when m_percentComplete reaches 100, so an unfinished run
        ' keeps the form open.
        Dim t As New Timer With {.Interval = 1500}
        AddHandler t.Tick, Sub()
                               If load.m_percentComplete < 100 Then Return
                               t.Stop()
                               ' The result labels are read by control name from the run item's
                               ' control tree.
                               For Each name In {"lbStatus", "lbRequestT", "lbRequests", "lbTransferErrors", "lbHTTPErrors", "lbNetworkErrors"}
                                   Console.WriteLine(name & ": " & item.Controls.Find(name, True)(0).Text)
                               Next
                               CType(item.Controls.Find("btnViewLog", True)(0), Button).PerformClick()
                               ' Setting EXAMPLE_STAY to any value keeps the form open after the
                               ' results print.
                               If Environment.GetEnvironmentVariable("EXAMPLE_STAY") Is Nothing Then form.Close()
                           End Sub
        t.Start()
    End Sub

    ' An endpoint on this machine answering every SOAP request, for when no simulation server address is given.
    Private Function StartEndpoint() As String
        Dim listener As New HttpListener
        ' The port is fixed, so Start throws if something on this machine already holds it.
        listener.Prefixes.Add("http://127.0.0.1:8096/quote/")
        listener.Start()
        ' The thread is a background thread, so it does not keep the process alive after the form
        ' closes. GetContext blocks until a request arrives, so IsListening is checked only
        ' between requests.
        Dim th As New Threading.Thread(Sub()
                                           While listener.IsListening
                                               Dim c = listener.GetContext()
                                               ' Every request gets the same envelope, whatever its
                                               ' body or path.
                                               Dim b = Text.Encoding.UTF8.GetBytes("<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><Price>27.5</Price></soap:Body></soap:Envelope>")
                                               c.Response.OutputStream.Write(b, 0, b.Length)
                                               c.Response.Close()
                                           End While
                                       End Sub) With {.IsBackground = True}
        th.Start()
        Return "http://127.0.0.1:8096/quote/"
    End Function
End Module
