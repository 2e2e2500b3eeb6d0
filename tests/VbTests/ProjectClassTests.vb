' Drives the simulator's WinForms dialogs and project model from test code: private event handlers
' are called by reflection through Invoke and Click, and designer controls are read with Ctl. A
' modal dialog blocks the test thread, so ModalWatcher runs a WinForms timer that fires inside the
' dialog's message loop and answers each new form. RefusingServer listens on a local port, answers
' every request with one fixed text and records the query strings. Settings go to a per-user
' registry key that is deleted before and after each test, so each test starts with no stored
' settings. The project tests serialize, merge and upgrade models in memory.
Imports System.Net
Imports System.Reflection
Imports System.Xml.Serialization
Imports Microsoft.Win32
Imports RenbeTor
Imports SOAPSimulatorProjectClass
Imports WelsaNo

''' <summary>The jobs of the simulator's project class (012): licence dialogs, settings, XPath editor, rule viewer, project model.</summary>
Public Class ProjectClassTests
    Implements IDisposable

    ' ---- helpers: the dialogs are modal, so a timer on the test thread answers them ----

    ''' <summary>
    ''' Answers the modal windows that a job opens while it runs: message boxes are recorded as
    ''' "Msg:" and their text and answered with Reply; any other form is recorded by its type
    ''' name and handed to OnForm, which closes it.
    ''' </summary>
    Private Class ModalWatcher
        Implements IDisposable
        ''' <summary>
        ''' Entries appear in the order the forms showed up: message boxes as "Msg:" plus their
        ''' text, other forms as their type name.
        ''' </summary>
        Public Seen As New List(Of String)
        ''' <summary>
        ''' The answer given to message boxes; a test sets Yes to confirm a prompt such as a delete.
        ''' </summary>
        Public Reply As DialogResult = DialogResult.OK
        ''' <summary>
        ''' The handler for forms other than message boxes; when it is Nothing such a form is
        ''' cancelled.
        ''' </summary>
        Private ReadOnly OnForm As Action(Of Form)
        ''' <summary>
        ''' Forms already open when the watcher starts are never touched, so a form hosting the code
        ''' under test is not closed.
        ''' </summary>
        Private ReadOnly Before As New List(Of Form)
        ''' <summary>
        ''' Each form is answered once, because it may still be listed in OpenForms for a while
        ''' after its DialogResult is set.
        ''' </summary>
        Private ReadOnly Handled As New List(Of Form)
        ''' <summary>
        ''' A WinForms timer ticks on the UI thread through whatever message loop is running,
        ''' including the one ShowDialog starts, so it can act while the test is blocked in a modal
        ''' call.
        ''' </summary>
        Private WithEvents T As New Timer With {.Interval = 100}

        Public Sub New(Optional ByVal OnForm As Action(Of Form) = Nothing)
            Me.OnForm = OnForm
            For Each f As Form In Application.OpenForms
                Before.Add(f)
            Next
            T.Start()
        End Sub

        Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles T.Tick
            ' ToList takes a snapshot, because setting DialogResult closes the form and changes
            ' OpenForms during the loop.
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                ' Invisible forms are skipped, so a dialog is not answered before its ShowDialog
                ' has started; a later tick picks it up.
                If Before.Contains(f) OrElse Handled.Contains(f) OrElse Not f.Visible Then Continue For
                Handled.Add(f)
                ' The framework's message box is a form of this type, and its text is read from
                ' the private field msgbox_text.
                If f.GetType().Name = "MessageBoxForm" Then
                    Seen.Add("Msg:" & CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    f.DialogResult = Reply
                Else
                    Seen.Add(f.GetType().Name)
                    If OnForm IsNot Nothing Then OnForm(f) Else f.DialogResult = DialogResult.Cancel
                End If
                ' At most one form is handled per tick, so a message box opened from inside
                ' another dialog is answered on a later tick, in the order the forms appeared.
                Exit For
            Next
        End Sub

        ''' <summary>
        ''' For example, two dialogs give "LeaseLicense | Activation", and no forms give "".
        ''' </summary>
        Public Function Messages() As String
            Return String.Join(" | ", Seen)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stopping the timer keeps it from answering forms after the test has left the Using
            ' block.
            T.Stop()
            T.Dispose()
        End Sub
    End Class

    ''' <summary>Calls a private member (an event handler) of a form or control.</summary>
    Private Shared Function Invoke(ByVal Target As Object, ByVal Name As String, ParamArray Args() As Object) As Object
        ' NonPublic together with Instance finds private event handlers; GetMethod looks up by
        ' name alone, so the name must not be overloaded.
        Return Target.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(Target, Args)
    End Function

    Private Shared Sub Click(ByVal Target As Object, ByVal Handler As String)
        ' Calls the handler as a click with Nothing as sender and EventArgs.Empty.
        Invoke(Target, Handler, Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>A designer control (Friend WithEvents) of a form or control.</summary>
    Private Shared Function Ctl(Of T)(ByVal Target As Object, ByVal Name As String) As T
        ' In VB, controls declared Friend WithEvents are properties, which is why this uses
        ' GetProperty rather than GetField.
        Return CType(Target.GetType().GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Target, Nothing), T)
    End Function

    ''' <summary>
    ''' The licence and activation servers, as they answer here: every request is refused with the
    ''' given text. Listens on this machine; Requests holds the query strings received.
    ''' </summary>
    Private Class RefusingServer
        Implements IDisposable
        ''' <summary>
        ''' The PathAndQuery of each request, in the order the requests arrived.
        ''' </summary>
        Public Requests As New List(Of String)
        Private ReadOnly L As New HttpListener

        Public Sub New(ByVal Port As Integer, ByVal Answer As String)
            ' Only requests to this address and port reach the listener, so a dialog under test
            ' has to target the same port.
            L.Prefixes.Add("http://127.0.0.1:" & Port & "/")
            L.Start()
            Dim th As New Threading.Thread(
                Sub()
                    Try
                        ' GetContext blocks until a request arrives; Dispose closes the listener,
                        ' GetContext then throws, and the empty Catch ends the thread quietly.
                        While L.IsListening
                            Dim c As HttpListenerContext = L.GetContext()
                            SyncLock Requests
                                Requests.Add(c.Request.Url.PathAndQuery)
                            End SyncLock
                            ' Every request gets the same body, whatever its path or query.
                            Dim b() As Byte = Text.Encoding.UTF8.GetBytes(Answer)
                            c.Response.OutputStream.Write(b, 0, b.Length)
                            ' Closing the response completes it, so the caller's read returns.
                            c.Response.Close()
                        End While
                    Catch ex As Exception
                    End Try
                End Sub)
            ' A background thread cannot keep the test process alive after the tests end.
            th.IsBackground = True
            th.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            L.Close()
        End Sub
    End Class

    ''' <summary>
    ''' The simulator's settings key under HKEY_CURRENT_USER; subkeys such as \Authentication sit
    ''' under it.
    ''' </summary>
    Private Const REG As String = "Software\LanvabexSimulator"

    ''' <summary>Each test starts as on a new machine: no settings key.</summary>
    Public Sub New()
        ' False means a missing key is not an error, which is the case on the first run.
        Registry.CurrentUser.DeleteSubKeyTree(REG, False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Registry.CurrentUser.DeleteSubKeyTree(REG, False)
    End Sub

    ''' <summary>
    ''' SubKey is appended as is, so it must be "" or start with a backslash, as in
    ''' "\Authentication"; the result is Nothing when the key or value was never written.
    ''' </summary>
    Private Shared Function RegValue(ByVal SubKey As String, ByVal Name As String) As Object
        Dim k As RegistryKey = Registry.CurrentUser.OpenSubKey(REG & SubKey)
        If k Is Nothing Then Return Nothing
        Try
            Return k.GetValue(Name)
        Finally
            k.Close()
        End Try
    End Function

    ' ---- P1: start-up licence check ----

    <Fact>
    Public Sub DoLicenseCheck_StoredFloatingShowsLeaseThenActivation_CancelExits()
        ' The stored type Floating opens the lease dialog first; answering Retry there asks for
        ' the other type, which opens Activation, and cancelling that exits with Active left
        ' Nothing.
        LicenseTypeManager.SetActiveLicenseType(LicenseTypeManager.LicenseTypeManagerEnum.Floating)
        Dim Inst As New MeltaNex.ComponentLicenseSimulator, Lease As New MeltaNex.ComponentLicenseSimulator, Active As MeltaNex.ComponentLicenseSimulator = Nothing
        Dim Http As New FenroRo.HTTPRequestCredentials
        Dim Result As LicenseTypeManager.LicenseTypeManagerActionResponseEnum
        ' The lease dialog's "local instance" button asks for the other licence type (Retry).
        Using w As New ModalWatcher(Sub(f) f.DialogResult = If(TypeOf f Is LeaseLicense, DialogResult.Retry, DialogResult.Cancel))
            ' None forces no type, so the stored type decides which dialog opens first.
            Result = LicenseTypeManager.DoLicenseCheck(Inst, Lease, Active, Http, LicenseTypeManager.LicenseTypeManagerEnum.None)
            Assert.Equal("LeaseLicense | Activation", w.Messages())
        End Using
        Assert.Equal(LicenseTypeManager.LicenseTypeManagerActionResponseEnum.ExitApplication, Result)
        Assert.Null(Active)

        ' With the stored type Instance, the activation dialog comes first.
        LicenseTypeManager.SetActiveLicenseType(LicenseTypeManager.LicenseTypeManagerEnum.Instance)
        Using w As New ModalWatcher()
            Result = LicenseTypeManager.DoLicenseCheck(Inst, Lease, Active, Http, LicenseTypeManager.LicenseTypeManagerEnum.None)
            Assert.Equal("Activation", w.Messages())
        End Using
        Assert.Equal(LicenseTypeManager.LicenseTypeManagerActionResponseEnum.ExitApplication, Result)
    End Sub

    <Fact>
    Public Sub ShowLicenseDialog_Floating_ShowsLeaseDialogWithItsLicenceState()
        Dim m As New LicenseTypeManager With {.M_HTTPSettings = New FenroRo.HTTPRequestCredentials}
        Dim Status As String = ""
        Using w As New ModalWatcher(Sub(f)
                                        ' The label is read inside the callback while the dialog
                                        ' is still open, before its DialogResult closes it.
                                        Status = Ctl(Of Label)(f, "lbDaysRemaining").Text
                                        f.DialogResult = DialogResult.Cancel
                                    End Sub)
            m.ShowLicenseDialog(LicenseTypeManager.LicenseTypeManagerEnum.Floating)
            Assert.Equal("LeaseLicense", w.Messages())
        End Using
        ' With no lease stored, the dialog reports that none is active.
        Assert.Equal("Status: No Active License Server Lease", Status)
    End Sub

    ' ---- P2: online activation ----

    <Fact>
    Public Sub Activation_ChecksItsInput_AndShowsTheServersRefusal()
        ' Four clicks: an empty key, a key of the wrong shape, an email domain that is rejected,
        ' and a well-formed key that the server answers with INVALID. Only the last click reaches
        ' the server.
        Using Server As New RefusingServer(9551, "INVALID"), a As New Activation, w As New ModalWatcher()
            a.Product = "E" : a.Version = "4.5.4"
            Dim Code As TextBox = Ctl(Of TextBox)(a, "txCode")
            Ctl(Of TextBox)(a, "txName").Text = "Ana Lopez"
            Ctl(Of TextBox)(a, "txCompany").Text = "Acme"
            Ctl(Of TextBox)(a, "txEmail").Text = "ana@mailinator.com"
            Code.Text = ""
            Click(a, "btnGetActivation_Click")
            Code.Text = "ABC-123"
            Click(a, "btnGetActivation_Click")
            ' This shape passes the format check, but the email domain still stops the request
            ' from going out.
            Code.Text = "A1B2C3-D4E5F6-G7H8J9"
            Click(a, "btnGetActivation_Click")
            Ctl(Of TextBox)(a, "txEmail").Text = "ana@acme.example"
            Click(a, "btnGetActivation_Click")
            ' Each click produced exactly one message box.
            Assert.Equal(4, w.Seen.Count)
            Assert.Equal("Msg:Please enter your license key.", w.Seen(0))
            Assert.StartsWith("Msg:License key is not in the correct format.", w.Seen(1))
            Assert.Equal("Msg:ana@mailinator.com is not an accepted email domain", w.Seen(2))
            Assert.StartsWith("Msg:The license you entered is invalid.", w.Seen(3))
            ' Only the validation request went out; no key was installed or registered.
            Assert.Equal(1, Server.Requests.Count)
            ' Action=V is the validation request, and it carries the entered key.
            Assert.Contains("Action=V&License=A1B2C3-D4E5F6-G7H8J9", Server.Requests(0))
            ' Nothing means the value was never written, not that it was written empty.
            Assert.Null(RegValue("", "LicenseKey"))
            ' The details entered are kept for the next time.
            Assert.Equal("Acme", RegValue("", "Company"))
        End Using
    End Sub

    <Fact>
    Public Sub Activation_TrialKeyIsSentToTheTrialServer_UpgradeKeyNeedsAnEarlierActivation()
        ' The first key goes to the trial activation page, which answers FINGERPRINTBLOCKED; the
        ' second key is refused before any request, because the registry was cleared and holds no
        ' earlier activation.
        Using Server As New RefusingServer(9551, "FINGERPRINTBLOCKED"), a As New Activation, w As New ModalWatcher()
            Ctl(Of TextBox)(a, "txName").Text = "Ana Lopez"
            Ctl(Of TextBox)(a, "txCompany").Text = "Acme"
            Ctl(Of TextBox)(a, "txEmail").Text = "ana@acme.example"
            Ctl(Of TextBox)(a, "txCode").Text = "0000ET-A1B2C3-D4E5F6"
            Click(a, "btnGetActivation_Click")
            Ctl(Of TextBox)(a, "txCode").Text = "U00001-A1B2C3-D4E5F6"
            Click(a, "btnGetActivation_Click")
            Assert.Equal(2, w.Seen.Count)
            Assert.Contains("already activated an Enterprise trial", w.Seen(0))
            Assert.StartsWith("Msg:You must first activate your product with a standard license key", w.Seen(1))
            Assert.Single(Server.Requests)
            Assert.StartsWith("/activateSimulatorTrial.php?Action=A&License=0000ET-A1B2C3-D4E5F6", Server.Requests(0))
            ' Neither attempt succeeded, so the dialog was not closed with OK.
            Assert.NotEqual(DialogResult.OK, a.DialogResult)
        End Using
    End Sub

    ' ---- P3: manual activation ----

    <Fact>
    Public Sub ManualActivation_WalksTheStepsAndRefusesAWrongCode()
        Using m As New ManualActivation, w As New ModalWatcher()
            m.m_Code = "A1B2C3-D4E5F6"
            ' The form is never shown, so its Load event never fires and Load is called by hand
            ' after m_Code is set.
            Invoke(m, "ManualActivation_Load", Nothing, EventArgs.Empty)
            Dim Steps As ActiproSoftware.TabStripPanel.FitTabStripPanel = Ctl(Of ActiproSoftware.TabStripPanel.FitTabStripPanel)(m, "tabWizard")
            Click(m, "btnActivate_Click")
            Assert.Equal(1, Steps.SelectedIndex)
            ' After the first step the ID box holds the code in brackets followed by an empty
            ' second bracket pair.
            Assert.Equal("[A1B2C3-D4E5F6][]", Ctl(Of TextBox)(m, "lbId").Text)
            Click(m, "btnActivate_Click")
            Assert.Equal(2, Steps.SelectedIndex)
            ' On the last step the button reads Activate, so the next click checks the entered
            ' code instead of moving on.
            Assert.Equal("Activate", Ctl(Of Button)(m, "btnActivate").Text)
            Ctl(Of TextBox)(m, "txCode").Text = "not-the-code"
            Click(m, "btnActivate_Click")
            Assert.Equal("Msg:Invalid activation code.", w.Messages())
            Assert.NotEqual(DialogResult.OK, m.DialogResult)
            ' Prev moves back one step, from 2 to 1.
            Click(m, "btnPrev_Click")
            Assert.Equal(1, Steps.SelectedIndex)
        End Using
    End Sub

    ' ---- P4: floating licence lease ----

    <Fact>
    Public Sub LeaseLicense_RequestListAndReleaseGoToTheServer_WhichRefuses()
        ' The answer carries the refusal text through EncodeTransfer after a "1:" prefix; the
        ' message assertions show that the dialog displays that text.
        Dim Refusal As String = "1:" & MeltaNex.Utils.EncodeTransfer("No license of this type is available")
        Using Server As New RefusingServer(9552, Refusal), l As New LeaseLicense, w As New ModalWatcher()
            l.m_ComponentLicenseSimulator = New MeltaNex.ComponentLicenseSimulator
            ' As with the other forms here, Load is invoked by hand because the form is not shown.
            Invoke(l, "LeaseLicense_Load", Nothing, EventArgs.Empty)
            Ctl(Of TextBox)(l, "txLicenseServerIP").Text = "127.0.0.1"
            Ctl(Of TextBox)(l, "txLicenseServerPort").Text = "9552"
            ' A duration of 0 is rejected locally, without a request; 60 goes to the server.
            Ctl(Of TextBox)(l, "txLeaseDuration").Text = "0"
            Click(l, "btnRequestLease_Click")
            Ctl(Of TextBox)(l, "txLeaseDuration").Text = "60"
            Click(l, "btnRequestLease_Click")
            ' Show users also goes to the server and gets the same refusal, which makes two
            ' requests in all.
            Click(l, "btnShowUsers_Click")
            Assert.Equal("Msg:Value of duration is not valid | Msg:No license of this type is available | Msg:No license of this type is available", w.Messages())
            Assert.Equal(2, Server.Requests.Count)
            Assert.Equal("?action=co&type=SSE&duration=60&instance=" & Environment.MachineName & "\" & Environment.UserName, MeltaNex.Utils.DecodeTransfer(Server.Requests(0).Substring(6)))
            ' Every request was refused, so the licence held by the dialog stays expired.
            Assert.True(l.m_ComponentLicenseSimulator.IsExpired())
            ' OK keeps the server settings; AutoRelease reads them back and returns the lease.
            Click(l, "btnOK_Click")
            Assert.Equal("127.0.0.1", RegValue("", "LicenseServerIP"))
            ' The third request is the check-in sent by AutoRelease, after which the stored Lease
            ' value is empty rather than absent.
            l.AutoRelease()
            Assert.Equal(3, Server.Requests.Count)
            Assert.StartsWith("?action=ci&key=", MeltaNex.Utils.DecodeTransfer(Server.Requests(2).Substring(6)))
            Assert.Equal("", RegValue("", "Lease"))
        End Using
    End Sub

    ' ---- P5: settings dialogs ----

    <Fact>
    Public Sub Settings_OKSavesOnANewMachine_AndInitializeReadsItBack()
        ' OK writes the registry and also updates this same View object, which the later
        ' assertions read.
        Dim View As New FenroRo.XMLControls.XMLControlViewSettings
        Using s As New SOAPSimulatorSettings
            s.Initialize(View)
            Ctl(Of CheckBox)(s, "cbUseNill").Checked = True
            Ctl(Of TextBox)(s, "txSMTP").Text = "mail.acme.example"
            Ctl(Of TextBox)(s, "txUser").Text = "proxyuser"
            Ctl(Of TextBox)(s, "txPassword").Text = "secret"
            Ctl(Of TextBox)(s, "txResultDirectory").Text = "/tmp/results"
            Ctl(Of ActiproSoftware.SyntaxEditor.SyntaxEditor)(s, "txVariables").Text = "Host=acme.example"
            Click(s, "btnOK_Click")
        End Using
        Assert.Equal("1", RegValue("", "UseXSINil"))
        Assert.Equal("proxyuser", RegValue("\Authentication", "ProxyUsername"))
        ' The raw registry value differs from the typed password, yet the next dialog reads back
        ' "secret".
        Assert.NotEqual("secret", RegValue("\Authentication", "ProxyPassword"))
        Assert.True(View.UseXSINil)
        Assert.Equal("/tmp/results", View.LogDefaultQA)
        Using s As New SOAPSimulatorSettings
            s.Initialize(New FenroRo.XMLControls.XMLControlViewSettings)
            Assert.True(s.UseXSINil)
            Assert.Equal("secret", s.ProxyPassword)
            Assert.Equal("mail.acme.example", Ctl(Of TextBox)(s, "txSMTP").Text)
            ' The third tab lists the global variables as they will be resolved.
            Ctl(Of TabControl)(s, "TabControlGlobalVars").SelectedIndex = 2
            ' The tab handler is called directly so it fills the compiled list; the entry Host is
            ' shown as $fn:Global(Host)$ with its resolved value in the second column.
            Invoke(s, "TabControlGlobalVars_TabIndexChanged", Nothing, EventArgs.Empty)
            Dim Items As ListView = Ctl(Of ListView)(s, "lbCompiledVariables")
            Assert.Equal(1, Items.Items.Count)
            Assert.Equal("$fn:Global(Host)$", Items.Items(0).Text)
            Assert.Equal("acme.example", Items.Items(0).SubItems(1).Text)
            ' Cancel puts back the stored state of the proxy and prefix boxes.
            Ctl(Of CheckBox)(s, "cbProxy").Checked = True
            Ctl(Of CheckBox)(s, "cbSOAPPrefixes").Checked = True
            ' Neither box was saved as checked, so Cancel brings both back to False.
            Click(s, "btnCancel_Click")
            Assert.False(s.UseProxy)
            Assert.False(s.SOAPBodyChildPrefix)
        End Using
    End Sub

    <Fact>
    Public Sub Settings_OptimizationDepthsSetInTheAdvancedDialog_AreThereInTheNextDialog()
        Using s As New SOAPSimulatorSettings
            s.Initialize(New FenroRo.XMLControls.XMLControlViewSettings)
            ' The callback fills the advanced dialog's two depth boxes and accepts it; the values
            ' pass into the settings dialog, OK saves them, and a new dialog shows them.
            Using w As New ModalWatcher(Sub(f)
                                            Ctl(Of TextBox)(f, "txOptionalElementDepth").Text = "7"
                                            Ctl(Of TextBox)(f, "txElementRecursion").Text = "3"
                                            f.DialogResult = DialogResult.OK
                                        End Sub)
                Click(s, "btnAdvancedOptimization_Click")
            End Using
            Click(s, "btnOK_Click")
        End Using
        Using s As New SOAPSimulatorSettings
            s.Initialize(New FenroRo.XMLControls.XMLControlViewSettings)
            Assert.Equal("7", Ctl(Of TextBox)(s, "txOptimizedOptionalElementDepth").Text)
            Assert.Equal("3", Ctl(Of TextBox)(s, "txOptimizedRecursiveElementDepth").Text)
        End Using
    End Sub

    ''' <summary>Answers an input box (a form holding a text box) with Text and OK; closes other forms.</summary>
    Private Shared Function AnswerInput(ByVal Text As String) As Action(Of Form)
        ' Returns a ModalWatcher callback; the first text box found depth-first gets Text and the
        ' form is accepted with OK.
        Return Sub(f)
                   Dim tb As TextBox = FindTextBox(f)
                   If tb IsNot Nothing Then
                       tb.Text = Text
                       f.DialogResult = DialogResult.OK
                   Else
                       f.DialogResult = DialogResult.Cancel
                   End If
               End Sub
    End Function

    ''' <summary>
    ''' Depth-first in control order, returning the first TextBox found, or Nothing when the control
    ''' holds none.
    ''' </summary>
    Private Shared Function FindTextBox(ByVal c As Control) As TextBox
        For Each x As Control In c.Controls
            If TypeOf x Is TextBox Then Return CType(x, TextBox)
            Dim t As TextBox = FindTextBox(x)
            If t IsNot Nothing Then Return t
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Settings_TestMailChecksTheAddress_AdvancedDialogsOpen()
        Using s As New SOAPSimulatorSettings
            s.Initialize(New FenroRo.XMLControls.XMLControlViewSettings)
            Ctl(Of TextBox)(s, "txFromEmail").Text = "sim@acme.example"
            Ctl(Of TextBox)(s, "txSMTP").Text = "127.0.0.1"
            ' The test-mail button asks for a recipient; an answer that is not an address ends
            ' with a format message as the last form seen.
            Using w As New ModalWatcher(AnswerInput("not an address"))
                Click(s, "btnTest_Click")
                Assert.Equal("Msg:Email address not in expected format.", w.Seen.Last())
            End Using
            ' No mail server answers here: the failure is shown, not a success.
            Using w As New ModalWatcher(AnswerInput("ops@acme.example"))
                Click(s, "btnTest_Click")
                ' Two forms: the input box, recorded by its type name, and then the message with
                ' the result.
                Assert.Equal(2, w.Seen.Count)
                Assert.DoesNotContain("Test message sent", w.Seen(1))
            End Using
            Using w As New ModalWatcher()
                ' The default watcher cancels both advanced dialogs, and their type names are
                ' recorded in the order they opened.
                Click(s, "btnAdvancedAutopopulate_Click")
                Click(s, "btnAdvancedOptimization_Click")
                Assert.Equal("SoapSonarSettingsAutopopulate | SoapSonarSettingsOptimizations", w.Messages())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ProxyAndSMTPSettings_SaveOnANewMachine()
        Using p As New ProxySettings
            Ctl(Of CheckBox)(p, "cbProxy").Checked = True
            Ctl(Of TextBox)(p, "txProxy").Text = "http://127.0.0.1:3128"
            Ctl(Of TextBox)(p, "txPassword").Text = "pw"
            ' OK on a machine with no stored settings must create the key, which the Load of a
            ' second instance then reads back.
            Click(p, "btnOK_Click")
        End Using
        Using p As New ProxySettings
            Invoke(p, "ProxySettings_Load", Nothing, EventArgs.Empty)
            Assert.True(Ctl(Of CheckBox)(p, "cbProxy").Checked)
            Assert.Equal("http://127.0.0.1:3128", Ctl(Of TextBox)(p, "txProxy").Text)
            Assert.Equal("pw", Ctl(Of TextBox)(p, "txPassword").Text)
        End Using
        Using m As New SMTPSettings, w As New ModalWatcher()
            Ctl(Of TextBox)(m, "txSMTP").Text = "127.0.0.1"
            Ctl(Of TextBox)(m, "txFromEmail").Text = "sim@acme.example"
            Click(m, "btnOK_Click")
            ' Valid entries are saved without any message box.
            Assert.Equal("", w.Messages())
        End Using
        Assert.Equal("sim@acme.example", RegValue("", "FromEmail"))
    End Sub

    ' ---- P6: XPath rule editor ----

    Private Const BODY As String = "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><GetQuote id=""7""><Symbol>ACME</Symbol><Symbol>XYZ</Symbol></GetQuote></soap:Body></soap:Envelope>"

    ''' <summary>
    ''' Depth-first search for the first node whose text equals Text exactly; with duplicate texts
    ''' the first in tree order wins, and Nothing comes back when none matches.
    ''' </summary>
    Private Shared Function FindNode(ByVal Nodes As TreeNodeCollection, ByVal Text As String) As TreeNode
        For Each n As TreeNode In Nodes
            If n.Text = Text Then Return n
            Dim c As TreeNode = FindNode(n.Nodes, Text)
            If c IsNot Nothing Then Return c
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub XpathSelector_AddsRulesFromTheTree_MenuToolbarAndLabelEdit()
        Using f As New Form, p As New XpathSelectorPanel, w As New ModalWatcher()
            ' Hosting the panel in a form gives it a parent; the form is not shown in this test.
            f.Controls.Add(p)
            Dim Changes As Integer = 0
            AddHandler p.ItemChanged, Sub() Changes += 1
            Dim Rules As New XPathCriteriaCollection
            p.m_TestName = "Quote"
            ' The panel writes new rules into this same collection instance, which the assertions
            ' then read.
            p.UpdateSource(Rules, "Content-Type: text/xml", BODY)
            Dim Tree As TreeView = Ctl(Of TreeView)(p, "RVTree")
            Assert.Equal("HTTP Headers", Tree.Nodes(0).Text)
            Assert.Equal("soap:Envelope", Tree.Nodes(1).Text)
            ' A node rule from the context menu.
            Tree.SelectedNode = FindNode(Tree.Nodes, "GetQuote")
            Click(p, "MINodeExists_Click")
            ' A value rule on the second Symbol by editing its label.
            Dim Value As TreeNode = FindNode(Tree.Nodes, "XYZ")
            Tree.SelectedNode = Value
            ' Editing a value node's label to QQQ adds a value rule that compares for equality
            ' with QQQ, and the node then shows QQQ.
            Invoke(p, "RVTree_AfterLabelEdit", Tree, New NodeLabelEditEventArgs(Value, "QQQ"))
            ' A rule on the attribute from the toolbar (command 2).
            Tree.SelectedNode = FindNode(Tree.Nodes, "id=7")
            ' The toolbar command is chosen by the button's Tag, here "2", applied to the selected
            ' attribute node shown as "id=7".
            Invoke(p, "ToolStrip1_ItemClicked", Nothing, New ToolStripItemClickedEventArgs(New ToolStripButton With {.Tag = "2"}))
            Assert.Equal("", w.Messages())
            Assert.Equal(3, Rules.Count)
            ' In a path each element carries its zero-based index among same-named siblings and
            ' ends with a backslash, so the second Symbol is Symbol[1]; an attribute ends the path
            ' as @id with no backslash.
            Assert.Equal("soap:Envelope[0]\soap:Body[0]\GetQuote[0]\", Rules(0).ElementPath)
            Assert.Equal(0, Rules(0).CaptureType)
            Assert.Equal("Quote:Node:GetQuote", Rules(0).Name)
            Assert.Equal("soap:Envelope[0]\soap:Body[0]\GetQuote[0]\Symbol[1]\", Rules(1).ElementPath)
            Assert.Equal(2, Rules(1).CaptureType)
            Assert.Equal("QQQ", Rules(1).Value)
            Assert.Equal(XPathCriteria.StringCompareType.ctStringEquals, Rules(1).CompareSubMode)
            Assert.Equal("soap:Envelope[0]\soap:Body[0]\GetQuote[0]\@id", Rules(2).ElementPath)
            Assert.Equal("7", Rules(2).Value)
            ' At least three changes, one per added rule; an edit may raise more than one.
            Assert.True(Changes >= 3)
            ' Rules are numbered on the tree from icon 5, in collection order.
            Assert.Equal(5, FindNode(Tree.Nodes, "GetQuote").ImageIndex)
            Assert.Equal(6, FindNode(Tree.Nodes, "QQQ").ImageIndex)
            ' One row per rule.
            Assert.Equal(3, Ctl(Of Panel)(p, "PanelRules").Controls.OfType(Of XPathExpressionv2)().Count())
        End Using
    End Sub

    <Fact>
    Public Sub XpathSelector_RowsEditAndDeleteTheirRule_FileDropReplacesTheBody()
        Using f As New Form, p As New XpathSelectorPanel, w As New ModalWatcher()
            f.Controls.Add(p)
            Dim Rules As New XPathCriteriaCollection
            ' One node rule and one value rule on the first Symbol, each of which gets a row.
            Rules.Add(New XPathCriteria With {.Name = "a", .ElementPath = "soap:Envelope[0]\soap:Body[0]\GetQuote[0]\"})
            Rules.Add(New XPathCriteria With {.Name = "b", .ElementPath = "soap:Envelope[0]\soap:Body[0]\GetQuote[0]\Symbol[0]\", .CaptureType = 2, .Value = "ACME"})
            p.UpdateSource(Rules, "", BODY)
            Dim Rows As List(Of XPathExpressionv2) = Ctl(Of Panel)(p, "PanelRules").Controls.OfType(Of XPathExpressionv2)().ToList()
            Assert.Equal(2, Rows.Count)
            Dim Requested As Object = Nothing
            AddHandler p.RequestContextMenu, Sub(s) Requested = s
            ' Right-clicking a row's icon raises RequestContextMenu with that row as the sender.
            Invoke(Rows(1), "IconOptions_MouseDown", Nothing, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
            Assert.Same(Rows(1), Requested)
            ' A row shows its rule's value and compare type; Show Node selects the rule's tree node.
            Assert.Equal("ACME", Ctl(Of TextBox)(Rows(1), "txMatch").Text)
            Assert.Equal(XPathCriteria.StringCompareType.ctNodeExists, Ctl(Of ComboBox)(Rows(1), "cbCompareSubType").SelectedItem)
            Click(Rows(1), "MenuItemShowNode_Click")
            Assert.Equal("ACME", Ctl(Of TreeView)(p, "RVTree").SelectedNode.Text)
            ' Editing the match box writes straight through to the rule's Value.
            Ctl(Of TextBox)(Rows(1), "txMatch").Text = "XYZ"
            Assert.Equal("XYZ", Rules(1).Value)
            p.ItemDeleteHandler(Rows(0))
            Assert.Equal(1, Rules.Count)
            Assert.Equal("b", Rules(0).Name)
            ' The last rule is kept: deleting it only warns.
            p.ItemDeleteHandler(Ctl(Of Panel)(p, "PanelRules").Controls.OfType(Of XPathExpressionv2)().First())
            Assert.Equal(1, Rules.Count)
            Assert.StartsWith("Msg:There must be at least one XPath expression", w.Messages())
            ' The rows show the dynamic selector's button only when the panel asks for it.
            f.Show()
            Assert.True(Ctl(Of Button)(Ctl(Of Panel)(p, "PanelRules").Controls.OfType(Of XPathExpressionv2)().First(), "btnDynamic").Visible)
            p.ShowDynamicSelector = False
            ' UpdateSource rebuilds the rows, so the new flag takes effect.
            p.UpdateSource(Rules, "", BODY)
            Assert.False(Ctl(Of Button)(Ctl(Of Panel)(p, "PanelRules").Controls.OfType(Of XPathExpressionv2)().First(), "btnDynamic").Visible)
            ' Dropping a file shows that file's document.
            Dim File As String = IO.Path.GetTempFileName()
            IO.File.WriteAllText(File, "<Order><Id>1</Id></Order>")
            Dim Data As New DataObject(DataFormats.FileDrop, New String() {File})
            ' The drop handler reads the file named in the FileDrop data, and its root element
            ' Order becomes the first tree node.
            Invoke(p, "RVTree_DragDrop", Nothing, New DragEventArgs(Data, 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
            Assert.Equal("Order", Ctl(Of TreeView)(p, "RVTree").Nodes(0).Text)
            IO.File.Delete(File)
        End Using
    End Sub

    ' ---- P7: rule viewer, navigation panels ----

    Private Shared Function NewTestCase() As WSDL.TestCase
        ' One header, one task, one success criterion and one XPath rule, so each tab count and
        ' list in the viewer shows 1.
        Dim tc As New WSDL.TestCase With {.TestName = "GetQuote 1", .Request = BODY, .Response = "<r/>", .ResponseCode = "202", .Username = "u1"}
        tc.HTTPHeaders.Add(New MeltaNex.HTTPHeader("SOAPAction", "quote"))
        tc.Tasks.Add(New FenroRo.XMLTasks.XMLTask With {.Name = "Delay"})
        tc.SC.Items.Add("Response time < 2s")
        tc.XpathExpressions.Add(New XPathCriteria With {.Name = "r", .ElementPath = "soap:Envelope[0]\soap:Body[0]\"})
        Return tc
    End Function

    <Fact>
    Public Sub RuleViewer_ShowsATestCasesRules()
        Using v As New SOAPSimulatorRuleViewer
            v.UpdateSource(NewTestCase())
            Assert.Equal("202", Ctl(Of TextBox)(v, "txResponseCode").Text)
            Assert.Equal("u1", Ctl(Of TextBox)(v, "ba_user").Text)
            Assert.Contains("SOAPAction: quote", Ctl(Of Control)(v, "InputHeaderSyntax").Text)
            Dim Req As ActiproSoftware.TabStripPanel.FitTabStripPanel = Ctl(Of ActiproSoftware.TabStripPanel.FitTabStripPanel)(v, "tabSoapRequest")
            ' Tab captions carry counts: Items(1) counts request tasks and Items(3) counts success
            ' criteria.
            Assert.Equal("Request Tasks (1)", Req.Items(1).Text)
            Assert.Equal("Success Criteria (1)", Req.Items(3).Text)
            Assert.Equal("Schema Fields", Ctl(Of ActiproSoftware.TabStripPanel.FitTabStripPanel)(v, "TabSoapResponse").Items(0).Text)
            Dim Sel As XpathSelectorPanel = Ctl(Of XpathSelectorPanel)(v, "XpathSelector")
            Assert.Equal(1, Sel.M_XCriteriaCollection.Count)
            ' The header passed to the selector is built as "Name: value" lines, each ending in
            ' CRLF.
            Assert.Equal("SOAPAction: quote" & vbCrLf, Sel.M_Header)
        End Using
    End Sub

    <Fact>
    Public Sub NavigationPanels_RaiseNavigate()
        Using n As New SimulatorMainNavigationOptions
            Dim Got As New List(Of SimulatorMainNavigationOptions.SimulatorMainNavidateEnum)
            ' Link clicks in the two sub-panels raise the container's Navigate event with the
            ' matching value, in click order.
            AddHandler n.Navigate, Sub(s) Got.Add(s)
            Dim WsdlPanel As ProjectWSDLMainNavigateOptions = Ctl(Of ProjectWSDLMainNavigateOptions)(n, "ProjectWSDLMainNavigateOptions1")
            Dim XmlPanel As ProjectXMLMainNavigateOptions = Ctl(Of ProjectXMLMainNavigateOptions)(n, "ProjectXMLMainNavigateOptions1")
            Click(WsdlPanel, "lbUpgradeWSDL_Click")
            Click(XmlPanel, "lbDocuments_Click")
            Assert.Equal({SimulatorMainNavigationOptions.SimulatorMainNavidateEnum.UpgradeWSDL, SimulatorMainNavigationOptions.SimulatorMainNavidateEnum.Documents}, Got.ToArray())
            ' The XML panel is tab 1.
            n.ShowPanel(SimulatorMainNavigationOptions.ProjectMainNavigationPanelType.XML)
            Assert.Equal(1, Ctl(Of ActiproSoftware.TabStripPanel.FitTabStripPanel)(n, "tabPanel").SelectedIndex)
            Dim w As New WSDL With {.Filename = "quote.wsdl", .Comment = "c"}
            n.SetTooltips(w)
            Assert.Equal("quote.wsdl", Ctl(Of Label)(WsdlPanel, "lbWSDLTitle").Text)
        End Using
        Using s As New LoadProjectStatus
            Assert.NotNull(s)
        End Using
    End Sub

    ' ---- P8: project model and test manager ----

    Private Shared Function NewProject(ByVal File As String, ParamArray Tests() As WSDL.TestCase) As SOAPSimulatorProject
        ' Builds one WSDL holding one service with one operation, which holds the given tests.
        Dim p As New SOAPSimulatorProject
        Dim w As New WSDL With {.Filename = File}
        Dim svc As New WSDL.WSDLService
        Dim op As New WSDL.WSDLOperation
        For Each t As WSDL.TestCase In Tests
            op.Test.Add(t)
        Next
        svc.Operation.Add(op)
        w.Service.Add(svc)
        p.ProjectWSDL.Add(w)
        Return p
    End Function

    <Fact>
    Public Sub Project_SavesAndLoadsAsXML_AndCollectsEnabledTestCases()
        Dim p As SOAPSimulatorProject = NewProject("quote.wsdl", NewTestCase(), New WSDL.TestCase With {.TestName = "off", .Enabled = False})
        Dim x As New CustomXML With {.Name = "orders"}
        x.Tests.Add(New WSDL.TestCase With {.TestName = "order 1"})
        p.ProjectXML.Add(x)
        Dim sw As New IO.StringWriter
        Dim ser As New XmlSerializer(GetType(SOAPSimulatorProject))
        ser.Serialize(sw, p)
        ' Round-trips the project through XmlSerializer, then calls Initialize on the copy before
        ' it is queried.
        Dim q As SOAPSimulatorProject = CType(ser.Deserialize(New IO.StringReader(sw.ToString())), SOAPSimulatorProject)
        q.Initialize()
        ' Enabled cases come from the WSDL first and then from the custom XML, so "off" is left
        ' out and two remain.
        Dim All As WSDL.TestCaseCollection = q.GetAllTestCases()
        Assert.Equal(2, All.Count)
        Assert.Equal("GetQuote 1", All(0).TestName)
        Assert.Equal("r", All(0).XpathExpressions(0).Name)
        Assert.Equal("SOAPAction", All(0).HTTPHeaders(0).Name)
        Assert.Equal("order 1", All(1).TestName)
        Assert.False(q.IsEmpty())
        ' The lookup matches the file name and ignores the directory.
        Assert.Same(q.ProjectWSDL(0), q.GetWSDLProject("C:\services\quote.wsdl"))
        ' A name already taken gets " [1]" appended.
        Assert.Equal("quote.wsdl [1]", q.GetUniqueName("quote.wsdl"))
        q.Clear()
        Assert.True(q.IsEmpty())
    End Sub

    <Fact>
    Public Sub Project_AddRenewsTheIDsOfTheAddedCases_EvenIntoAProjectWithoutSuites()
        Dim Target As SOAPSimulatorProject = NewProject("a.wsdl", New WSDL.TestCase With {.ID = "T1"})
        Dim Incoming As SOAPSimulatorProject = NewProject("b.wsdl", New WSDL.TestCase With {.ID = "T1"})
        Dim Suite As New TestSuite With {.Name = "S"}
        Dim g As New TestGroupReference
        g.Tests.Add(New TestCaseReference With {.TestCaseID = "T1"})
        Suite.Groups.Add(g)
        Incoming.ProjectSuites.Add(Suite)
        ' Both projects use ID T1, so the added case gets a new ID; the target starts without
        ' suites and receives the incoming one.
        Target.Add(Incoming)
        Dim All As WSDL.TestCaseCollection = Target.GetAllTestCases()
        Assert.Equal(2, All.Count)
        Assert.Equal("T1", All(0).ID)
        Assert.NotEqual("T1", All(1).ID)
        ' The added suite follows its case to the new ID.
        Assert.Equal(All(1).ID, Target.ProjectSuites(0).Groups(0).Tests(0).TestCaseID)
        ' Merge renames a description whose file name is taken.
        Target.Merge(NewProject("a.wsdl"))
        ' Index 2 is the merged description; its taken name gets " [1]".
        Assert.Equal("a.wsdl [1]", Target.ProjectWSDL(2).Filename)
    End Sub

    <Fact>
    Public Sub Project_UpgradeTurnsOldTestGroupsIntoASuite()
        Dim p As SOAPSimulatorProject = NewProject("quote.wsdl", New WSDL.TestCase With {.ID = "T1", .TestName = "one"})
        p.Version = "2.6"
        Dim g As New TestManager.TestManager.TestGroup With {.Name = "Smoke"}
        g.TC.Add(New TestManager.TestManager.Test With {.ID = "T1", .Name = "one"})
        p.ProjectTestManager.Root.Add(g)
        ' Upgrading from version 2.6 turns each old test manager group into a group of one suite
        ' named DefaultSuite.
        p.Upgrade(New FenroRo.XMLControls.XMLControlViewSettings)
        Assert.Equal("4.5.4", p.GetVersion())
        Assert.Equal(1, p.ProjectSuites.Count)
        Dim s As TestSuite = p.ProjectSuites(0)
        Assert.Equal("DefaultSuite", s.Name)
        Assert.Equal("Smoke", s.Groups(0).Name)
        Dim r As TestCaseReference = s.Groups(0).Tests(0)
        Assert.Equal("T1", r.TestCaseID)
        Assert.Equal(s.Groups(0).ID, r.ParentID)
        ' Each reference points to its group through ParentID and lists the file name of the
        ' description that holds its case.
        Assert.Equal({"quote.wsdl"}, r.Dependencies.Cast(Of String)().ToArray())
    End Sub

    <Fact>
    Public Sub TestManager_AddsShowsRefreshesAndDeletesGroups()
        Dim tm As New TestManager.TestManager
        Dim tv As New TreeView, tvProject As New TreeView
        Dim tc As New WSDL.TestCase With {.TestName = "one"}
        tvProject.Nodes.Add("quote.wsdl").Nodes.Add(New TreeNode("one") With {.Tag = tc})
        tm.AddTestGroup(tv, "Group")
        ' A second group of the same name is numbered: Group, then Group1.
        tm.AddTestGroup(tv, "Group")
        Assert.Equal({"Group", "Group1"}, tm.Root.Cast(Of TestManager.TestManager.TestGroup)().Select(Function(x) x.Name).ToArray())
        ' A test is dropped under the group node, then stored by RefreshTests.
        tv.Nodes(0).Nodes.Add(New TreeNode("one", 3, 3) With {.Tag = tc})
        ' RefreshTests reads the test nodes under the group node and stores each case's ID in the
        ' group.
        tm.RefreshTests(tv.Nodes(0))
        Assert.Equal(tc.ID, tm.Root(0).TC(0).ID)
        ' ShowTree rebuilds the tree from Root, matching tests to tvProject by ID so each node's
        ' Tag is the project's own case object.
        tm.ShowTree(tv, tvProject)
        Assert.Equal(2, tv.Nodes.Count)
        Assert.Equal("one", tv.Nodes(0).Nodes(0).Text)
        Assert.Same(tc, tv.Nodes(0).Nodes(0).Tag)
        ' Merging a manager with a group of the same name renames it.
        Dim Other As New TestManager.TestManager
        Other.Root.Add(New TestManager.TestManager.TestGroup With {.Name = "Group"})
        tm.Merge(Other)
        ' The merged group's name is taken twice already, so it becomes Group2.
        Assert.Equal("Group2", tm.Root(2).Name)
        Using w As New ModalWatcher()
            ' Yes confirms the delete prompt.
            w.Reply = DialogResult.Yes
            Assert.True(tm.DeleteTestGroup(tv.Nodes(0)))
            Assert.StartsWith("Msg:Are you sure you want to permanently remove Test Group [Group]", w.Messages())
        End Using
        Assert.Equal(2, tm.Root.Count)
        Assert.Equal("Group1", tm.Root(0).Name)
    End Sub

    <Fact>
    Public Sub TestManager_MergeGivesTwoIncomingGroupsOfOneNameDistinctNames()
        Dim tm As New TestManager.TestManager
        tm.Root.Add(New TestManager.TestManager.TestGroup With {.Name = "Smoke"})
        Dim Other As New TestManager.TestManager
        Other.Root.Add(New TestManager.TestManager.TestGroup With {.Name = "Smoke"})
        Other.Root.Add(New TestManager.TestManager.TestGroup With {.Name = "Smoke"})
        tm.Merge(Other)
        ' Only distinctness is checked: the two incoming Smoke groups and the existing one end
        ' with three different names.
        Assert.Equal(3, tm.Root.Cast(Of TestManager.TestManager.TestGroup)().Select(Function(x) x.Name).Distinct().Count())
    End Sub
End Class
