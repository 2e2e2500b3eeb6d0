Imports MeltaNex
Imports GalreVo
Imports FenroRo.XMLControls
Imports Microsoft.Win32
Imports System.Net
Imports System.Net.Mail

''' <summary>
''' Settings dialog whose checkboxes and text boxes mirror values under
''' HKCU\Software\LanvabexSimulator and its Authentication and Includes subkeys. Initialize loads
''' the registry into the controls, and btnOK writes them back. Both then copy the control state
''' into m_ViewSettings through UpdateViewSettings. Flags are stored as the strings "1" and "0".
''' The read-only properties below read the controls directly, so they show unsaved edits until
''' Cancel reloads the stored values.
''' </summary>
Public Class SOAPSimulatorSettings
    ''' <summary>
    ''' Never assigned, so it stays Nothing. Every "Is Null" test below is therefore true
    ''' exactly when RegistryKey.GetValue returned Nothing because the value name is absent.
    ''' </summary>
    Dim Null As DBNull
    Public Const TIMEOUT_DEFAULT As String = "10000"
    Public Const VERSION_DEFAULT As String = "1.1"
    ''' <summary>
    ''' Rebuilt by BuildGlobalHash each time the compiled-variables tab is opened; it maps
    ''' global variable names to their values.
    ''' </summary>
    Public M_GlobalHash As Hashtable = New Hashtable
    ''' <summary>
    ''' When False, Initialize rewrites a stored https proxy to http, and btnOK refuses to save
    ''' a proxy that starts with https.
    ''' </summary>
    Public CryptoEnabled As Boolean = True
    ''' <summary>
    ''' The object UpdateViewSettings writes into; only Initialize(ViewSettings) sets it. While
    ''' it is Nothing, UpdateViewSettings changes nothing, because the exception from the With
    ''' block is swallowed.
    ''' </summary>
    Public m_ViewSettings As XMLControlViewSettings

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Fixed at False; no control backs it.
    ''' </summary>
    Public ReadOnly Property AutoWSI() As Boolean
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property UseXSINil() As Boolean
        Get
            Return cbUseNill.Checked
        End Get
    End Property

    ''' <summary>
    ''' These proxy properties return the raw text and check state as typed; nothing is
    ''' validated here.
    ''' </summary>
    Public ReadOnly Property UseProxy() As Boolean
        Get
            Return cbProxy.Checked
        End Get
    End Property

    Public ReadOnly Property Proxy() As String
        Get
            Return txProxy.Text
        End Get
    End Property

    Public ReadOnly Property ProxyUsername() As String
        Get
            Return txUser.Text
        End Get
    End Property

    Public ReadOnly Property ProxyPassword() As String
        Get
            Return txPassword.Text
        End Get
    End Property

    ''' <summary>
    ''' Returns "SOAP 1.2" only on an exact text match. Any other text, including an empty combo
    ''' or a hand-typed "1.2", yields "SOAP 1.1".
    ''' </summary>
    Public ReadOnly Property SOAPVersion() As String
        Get
            If cbSOAPVersion.Text = "SOAP 1.2" Then
                Return cbSOAPVersion.Text
            Else
                Return "SOAP 1.1"
            End If
        End Get
    End Property

    Public ReadOnly Property AutoDate() As Boolean
        Get
            Return cbAutoDate.Checked
        End Get
    End Property

    Public ReadOnly Property DateFormat() As String
        Get
        End Get
    End Property

    Public ReadOnly Property AutoEnum() As Boolean
        Get
            Return cbAutoEnum.Checked
        End Get
    End Property

    Public ReadOnly Property AutoPopulate() As Boolean
        Get
            Return cbAutoPopulate.Checked
        End Get
    End Property

    Public ReadOnly Property AutoArray() As Boolean
        Get
            Return cbAutoArray.Checked
        End Get
    End Property

    Public ReadOnly Property AttributesEnabled() As Boolean
        Get
            Return cbAttributesEnabled.Checked
        End Get
    End Property

    Public ReadOnly Property ElementsEnabled() As Boolean
        Get
            Return cbElementsEnabled.Checked
        End Get
    End Property

    Public ReadOnly Property AutoID() As Boolean
        Get
            Return cbAutoID.Checked
        End Get
    End Property

    Public ReadOnly Property SOAPBodyChildPrefix() As Boolean
        Get
            Return cbSOAPPrefixes.Checked
        End Get
    End Property

    ''' <summary>
    ''' Fixed at True and copied to m_ViewSettings as such.
    ''' </summary>
    Public ReadOnly Property SOAPPrettyPrint() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Runs each time the form loads, so the dialog always opens on the first tab, Project Test
    ''' Settings.
    ''' </summary>
    Private Sub SOAPSonarSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Copies the dialog's current state into m_ViewSettings. Two parsing options are forced to
    ''' False regardless of any control. An exception stops the copy at the failing assignment
    ''' and is swallowed, so the properties after it keep their previous values.
    ''' </summary>
    Private Sub UpdateViewSettings()
        Try
            With m_ViewSettings
                .AutoDate = AutoDate
                .AutoEnum = AutoEnum
                .AutoPopulate = AutoPopulate
                .AutoArray = AutoArray
                .AttributesEnabled = AttributesEnabled
                .ElementsEnabled = ElementsEnabled
                .cbAutoID = AutoID
                .DateFormat = DateFormat
                .UseXSINil = UseXSINil
                .SOAPBodyChildPrefixes = SOAPBodyChildPrefix
                .SOAPPrettyPrint = SOAPPrettyPrint
                .SOAPVersion = SOAPVersion
                .OptimizedAbstractParsing = False
                .OptimizedOptionalElementParsing = cbOptimizedOptionalElements.Checked
                ' The folder from the Log Setting tab is passed on as LogDefaultQA.
                .LogDefaultQA = txResultDirectory.Text

                ' An empty depth box falls back to 5 for optional elements and 0 for recursive
                ' elements. These are the same defaults the designer puts in the hidden boxes
                ' and that Initialize restores.
                If txOptimizedOptionalElementDepth.Text.Length = 0 Then
                    .OptimizedOptionalElementDepth = 5
                Else
                    ' The box text is assigned as is. If this assignment throws, the Catch
                    ' below swallows it and AutoGenerateTests and SortOperations are not
                    ' copied.
                    .OptimizedOptionalElementDepth = txOptimizedOptionalElementDepth.Text
                End If

                If txOptimizedRecursiveElementDepth.Text.Length = 0 Then
                    .OptimizedRecursiveElementDepth = 0
                Else
                    .OptimizedRecursiveElementDepth = txOptimizedRecursiveElementDepth.Text
                End If

                .OptimizedExtendedTypeParsing = False
                .AutoGenerateTests = cbAutoGenerateTests.Checked
                .SortOperations = cbSortOperations.Checked
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stores the target settings object, then loads from the registry. Use this overload when
    ''' m_ViewSettings must be filled, since the parameterless one only copies into an object
    ''' that is already set.
    ''' </summary>
    Public Sub Initialize(ByRef ViewSettings As XMLControlViewSettings)
        m_ViewSettings = ViewSettings
        Initialize()
    End Sub

    ''' <summary>
    ''' Reads each stored value into its control. A value name that is absent leaves its control
    ''' unchanged, so the designer defaults apply on first use; for example, cbAutoGenerateTests
    ''' stays checked. The whole body is one Try with an empty Catch. If a key is missing, such
    ''' as LanvabexSimulator, Authentication or Includes, the exception ends loading silently.
    ''' The later values and UpdateViewSettings are then skipped.
    ''' </summary>
    Public Sub Initialize()
        Dim Suite, Includes As RegistryKey
        Try
            Dim LanvabexKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software", True)
            Suite = LanvabexKey.OpenSubKey("LanvabexSimulator", True)

            If Not Suite.GetValue("UseXSINil") Is Null Then
                ' The late-bound comparison is against the string "1". A stored "1" checks the
                ' box, and anything else, such as "0", clears it.
                If Suite.GetValue("UseXSINil") = "1" Then
                    cbUseNill.Checked = True
                Else
                    cbUseNill.Checked = False
                End If
            End If

            If Not Suite.GetValue("AutoDate") Is Null Then
                If Suite.GetValue("AutoDate") = "1" Then
                    cbAutoDate.Checked = True
                Else
                    cbAutoDate.Checked = False
                End If
            End If

            If Not Suite.GetValue("AutoEnum") Is Null Then
                If Suite.GetValue("AutoEnum") = "1" Then
                    cbAutoEnum.Checked = True
                Else
                    cbAutoEnum.Checked = False
                End If
            End If

            If Not Suite.GetValue("AutoPopulate") Is Null Then
                If Suite.GetValue("AutoPopulate") = "1" Then
                    cbAutoPopulate.Checked = True
                Else
                    cbAutoPopulate.Checked = False
                End If
            End If

            If Not Suite.GetValue("AutoID") Is Null Then
                If Suite.GetValue("AutoID") = "1" Then
                    cbAutoID.Checked = True
                Else
                    cbAutoID.Checked = False
                End If
            End If

            If Not Suite.GetValue("SortOperations") Is Null Then
                If Suite.GetValue("SortOperations") = "1" Then
                    cbSortOperations.Checked = True
                Else
                    cbSortOperations.Checked = False
                End If
            End If

            If Not Suite.GetValue("OptimizedOptionalElement") Is Null Then
                If Suite.GetValue("OptimizedOptionalElement") = "1" Then
                    cbOptimizedOptionalElements.Checked = True
                Else
                    cbOptimizedOptionalElements.Checked = False
                End If
            End If

            ' A missing value gives Nothing, which the TextBox stores as an empty string, so
            ' the check below restores 5.
            txOptimizedOptionalElementDepth.Text = Suite.GetValue("OptimizedOptionalElementDepth")
            If txOptimizedOptionalElementDepth.Text.Length = 0 Then
                txOptimizedOptionalElementDepth.Text = 5
            End If

            txOptimizedRecursiveElementDepth.Text = Suite.GetValue("OptimizedRecursiveElementDepth")
            If txOptimizedRecursiveElementDepth.Text.Length = 0 Then
                txOptimizedRecursiveElementDepth.Text = 0
            End If

            If Not Suite.GetValue("AutoGenerateTests") Is Null Then
                ' This test is inverted: only an explicit "0" clears the box, and any other
                ' stored value checks it. A value written by btnOK still round-trips
                ' correctly.
                If Suite.GetValue("AutoGenerateTests") = "0" Then
                    cbAutoGenerateTests.Checked = False
                Else
                    cbAutoGenerateTests.Checked = True
                End If
            End If

            If Not Suite.GetValue("AutoArray") Is Null Then
                If Suite.GetValue("AutoArray") = "1" Then
                    cbAutoArray.Checked = True
                Else
                    cbAutoArray.Checked = False
                End If
            End If

            If Not Suite.GetValue("AttributesEnabled") Is Null Then
                If Suite.GetValue("AttributesEnabled") = "1" Then
                    cbAttributesEnabled.Checked = True
                Else
                    cbAttributesEnabled.Checked = False
                End If
            End If

            If Not Suite.GetValue("ElementsEnabled") Is Null Then
                If Suite.GetValue("ElementsEnabled") = "1" Then
                    cbElementsEnabled.Checked = True
                Else
                    cbElementsEnabled.Checked = False
                End If
            End If

            ' This and SOAPBodyChildPrefix check their box for a stored "1" and clear it for any
            ' other stored value.
            If Not Suite.GetValue("UseProxy") Is Null Then
                cbProxy.Checked = Suite.GetValue("UseProxy") = "1"
            End If

            If Not Suite.GetValue("Proxy") Is Null Then
                Dim p As String = CType(Suite.GetValue("Proxy"), String)
                If CryptoEnabled = False Then
                    If p.Trim.ToLower.StartsWith("https") Then
                        p = p.Replace("https", "http")
                    End If
                End If
                txProxy.Text = p
            End If

            If Not Suite.GetValue("WSDLSOAPVersion") Is Null Then
                ' The stored text goes back into the combo verbatim, and SOAPVersion later
                ' turns anything other than "SOAP 1.2" into "SOAP 1.1". With no stored value
                ' the combo shows "SOAP 1.1".
                cbSOAPVersion.Text = CType(Suite.GetValue("WSDLSOAPVersion"), String)
            Else
                cbSOAPVersion.Text = "SOAP 1.1"
            End If

            If Not Suite.GetValue("SOAPBodyChildPrefix") Is Null Then
                cbSOAPPrefixes.Checked = Suite.GetValue("SOAPBodyChildPrefix") = "1"
            End If

            If Not Suite.GetValue("LogDefault") Is Null Then
                txResultDirectory.Text = CType(Suite.GetValue("LogDefault"), String)
            End If

            If Not Suite.GetValue("SMTPServer") Is Null Then
                txSMTP.Text = CType(Suite.GetValue("SMTPServer"), String)
            End If

            If Not Suite.GetValue("FromEmail") Is Null Then
                txFromEmail.Text = CType(Suite.GetValue("FromEmail"), String)
            End If

            ' Proxy credentials live in this subkey rather than beside the other settings.
            Dim Auth As RegistryKey = Suite.OpenSubKey("Authentication", True)

            If Not Auth.GetValue("ProxyUsername") Is Null Then
                txUser.Text = CType(Auth.GetValue("ProxyUsername"), String)
            End If

            If Not Auth.GetValue("ProxyPassword") Is Null Then
                ' btnOK stores the password Base64-encoded. If decoding throws, the box is
                ' emptied and loading continues.
                Dim B64 As Base64 = New Base64
                Dim m_Password As String = CType(Auth.GetValue("ProxyPassword"), String)

                Try
                    txPassword.Text = B64.Decode(m_Password.ToCharArray())
                Catch ex As Exception
                    txPassword.Text = ""
                End Try
            End If

            ' Opened read-only here, while btnOK opens it writable to save the two
            ' global-variable texts.
            Includes = Suite.OpenSubKey("Includes")
            If Not Includes.GetValue("GlobalVariableFiles") Is Null Then
                txFiles.Text = CType(Includes.GetValue("GlobalVariableFiles"), String)
            End If

            If Not Includes.GetValue("GlobalVariables") Is Null Then
                txVariables.Text = CType(Includes.GetValue("GlobalVariables"), String)
            End If

            ' Subkeys are closed before their parents.
            Includes.Close()
            Auth.Close()
            Suite.Close()
            LanvabexKey.Close()

            ' The global variable sources go to ContextFunctions only when at least one is
            ' non-empty. With both empty, ContextFunctions is not called.
            If txFiles.Text.Length > 0 Or txVariables.Text.Length > 0 Then
                ContextFunctions.SetGlobalVariableFile(txFiles.Text, txVariables.Text)
            End If

            ' Runs last so m_ViewSettings receives the freshly loaded control values.
            UpdateViewSettings()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Pushes the current editor texts, including unsaved edits, to ContextFunctions. It then
    ''' asks for the resulting name-to-value table and lists each entry. Errors are shown in the
    ''' exception dialog.
    ''' </summary>
    Private Sub BuildGlobalHash()
        Try
            Dim FullString() As String
            Dim FullName As String
            ContextFunctions.SetGlobalVariableFile(txFiles.Text, txVariables.Text)
            ' Clear empties the old Hashtable before the field is pointed at the new one, so
            ' any other holder of the old reference sees it emptied.
            M_GlobalHash.Clear()
            M_GlobalHash = ContextFunctions.CreateGlobalVariableHash

            lbCompiledVariables.Items.Clear()
            For Each FullName In M_GlobalHash.Keys
                ' Three slots are allocated and two are filled. The ListView shows Name and
                ' Value columns and, per the designer, sorts ascending.
                ReDim FullString(2)
                ' Each key is wrapped for display; for example, key Host is listed as
                ' "$fn:Global(Host)$".
                FullString(0) = "$fn:Global(" & FullName & ")$"
                FullString(1) = M_GlobalHash(FullName)
                Dim ItemRead As New ListViewItem(FullString)
                lbCompiledVariables.Items.Add(ItemRead)
            Next

        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Index 2 is the third inner tab, View Current Variables. The list is rebuilt on each
    ''' visit, so it reflects edits made on the other two tabs.
    ''' </summary>
    Private Sub TabControlGlobalVars_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlGlobalVars.SelectedIndexChanged
        If TabControlGlobalVars.SelectedIndex = 2 Then
            BuildGlobalHash()
        End If
    End Sub

    ''' <summary>
    ''' Checks the proxy, writes every setting, refreshes m_ViewSettings and closes with OK. An
    ''' exception shows the exception dialog and leaves the form open. Any values already
    ''' written stay in the registry.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' This check runs before any registry write, so a rejected https proxy leaves the
            ' stored settings untouched and the dialog open.
            If CryptoEnabled = False Then
                If txProxy.Text.Trim.ToLower.StartsWith("https") Then
                    MsgBox("SSL functions are disabled.  To enable these features, please contact Contoso Labs at info@contoso.example.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

            Dim Suite, Includes As RegistryKey
            ' Opened writable; CreateSubKey creates LanvabexSimulator when it does not exist yet.
            Dim LanvabexKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software")
            Suite = LanvabexKey.CreateSubKey("LanvabexSimulator")

            ' Each flag is written as "1" or "0", the pair Initialize tests for.
            If cbAutoDate.Checked = True Then
                Suite.SetValue("AutoDate", "1")
            Else
                Suite.SetValue("AutoDate", "0")
            End If

            If cbAutoEnum.Checked = True Then
                Suite.SetValue("AutoEnum", "1")
            Else
                Suite.SetValue("AutoEnum", "0")
            End If

            If cbAutoPopulate.Checked = True Then
                Suite.SetValue("AutoPopulate", "1")
            Else
                Suite.SetValue("AutoPopulate", "0")
            End If

            If cbAutoID.Checked = True Then
                Suite.SetValue("AutoID", "1")
            Else
                Suite.SetValue("AutoID", "0")
            End If

            If cbSortOperations.Checked = True Then
                Suite.SetValue("SortOperations", "1")
            Else
                Suite.SetValue("SortOperations", "0")
            End If

            If cbOptimizedOptionalElements.Checked = True Then
                Suite.SetValue("OptimizedOptionalElement", "1")
            Else
                Suite.SetValue("OptimizedOptionalElement", "0")
            End If

            If cbAutoGenerateTests.Checked = True Then
                Suite.SetValue("AutoGenerateTests", "1")
            Else
                Suite.SetValue("AutoGenerateTests", "0")
            End If

            If cbAutoArray.Checked = True Then
                Suite.SetValue("AutoArray", "1")
            Else
                Suite.SetValue("AutoArray", "0")
            End If

            If cbAttributesEnabled.Checked = True Then
                Suite.SetValue("AttributesEnabled", "1")
            Else
                Suite.SetValue("AttributesEnabled", "0")
            End If

            If cbElementsEnabled.Checked = True Then
                Suite.SetValue("ElementsEnabled", "1")
            Else
                Suite.SetValue("ElementsEnabled", "0")
            End If

            If cbProxy.Checked = True Then
                Suite.SetValue("UseProxy", "1")
            Else
                Suite.SetValue("UseProxy", "0")
            End If

            ' The proxy URL and the plain text fields are written even when empty, so clearing
            ' a box clears the stored value.
            Suite.SetValue("Proxy", txProxy.Text)

            If cbSOAPPrefixes.Checked = True Then
                Suite.SetValue("SOAPBodyChildPrefix", "1")
            Else
                Suite.SetValue("SOAPBodyChildPrefix", "0")
            End If

            Suite.SetValue("LogDefault", txResultDirectory.Text)
            Suite.SetValue("SMTPServer", txSMTP.Text)
            Suite.SetValue("FromEmail", txFromEmail.Text)
            ' The combo text is saved verbatim, so a hand-typed value is restored exactly as
            ' typed.
            Suite.SetValue("WSDLSOAPVersion", cbSOAPVersion.Text)
            Suite.SetValue("OptimizedOptionalElementDepth", txOptimizedOptionalElementDepth.Text)
            Suite.SetValue("OptimizedRecursiveElementDepth", txOptimizedRecursiveElementDepth.Text)

            If cbUseNill.Checked = True Then
                Suite.SetValue("UseXSINil", "1")
            Else
                Suite.SetValue("UseXSINil", "0")
            End If

            Dim Auth As RegistryKey = Suite.CreateSubKey("Authentication")
            Auth.SetValue("ProxyUsername", txUser.Text)

            Dim B64 As Base64 = New Base64
            Dim m_Password As String = ""

            ' An empty password is stored as an empty string. Otherwise it is encoded with the
            ' Base64 helper, which Initialize reverses with Decode.
            If txPassword.Text.Length > 0 Then m_Password = B64.Encode(txPassword.Text.ToCharArray, 76)
            Auth.SetValue("ProxyPassword", m_Password)

            Includes = Suite.CreateSubKey("Includes")
            Includes.SetValue("GlobalVariableFiles", txFiles.Text)
            Includes.SetValue("GlobalVariables", txVariables.Text)
            Includes.Close()
            Auth.Close()
            Suite.Close()
            LanvabexKey.Close()

            ' Copies the saved state into m_ViewSettings before closing, so the caller sees it
            ' together with DialogResult.OK.
            UpdateViewSettings()
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the controls and m_ViewSettings from the registry, discarding every change since
    ''' the last load or save.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Initialize(m_ViewSettings)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sends a one-off message through the SMTP server on this tab, from the From address,
    ''' using the values currently typed, saved or not. Every failure, such as a malformed From
    ''' address or an unreachable host, is shown in a message box, and nothing is stored.
    ''' </summary>
    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        Dim This_Message As MailMessage
        Dim toaddress As MailAddress
        Dim fromemail As String
        Dim smtpserver As SmtpClient
        Dim emailaddress As String
        Dim Host As String
        Try
            emailaddress = InputBox("Please enter the email address to send a test message to", "Send Test Message", "")
            fromemail = txFromEmail.Text
            Host = txSMTP.Text

            ' This checks only the recipient typed into the InputBox. The From address is
            ' checked by the MailAddress constructor, which throws on a bad format.
            If Not Utils.isValidEmail(emailaddress) Then
                MsgBox("Email address not in expected format.", MsgBoxStyle.Information)
                Exit Sub
            End If

            If Not Utils.isValidEmail(emailaddress) Then
                MsgBox("Email address not in expected format.", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' Despite its name, toaddress holds the sender built from txFromEmail; the
            ' MailMessage constructor takes the sender first and the recipient second.
            toaddress = New MailAddress(fromemail)
            Dim MyMailAddress As New MailAddress(emailaddress)
            This_Message = New MailMessage(toaddress, MyMailAddress)
            This_Message.Subject = "Test Message from SOAPSimulator"
            ' On .NET Framework, Encoding.Default is the system's ANSI code page.
            This_Message.BodyEncoding = System.Text.Encoding.Default
            This_Message.Body = "Test Message from SOAPSimulator"
            ' The host is used with the client's default port. The logged-on user's network
            ' credentials are offered for authentication.
            smtpserver = New SmtpClient(Host)
            smtpserver.Credentials = CredentialCache.DefaultNetworkCredentials
            smtpserver.Send(This_Message)
            MsgBox("Test message sent to " & emailaddress, MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The three checkboxes edited here are hidden on the main form, so this sub-dialog is
    ''' their only editor. Their values are copied in and copied back only on OK, and the
    ''' sub-dialog is disposed either way.
    ''' </summary>
    Private Sub btnAdvancedAutopopulate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdvancedAutopopulate.Click
        Dim AP As SoapSonarSettingsAutopopulate = New SoapSonarSettingsAutopopulate
        AP.cbAttributesEnabled.Checked = cbAttributesEnabled.Checked
        AP.cbAutoArray.Checked = cbAutoArray.Checked
        AP.cbElementsEnabled.Checked = cbElementsEnabled.Checked

        If AP.ShowDialog() = Windows.Forms.DialogResult.OK Then
            cbAttributesEnabled.Checked = AP.cbAttributesEnabled.Checked
            cbAutoArray.Checked = AP.cbAutoArray.Checked
            cbElementsEnabled.Checked = AP.cbElementsEnabled.Checked
        End If

        AP.Dispose()
    End Sub

    ''' <summary>
    ''' Both depth boxes are hidden on the main form and can only be edited through this
    ''' sub-dialog. Accepting it also turns on optimized optional element parsing; cancelling
    ''' changes nothing.
    ''' </summary>
    Private Sub btnAdvancedOptimization_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdvancedOptimization.Click
        Dim AO As SoapSonarSettingsOptimizations = New SoapSonarSettingsOptimizations
        AO.txOptionalElementDepth.Text = txOptimizedOptionalElementDepth.Text
        AO.txElementRecursion.Text = txOptimizedRecursiveElementDepth.Text

        If AO.ShowDialog() = Windows.Forms.DialogResult.OK Then
            cbOptimizedOptionalElements.Checked = True
            txOptimizedOptionalElementDepth.Text = AO.txOptionalElementDepth.Text
            txOptimizedRecursiveElementDepth.Text = AO.txElementRecursion.Text
        End If

        AO.Dispose()
    End Sub

    ''' <summary>
    ''' Lets the user pick an existing file and appends its path to the given control's text as
    ''' a new line, matching the one-file-per-line format of the file list. TB is late-bound, so
    ''' any control with a Text property works. Cancelling leaves the text unchanged.
    ''' </summary>
    Private Sub Browse(ByRef TB As Object)
        Try
            Dim MyFolderString As String = ""
            Dim fd As OpenFileDialog

            ' The file dialog opens again until the chosen file has an extension; picking a
            ' file without one just reopens it.
            While True
                fd = New OpenFileDialog()
                With fd
                    .CheckFileExists = True
                    .CheckPathExists = True
                    .DereferenceLinks = True
                    .Filter = "All files|*.*"
                    .Multiselect = False
                    .RestoreDirectory = False
                    .ShowHelp = True
                    .ShowReadOnly = False
                    .Title = "Please select a filename"
                    .ValidateNames = False
                    ' Exit Try leaves the whole method, skipping the append below.
                    If .ShowDialog() <> DialogResult.OK Then Exit Try
                    If System.IO.Path.GetExtension(.FileName).Length = 0 Then
                        MyFolderString = .FileName & "\"
                    Else
                        Exit While
                    End If
                End With
            End While

            ' For example, text "C:\vars\a.txt" plus a pick of "C:\vars\b.txt" becomes the two
            ' paths separated by CR LF.
            If TB.Text.length > 0 Then
                TB.Text = TB.Text & vbCrLf & fd.FileName
            Else
                TB.Text = fd.FileName
            End If
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one picked file to the global variable file list.
    ''' </summary>
    Private Sub btnInclude1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInclude1.Click
        Browse(txFiles)
    End Sub

    Private Sub btnLogQA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogQA.Click
        SetActiveLogFolder(txResultDirectory)
    End Sub

    ''' <summary>
    ''' Opens the folder browser at the box's current path. The choice is written back only when
    ''' the dialog returns OK with a non-empty path.
    ''' </summary>
    Public Sub SetActiveLogFolder(ByRef TB As TextBox)
        Try
            Dim MyFolderString As String
            FolderBrowse.Description = "Choose the directory where the log files will be written"
            FolderBrowse.SelectedPath = TB.Text
            If FolderBrowse.ShowDialog = DialogResult.OK Then
                If FolderBrowse.SelectedPath.Length > 0 Then
                    MyFolderString = FolderBrowse.SelectedPath
                    TB.Text = MyFolderString
                End If
            End If
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
    End Sub
End Class
