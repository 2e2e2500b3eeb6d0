' Runs one job, picked by the first argument and defaulting to license, and prints its result to
' the console. The licence jobs call LicenseTypeManager, and the dialog jobs show the settings,
' proxy, SMTP and rule forms. The project job builds a sample project, saves it to a file with
' XmlSerializer, loads it back and reports on the loaded copy. SampleTest and SampleProject supply
' the shared test data. An unknown job matches no case and does nothing.
Imports RenbeTor
Imports SOAPSimulatorProjectClass

''' <summary>
''' Does the host's part for the project class: ProjectClass.exe license | activate | lease |
''' settings | proxy | smtp | xpath | rules | project [file].
''' </summary>
Module Program
    Const BODY As String = "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><GetQuote id=""7""><Symbol>ACME</Symbol></GetQuote></soap:Body></soap:Envelope>"

    Function SampleTest(ByVal Name As String) As WSDL.TestCase
        Dim tc As New WSDL.TestCase With {.TestName = Name, .Request = BODY, .Response = "<Quote>12.5</Quote>"}
        tc.HTTPHeaders.Add(New MeltaNex.HTTPHeader("SOAPAction", "GetQuote"))
        ' The path names each element with its index in brackets and ends with a backslash,
        ' following BODY's nesting of Envelope, Body and GetQuote. The rule name joins the test
        ' name, Node and the element name.
        tc.XpathExpressions.Add(New WelsaNo.XPathCriteria With {.Name = Name & ":Node:GetQuote", .ElementPath = "soap:Envelope[0]\soap:Body[0]\GetQuote[0]\"})
        Return tc
    End Function

    Function SampleProject(ByVal File As String) As SOAPSimulatorProject
        Dim p As New SOAPSimulatorProject, w As New WSDL With {.Filename = File}
        Dim svc As New WSDL.WSDLService, op As New WSDL.WSDLOperation
        op.Test.Add(SampleTest("GetQuote 1"))
        svc.Operation.Add(op) : w.Service.Add(svc) : p.ProjectWSDL.Add(w)
        Return p
    End Function

    ''' <summary>
    ''' WinForms dialogs need a single-threaded apartment, so Main must keep this attribute for the
    ''' dialog jobs to work.
    ''' </summary>
    <STAThread()> Sub Main(ByVal Args() As String)
        Application.EnableVisualStyles()
        Dim Job As String = If(Args.Length > 0, Args(0), "license")
        Dim View As New FenroRo.XMLControls.XMLControlViewSettings
        Select Case Job
            Case "license"
                Dim Inst As New MeltaNex.ComponentLicenseSimulator, Lease As New MeltaNex.ComponentLicenseSimulator, Active As MeltaNex.ComponentLicenseSimulator = Nothing
                Dim r = LicenseTypeManager.DoLicenseCheck(Inst, Lease, Active, New FenroRo.HTTPRequestCredentials, LicenseTypeManager.LicenseTypeManagerEnum.None)
                Console.WriteLine("Licence check: " & r.ToString())
            Case "activate", "lease"
                Dim m As New LicenseTypeManager With {.M_HTTPSettings = New FenroRo.HTTPRequestCredentials}
                m.ShowLicenseDialog(If(Job = "lease", LicenseTypeManager.LicenseTypeManagerEnum.Floating, LicenseTypeManager.LicenseTypeManagerEnum.Instance))
            Case "settings"
                Dim s As New SOAPSimulatorSettings
                s.Initialize(View)
                Console.WriteLine("Settings: " & s.ShowDialog().ToString() & ", log folder " & View.LogDefaultQA)
            Case "proxy"
                Console.WriteLine("Proxy: " & New ProxySettings().ShowDialog().ToString())
            Case "smtp"
                Console.WriteLine("SMTP: " & New SMTPSettings().ShowDialog().ToString())
            Case "xpath"
                Dim f As New Form With {.Text = "XPath rules", .Size = New Drawing.Size(900, 600)}
                Dim p As New XpathSelectorPanel With {.Dock = DockStyle.Fill, .m_TestName = "GetQuote 1"}
                Dim Rules As New WelsaNo.XPathCriteriaCollection
                ' Rules is the same collection handed to UpdateSource below, and it is what gets
                ' listed after the dialog closes.
                AddHandler p.ItemChanged, Sub() Console.WriteLine("Rules: " & Rules.Count)
                f.Controls.Add(p)
                p.UpdateSource(Rules, "SOAPAction: GetQuote", BODY)
                f.ShowDialog()
                For Each r As WelsaNo.XPathCriteria In Rules
                    Console.WriteLine(r.Name & " " & r.ElementPath & " " & r.CompareSubMode.ToString() & " " & r.Value)
                Next
            Case "rules"
                Dim v As New SOAPSimulatorRuleViewer
                v.UpdateSource(SampleTest("GetQuote 1"))
                v.ShowDialog()
            Case "project"
                ' With no second argument the file goes to the temp folder, and StreamWriter
                ' overwrites any file already there.
                Dim File As String = If(Args.Length > 1, Args(1), IO.Path.Combine(IO.Path.GetTempPath(), "sample.ssp"))
                Dim p As SOAPSimulatorProject = SampleProject("quote.wsdl")
                p.Add(SampleProject("quote.wsdl"))
                p.Merge(SampleProject("quote.wsdl"))
                Dim g As New TestManager.TestManager.TestGroup With {.Name = "Smoke"}
                ' The group test takes the ID of the first test case so that it points at a real
                ' test. GetAllTestCases must return at least one test case, or the index throws.
                g.TC.Add(New TestManager.TestManager.Test With {.ID = p.GetAllTestCases()(0).ID, .Name = "GetQuote 1"})
                p.ProjectTestManager.Root.Add(g)
                p.Version = "2.6"
                Dim ser As New Xml.Serialization.XmlSerializer(GetType(SOAPSimulatorProject))
                Using w As New IO.StreamWriter(File)
                    ser.Serialize(w, p)
                End Using
                Dim q As SOAPSimulatorProject
                Using r As New IO.StreamReader(File)
                    q = CType(ser.Deserialize(r), SOAPSimulatorProject)
                End Using
                ' XmlSerializer fills only serialized public members and skips XmlIgnore ones such
                ' as TestCases. That is why the loaded copy goes through Initialize and then
                ' Upgrade before its counts are read.
                q.Initialize()
                q.Upgrade(View)
                Console.WriteLine("Saved and loaded " & File & ": " & q.ProjectWSDL.Count & " descriptions, " & q.GetAllTestCases().Count & " test cases, " & q.ProjectSuites.Count & " suite(s), version " & q.GetVersion())
                Console.WriteLine("Next name: " & q.GetUniqueName("quote.wsdl"))
        End Select
    End Sub
End Module
