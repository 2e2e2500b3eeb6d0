Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.IO
Imports System.Security.Permissions
Imports System.Windows.Forms
Imports MeltaNex
Imports System.Security.Cryptography
Imports System.Net
Imports System.Net.Security
Imports FenroRo
Imports Microsoft.Win32


Partial Public Class Activation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared but never assigned, so it holds Nothing; SendRequestText compares the new request
    ''' against it, which amounts to a check against Nothing.
    ''' </summary>
    Private Null As System.DBNull
    ''' <summary>
    ''' Sent as the Version query value in the standard activation request that ActivateInstance
    ''' builds.
    ''' </summary>
    Public Version As String
    ''' <summary>
    ''' The value "E" switches the heading to the Enterprise wording and any other value gives the
    ''' Personal wording. It is also passed to the activation server as the Product query value.
    ''' </summary>
    Public Product As String
    ''' <summary>
    ''' Filled on load from the machine fingerprint the activation manager reports.
    ''' </summary>
    Public m_Fingerprint As String = ""
    Public m_Activated As Boolean = False
    ''' <summary>
    ''' A key the caller can set before showing the dialog. When it is non-empty, load copies it
    ''' into the key box, but a default alternate user later replaces it with the trial key.
    ''' </summary>
    Public m_LicenceCode As String = ""
    ''' <summary>
    ''' Replacement instruction text for the caller to set before showing. An expired license
    ''' overwrites it on load with the standard instruction.
    ''' </summary>
    Public M_LabelInstructions As String = ""
    ''' <summary>
    ''' Counts failed manual activations across clicks for the life of this form. The sixth failure
    ''' closes the dialog.
    ''' </summary>
    Public ActivationAttempts As Integer = 0
    ''' <summary>
    ''' Proxy host, user, password and enabled flag. They are edited through the proxy link and read
    ''' by SendRequestText for every server call.
    ''' </summary>
    Public m_ProxySettings As New HTTPRequestCredentials
    ''' <summary>
    ''' Its group prefix 0000ET routes it to the trial path when Activate is pressed.
    ''' </summary>
    Private Const TRIAL_CODE As String = "0000ET-H4RQNT-MQZY30-T241Y2-27U3UA-DVA7XW-WMZP7D"
    Public PreviouslyDeactivated As Boolean = False

    ''' <summary>
    ''' The designer builds the controls here. Field defaults above are already set, but
    ''' caller-assigned values such as m_LicenceCode are applied only in the Load handler.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'This if for validating an ssl certificate
    Private Function ValidateCertificate(ByVal sender As Object, ByVal certificate As X509Certificates.X509Certificate, ByVal chain As X509Certificates.X509Chain, ByVal sslPolicyErrors As SslPolicyErrors) As Boolean
        ' Accepts a server certificate only when the platform reported no SSL policy errors, so a
        ' name mismatch or an untrusted chain makes the request fail.
        Dim isValid As Boolean = (sslPolicyErrors = SslPolicyErrors.None)
        Return isValid
    End Function

    ''' <summary>
    ''' Fills the dialog from the environment and the registry before it is shown: the
    ''' remaining-days banner, the heading wording, the saved registration details and, for a
    ''' default user, the trial key. Every lookup failure is swallowed, so missing data leaves the
    ''' designer text or blank fields.
    ''' </summary>
    Private Sub Activation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DaysRemaining As String = ""
        Dim UserCode As String = ""
        Try
            ' Runs before the registry block, so a caller-supplied key can still be replaced by
            ' the trial key further down.
            If m_LicenceCode.Length > 0 Then
                txCode.Text = m_LicenceCode
            End If
            If M_LabelInstructions.Length > 0 Then
                LabelInstructions.Text = M_LabelInstructions
            End If

            'This code determines the number of trial days remaining.
            DaysRemaining = ActivationManagerSimulator.GetDaysRemainingFromEnv()
            UserCode = ActivationManagerSimulator.GetUserFromEnv
            Try
                ' A DEFAULT user is capped at 14 days. For example, an environment value of "30"
                ' is shown as a 14-day trial.
                If UserCode = "DEFAULT" And CInt(DaysRemaining) >= 14 Then DaysRemaining = "14"
                ' The string is converted implicitly to a Double. A non-numeric value throws, the
                ' inner Catch swallows it, and the banner keeps its designer text.
                Dim ExpirationDate As Date = Date.Now.AddDays(DaysRemaining)
                Dim ExpirationString As String = Format(ExpirationDate, "MMM d, yyyy")
                ' The difference is a hair under a whole number because Now has moved on since the
                ' line above. For example, 13.9999 days rounds to 14, so CInt gives the count the
                ' user expects.
                Dim ExpirationInt As String = CInt((ExpirationDate - DateTime.Now).TotalDays)
                ' Zero or negative days means expired. The wording depends only on whether the
                ' user code is one of the two trial codes.
                If CInt(DaysRemaining) <= 0 Then

                    If UserCode = "0000ET" Or UserCode = "DEFAULT" Then
                        lbDaysRemaining.Text = "Your trial license has expired"
                    Else
                        lbDaysRemaining.Text = "Your license has expired"
                    End If
                    LabelInstructions.Text = "To apply a new license key please enter the information below and press the Activate button."
                Else
                    If UserCode = "0000ET" Or UserCode = "DEFAULT" Then
                        lbDaysRemaining.Text = "Your trial license is valid until " & ExpirationString & " (" & ExpirationInt & " days)"
                    Else
                        lbDaysRemaining.Text = "Your license is valid until " & ExpirationString & " (" & ExpirationInt & " days)"
                    End If

                End If
            Catch ex As Exception
            End Try

            'If we are not evaluating the software then forcing the activation workflow
            If CInt(DaysRemaining) <= 0 Then
                btnCancel.Text = "Close"
            End If

        Catch ex As Exception
        End Try
        ' Sits outside both Try blocks, so the heading is always set. If the environment lookups
        ' failed, UserCode is still empty and the "choosing" wording is shown.
        If UserCode = "0000ET" Or UserCode = "DEFAULT" Then
            If Product = "E" Then
                LabelProduct.Text = "Thank you for evaluating Lanvabex Networks SOAPSimulator(tm) Enterprise Edition"
            Else
                LabelProduct.Text = "Thank you for evaluating Lanvabex Networks SOAPSimulator(tm) Personal Edition"
            End If
        Else
            If Product = "E" Then
                LabelProduct.Text = "Thank you for choosing Lanvabex Networks SOAPSimulator(tm) Enterprise Edition"
            Else
                LabelProduct.Text = "Thank you for choosing Lanvabex Networks SOAPSimulator(tm) Personal Edition"
            End If
        End If

        'We are retriving the fingerprint to use later when activating a trial.
        m_Fingerprint = ActivationManagerSimulator.GetFingerprintFromEnv()
        ' Reloads the name, company and email saved by an earlier activation. If the subkey is
        ' absent, th is Nothing, the calls on it throw, and the fields stay blank.
        Try
            Dim Reg As RegistryKey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' Open the key.
            Dim th As RegistryKey = Reg.OpenSubKey("LanvabexSimulator", True)

            Try
                ' Put in some values.
                Dim Firstname As String = CStr(th.GetValue("FirstName", ""))
                Dim Lastname As String = CStr(th.GetValue("LastName", ""))
                txEmail.Text = CStr(th.GetValue("Email", ""))
                txCompany.Text = CStr(th.GetValue("Company", ""))
                ' The first and last names are joined with a space, so a fresh install shows a
                ' single space in the name box.
                txName.Text = Firstname & " " & Lastname

                Dim username As String = ActivationManagerSimulator.GetAltUserFromEnv()
                Dim MyLicenseKey As String = ActivationManagerSimulator.GetKeyFromEnv()
                ' The comparison is case-insensitive because of ToLower. Any alternate user
                ' beginning with "default" gets the trial key pre-entered.
                If username.ToLower.StartsWith("default") Then
                    txCode.Text = TRIAL_CODE
                End If
            Catch ex As Exception

            End Try

            ' Close the key.
            th.Close()

            ' Close the parent key.
            Reg.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the privacy page through the shell's default browser. A failure to launch only shows
    ''' the message.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.vendor.example/privacy.htm")

        Catch ex As Exception
            MsgBox("Unable access http://www.vendor.example/privacy.htm.  Please check your network settings.", MsgBoxStyle.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Checks that a key is present and well formed, then routes by the text before the first
    ''' hyphen. Exceptions are swallowed here, so any failure in the chosen path that escapes it
    ''' ends silently.
    ''' </summary>
    Private Sub btnGetActivation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetActivation.Click
        Try
            If txCode.Text.Length = 0 Then
                MsgBox("Please enter your license key.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If Not (ActivationManager.CheckValidKeyEntry(txCode.Text)) Then
                MsgBox("License key is not in the correct format.  Please check your provided license key and re-enter.  (Note: be sure you are not entering the activation code in this dialog).", MsgBoxStyle.Information)
                Exit Sub
            End If
            Dim GroupCode As String = ""
            ' For example, "0000ET-XXXX..." gives group "0000ET" and takes the trial path. Every
            ' other group goes to standard or upgrade activation.
            GroupCode = Split(txCode.Text, "-")(0)

            If GroupCode = "0000ET" Then
                ActivateTrial()
            Else
                ActivateInstance()
            End If


        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Validates the registration fields and saves them to the registry. It then either installs an
    ''' upgrade key locally (a key starting with "U") or makes two server round trips: a validation
    ''' request, and an activation request only if the validation reports seats left.
    ''' </summary>
    Private Sub ActivateInstance()
        Try
            If txName.Text.Length = 0 Then
                MsgBox("Please enter your name.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If Not (Utils.isValidName(txName.Text)) Then
                MsgBox(txName.Text & " is not in valid Name format.", MsgBoxStyle.Information)
                Exit Sub

            End If
            Dim Firstname As String
            Dim Lastname As String
            Try
                ' For example, "Ana Maria Lopez" splits into three parts. Firstname is "Ana" and
                ' Lastname is Substring(3).Trim, which is "Maria Lopez", so middle names stay with
                ' the surname.
                Dim NameArray() As String = Split(txName.Text, " ")
                If NameArray.Length >= 2 Then
                    Firstname = NameArray(0).Trim
                    Lastname = txName.Text.Substring(NameArray(0).Length).Trim
                Else
                    Firstname = txName.Text.Trim
                End If
            Catch ex As Exception
            End Try

            If txCompany.Text.Length = 0 Then
                MsgBox("Please enter your company name.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If Not (Utils.isValidName(txCompany.Text)) Then
                MsgBox(txCompany.Text & " is not in valid Company name format.", MsgBoxStyle.Information)
                Exit Sub
            Else
                txCompany.Text = txCompany.Text.Trim
            End If
            ' A case-sensitive substring test anywhere in the address, made before the general
            ' email check.
            If txEmail.Text.IndexOf("mailinator") >= 0 Or txEmail.Text.IndexOf("mytrashmail") >= 0 Then
                MsgBox(txEmail.Text & " is not an accepted email domain", MsgBoxStyle.Information)
                Exit Sub
            End If
            If Not (Utils.isValidEmail(txEmail.Text)) Then
                If (txEmail.Text.IndexOf("@") <= 0 OrElse txEmail.Text.IndexOf("'") <= 0) Then
                    MsgBox("Please enter a valid return email address.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

            Try

                ' The details are saved before any server contact, so they persist even when
                ' activation is refused. Write failures are ignored.
                Dim Reg As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\LanvabexSimulator")
                Reg.SetValue("FirstName", Firstname)
                Reg.SetValue("LastName", Lastname)
                Reg.SetValue("Email", txEmail.Text)
                Reg.SetValue("Company", txCompany.Text)
            Catch ex As Exception
            End Try
            Try

            Catch ex As Exception
            End Try

            ' Upgrade keys never reach the server. They are accepted only when this machine
            ' already holds an activation code produced by an earlier standard activation.
            If txCode.Text.StartsWith("U") Then
                'Will want to check the deactivate flag to see if we should block the activation
                If (Utils.FileExists(ActivationManagerSimulator.GetDeactivateFlagPath)) Then
                    MsgBox("This instance of SOAPSimulator was previously deactivated.  Upgrade licenses can not be used until a license is activated.", MsgBoxStyle.Information)
                    ' The form closes, so the user cannot retry an upgrade key until the flag file
                    ' is removed, which Register does on a later successful activation.
                    Me.Close()
                    Exit Sub
                End If
                'Just check your local registry
                Dim AllowLicense As Boolean = False

                ' Register writes this code from the full key and the fingerprint. A code that is
                ' missing or that differs from the environment's value means no standard
                ' activation belongs to this machine.
                Dim PeristedActivationCode = ActivationManagerSimulator.GetActivationCodeFromRegistry()
                If PeristedActivationCode.Length > 0 Then
                    Dim WorkstationFP As String = ActivationManagerSimulator.GetActivationCodeFromEnv()
                    If WorkstationFP = PeristedActivationCode Then
                        AllowLicense = True
                    End If
                End If
                If AllowLicense Then
                    ' The key is installed before Register runs, so it stays installed even if
                    ' registration then fails.
                    ActivationManagerSimulator.InstallLicenseKey(txCode.Text)
                    If Register() Then
                        MsgBox("License Key installation successful.  You must restart the application before the new license is active.", MsgBoxStyle.Information)
                        Me.Close()
                        Exit Sub
                    Else
                        MsgBox("Unable to register using the provided license key.  Please enter the key exactly as it was provided to you.  If you believe you have received this message in error please contact support@vendor.example.", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Else

                    MsgBox("You must first activate your product with a standard license key before applying an upgrade key.  If you believe you have received this message in error please contact support@vendor.example.", MsgBoxStyle.Information)
                    Exit Sub

                End If
            End If 'Must be a normal serial number
            Dim RequestURL As String = My.Settings.ActivationServerURL & "activateSimulator.php?Action=A&License=" & txCode.Text & "&Product=" & Product & "&Version=" & Version & "&Email=" & txEmail.Text & "&First=" & Firstname & "&Last=" & Lastname & "&Business=" & txCompany.Text
            ' The validation request carries only the key and email. The fuller RequestURL is sent
            ' only after this one reports activations available.
            Dim ValidationURL = My.Settings.ActivationServerURL & "activateSimulator.php?Action=V&License=" & txCode.Text & "&Email=" & txEmail.Text
            Dim RequestStatus As String = ""
            Try
                Me.Cursor = Cursors.WaitCursor
                ' SendRequestText turns failures into text starting with "Exception:", so the
                ' checks below handle network errors as well as server replies.
                RequestStatus = SendRequestText(ValidationURL)

            Catch ex As Exception
            Finally
                Me.Cursor = Cursors.Default
            End Try

            ' Replies are matched as substrings in this fixed order and the first match wins. A
            ' reply matching none of these markers ends the method with no message.
            If RequestStatus.IndexOf("EMAILBLOCKED") >= 0 Then
                MsgBox("Our records indicate you have already activated an Enterprise trial.  Please contact support@vendor.example if you believe you have received this message in error (code 10).", MsgBoxStyle.Information)
                Exit Sub
            End If
            If RequestStatus.IndexOf("INACTIVE") >= 0 Then
                MsgBox("The license you entered is not enabled for activation.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If RequestStatus.IndexOf("INVALID") >= 0 Then
                MsgBox("The license you entered is invalid.  Please enter the license exactly as it was provided to you.  You can also copy and paste the license to ensure it is entered correctly.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If RequestStatus.IndexOf("SYSTEMDOWN") >= 0 Then
                MsgBox("The activation system is currently offline.  Please contact support@vendor.example for activation assistance.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If RequestStatus.IndexOf("Exception:") >= 0 Then
                MsgBox(RequestStatus, MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The reply is expected as "ACTIVATIONS-n". For example, "ACTIVATIONS-3" splits on "-"
            ' to give "3", so three seats remain. Nothing after the hyphen makes CInt throw, which
            ' leads to the code 14 message.
            If RequestStatus.IndexOf("ACTIVATIONS-") >= 0 Then
                Try

                    Dim ActivationCount As Integer = 0
                    ActivationCount = CInt(Split(RequestStatus, "-")(1))
                    ' Zero or a negative count means no seats left, and the activation request is
                    ' never sent.
                    If ActivationCount <= 0 Then
                        MsgBox("You have exceeded the number of purchased activations for this license key.  Please contact sales@vendor.example to purchase additional seats for this license.  If you believe you have received this message in error please contact support@vendor.example.", MsgBoxStyle.Information)
                        Exit Sub
                    Else
                        RequestStatus = SendRequestText(RequestURL)
                        Try
                            Dim RemainingActivations As Integer = 0
                            ' If the activation reply lacks the marker, the count stays 0. The key
                            ' is still installed and registered, and the success message reports 0
                            ' remaining.
                            If RequestStatus.IndexOf("ACTIVATIONS-") >= 0 Then
                                RemainingActivations = CInt(Split(RequestStatus, "-")(1))
                            End If
                            ActivationManagerSimulator.InstallLicenseKey(txCode.Text)

                            ' When Register fails it sets DialogResult to Cancel. A modal dialog
                            ' therefore closes after this handler returns, even though only Exit
                            ' Sub follows.
                            If Register() Then
                                MsgBox("Registration successful.  You have " & RemainingActivations & " activations remaining for this license key.  You must restart the application before the new license is active.", MsgBoxStyle.Information)
                                Me.Close()
                            Else
                                MsgBox("Unable to register using the provided license key.  Please enter the key exactly as it was provided to you.  If you believe you have received this message in error please contact support@vendor.example.", MsgBoxStyle.Information)
                                Exit Sub
                            End If

                        Catch ex As Exception
                            MsgBox("Unable to process activation server response to activate your license (code 13).  ", MsgBoxStyle.Information)
                            ' Shows the manual activation link as the fallback when the server
                            ' reply cannot be parsed.
                            lbActivate.Visible = True
                            Exit Sub
                        End Try

                    End If
                Catch ex As Exception
                    MsgBox("Unable to process activation server response to activate your license (code 14).  ", MsgBoxStyle.Information)
                    lbActivate.Visible = True
                End Try

            End If

        Catch ex As Exception
            ' Any unexpected failure in validation, registry or license install is reported
            ' through the shared exception dialog instead of being swallowed.
            Utils.ShowExceptionDialog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Handles trial keys with one request that carries the machine fingerprint, so the server can
    ''' refuse a repeat trial by email or by machine. Registration details are saved and the key
    ''' installed only when the reply contains ACCEPTED.
    ''' </summary>
    Private Sub ActivateTrial()
        Try
            ' The fingerprint is read fresh here and does not use m_Fingerprint from the Load
            ' handler.
            Dim Fingerprint As String = MeltaNex.ActivationManagerSimulator.GetFingerprintFromEnv()
            If txName.Text.Length = 0 Then
                MsgBox("Please enter your name.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If Not (Utils.isValidName(txName.Text)) Then
                MsgBox(txName.Text & " contains invalid characters.", MsgBoxStyle.Information)
                Exit Sub
            End If
            Dim Firstname As String
            Dim Lastname As String
            Try
                Dim NameArray() As String = Split(txName.Text, " ")
                If NameArray.Length >= 2 Then
                    Firstname = NameArray(0).Trim
                    Lastname = txName.Text.Substring(NameArray(0).Length).Trim
                Else
                    ' Unlike the standard path, a single-word name is kept untrimmed.
                    Firstname = txName.Text
                End If

            Catch ex As Exception
            End Try

            If txCompany.Text.Length = 0 Then
                MsgBox("Please enter your company name.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If Not (Utils.isValidName(txCompany.Text)) Then
                MsgBox(txCompany.Text & " contains invalid characters.", MsgBoxStyle.Information)
                Exit Sub
            Else
                txCompany.Text = txCompany.Text.Trim
            End If
            If txEmail.Text.IndexOf("mailinator") >= 0 Or txEmail.Text.IndexOf("mytrashmail") >= 0 Then
                MsgBox(txEmail.Text & " is not an accepted email domain", MsgBoxStyle.Information)
                Exit Sub
            End If
            If Not (Utils.isValidEmail(txEmail.Text)) Then
                If (txEmail.Text.IndexOf("@") <= 0 OrElse txEmail.Text.IndexOf("'") <= 0) Then
                    MsgBox("Please enter a valid return email address.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If


            ' The name is sent whole as Name. Firstname and Lastname are used only for the
            ' registry.
            Dim RequestURL As String = My.Settings.ActivationServerURL & "activateSimulatorTrial.php?Action=A&License=" & txCode.Text & "&Product=" & Product & "&Fingerprint=" & Fingerprint & "&Version=4.5.4&Email=" & txEmail.Text & "&Name=" & txName.Text & "&Company=" & txCompany.Text
            Dim RequestStatus As String = ""
            Try
                Me.Cursor = Cursors.WaitCursor
                RequestStatus = SendRequestText(RequestURL)
            Catch ex As Exception
            Finally
                Me.Cursor = Cursors.Default
            End Try

            If RequestStatus.IndexOf("EMAILBLOCKED") >= 0 Then
                MsgBox("Our records indicate you have already activated an Enterprise trial.  Please contact support@vendor.example if you believe you have received this message in error (code 10).", MsgBoxStyle.Information)
                Exit Sub
            End If
            If RequestStatus.IndexOf("EMAILNOTFOUND") >= 0 Then
                MsgBox("The email provided was not found in our records.  Please enter the email address you used to register your trial.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If RequestStatus.IndexOf("FINGERPRINTBLOCKED") >= 0 Then
                MsgBox("Our records indicate you have already activated an Enterprise trial.  Please contact support@vendor.example if you believe you have received this message in error (code 11).", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Network and HTTP failures arrive as "Exception:" text and are shown verbatim.
            If RequestStatus.IndexOf("Exception:") >= 0 Then
                MsgBox(RequestStatus, MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Any reply without ACCEPTED and without the markers above leaves the dialog open with
            ' no message.
            If RequestStatus.IndexOf("ACCEPTED") >= 0 Then
                Try
                    Dim Reg As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\LanvabexSimulator")
                    Reg.SetValue("FirstName", Firstname)
                    Reg.SetValue("LastName", Lastname)
                    Reg.SetValue("Email", txEmail.Text)
                    Reg.SetValue("Company", txCompany.Text)

                    Reg.Close()

                Catch ex As Exception
                End Try
                ' The key is installed before Register. Register's result is not checked, and the
                ' dialog then reports OK to the caller whatever it returned.
                ActivationManagerSimulator.InstallLicenseKey(txCode.Text)
                Register()
                Me.DialogResult = DialogResult.OK
                Me.Close()

            End If

        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Makes a synchronous GET and returns the whole response body as a string. It returns
    ''' "Exception: " plus the message on any failure, so callers never see an exception and must
    ''' test for that prefix. The timeout is 30 seconds, and the proxy from m_ProxySettings is used
    ''' when it is enabled.
    ''' </summary>
    Public Function SendRequestText(ByRef RequestURL As String) As String

        Try
            ' ServicePointManager is process-wide, so this callback governs certificate checks for
            ' every HTTPS request in the application after the first call.
            System.Net.ServicePointManager.ServerCertificateValidationCallback = New System.Net.Security.RemoteCertificateValidationCallback(AddressOf Me.ValidateCertificate)

            Dim hwrequest As HttpWebRequest
            ' WebRequest.Create returns the base type. The assignment relies on an implicit
            ' narrowing to HttpWebRequest, which holds for the https addresses built above.
            hwrequest = WebRequest.Create(RequestURL)
            hwrequest.Method = "GET"
            hwrequest.Timeout = 30000

            If m_ProxySettings.ProxyEnabled Then
                Dim proxy As WebProxy = New WebProxy()
                ' The proxy text must be an absolute URI such as a scheme, host and port.
                ' Otherwise the Uri constructor throws and the caller receives "Exception:" text.
                Dim newUri As Uri = New Uri(m_ProxySettings.Proxy)
                proxy.Address = newUri
                proxy.Credentials = New NetworkCredential(m_ProxySettings.ProxyUsername, m_ProxySettings.ProxyPassword)

                hwrequest.Proxy = proxy
                hwrequest.Timeout = 30000
            End If
            If Not hwrequest Is Null Then
                ' GetResponse throws a WebException for error status codes and timeouts, which the
                ' handler below turns into "Exception:" text.
                Dim hwresponse As HttpWebResponse = hwrequest.GetResponse()
                Dim srreader As StreamReader = New StreamReader(hwresponse.GetResponseStream)


                Dim readResponse As String
                readResponse = srreader.ReadToEnd
                srreader.Close()
                srreader = Nothing
                hwresponse.Close()

                Return readResponse
            End If


        Catch ex2 As WebException
            Return "Exception: " & ex2.Message
        Catch ex As Exception
            Return "Exception: " & ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Returns Cancel so the caller knows no new license was applied.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes with Retry, which tells the caller to switch to license-server mode rather than
    ''' activate a key here.
    ''' </summary>
    Private Sub btnLicenseServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicenseServer.Click
        Try

            Me.DialogResult = DialogResult.Retry
            Me.Close()


        Catch ex As Exception
            MsgBox("Unable access http://www.vendor.example/purchasesim.htm.  Please check your network settings.", MsgBoxStyle.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the entered key and this machine's activation code in the registry. It returns True
    ''' only when both key parts are non-empty and every write succeeds. With no As clause the
    ''' return type is Object, holding False until success.
    ''' </summary>
    Private Function Register()
        Try
            Register = False
            'Make sure deactivation flag is removed
            Utils.FileDelete(ActivationManagerSimulator.GetDeactivateFlagPath)
            Dim CodeArray As String() = Split(txCode.Text, "-")
            Dim GroupCode As String = CodeArray(0)
            ' Splits on the first hyphen only. For example, "ABC123-DEF456-GHI789" gives group
            ' "ABC123" and license "DEF456-GHI789". With no hyphen, spos is -1 and both parts
            ' become the whole key.
            Dim spos As Integer = txCode.Text.IndexOf("-")
            Dim LicenseCode As String = txCode.Text.Substring(spos + 1)
            If GroupCode.Length > 0 And LicenseCode.Length > 0 Then
                'set the dialog results and exit
                Me.DialogResult = DialogResult.OK
                Try
                    ActivationManagerSimulator.WriteKeyToRegistry(LicenseCode)
                    ActivationManagerSimulator.WriteUserToRegistry(GroupCode)
                    ' The activation code is derived from the trimmed full key and the current
                    ' fingerprint. The upgrade path later compares the stored value with
                    ' GetActivationCodeFromEnv.
                    Dim MyActivationCode As String = ActivationManagerSimulator.GetActivationCode(txCode.Text.Trim.ToCharArray, ActivationManagerSimulator.GetFingerprintFromEnv.ToCharArray)
                    ActivationManagerSimulator.WriteActivationCodeToRegistry(MyActivationCode)
                    Me.DialogResult = DialogResult.OK
                    Register = True
                    Exit Function
                Catch ex As Exception
                End Try
            End If
            ' Reached when a key part is empty or a registry write threw. Cancel tells the caller
            ' that registration did not complete.
            Me.DialogResult = DialogResult.Cancel

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Function

    ''' <summary>
    ''' The fallback when online activation fails. A separate dialog collects a key for the entered
    ''' code, the key is installed, and it is registered only if the environment then reports
    ''' exactly that key as the full code.
    ''' </summary>
    Private Sub lbActivate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbActivate.LinkClicked
        Try
            ' The code must contain at least one hyphen, matching the split that Register performs
            ' later.
            If txCode.Text.Trim.Length = 0 Or txCode.Text.IndexOf("-") < 0 Then
                MsgBox("Please enter your Key Code in the field before pressing the manual activation link.", MsgBoxStyle.Information)
                Exit Sub
            End If
            Dim LicenseFound As Boolean = False
            Dim mact As New ManualActivation
            mact.m_Code = txCode.Text.Trim
            If (mact.ShowDialog() = DialogResult.OK) Then
                LicenseFound = True
                ' The key returned by the wizard replaces the entered code, so Register stores the
                ' wizard's key.
                txCode.Text = mact.txKey.Text.Trim
            End If
            ' The key text is read before Dispose because the wizard's controls are gone
            ' afterwards.
            mact.Dispose()
            If LicenseFound Then
                ActivationManagerSimulator.InstallLicenseKey(txCode.Text.Trim)
                ' Checks that the install actually took effect before writing registration. A
                ' mismatch leaves the key installed but not registered.
                If ActivationManagerSimulator.GetFullCodeFromEnv = txCode.Text.Trim Then
                    Register()
                    MsgBox("Registration successful.", MsgBoxStyle.Information)
                Else
                    MsgBox("Unable to register using the provided license key.  Please enter the key exactly as it was provided to you.  If you believe you have received this message in error please contact support@vendor.example.", MsgBoxStyle.Information)
                End If

            Else
                ' Only cancelled wizard attempts count. An install that fails the check above does
                ' not add to the count.
                ActivationAttempts = ActivationAttempts + 1
                ' More than five means the sixth failed attempt closes the dialog. The counter is
                ' kept only in this form instance.
                If ActivationAttempts > 5 Then
                    MsgBox("You have exceeded the activation attempt limit.  Please contact support@vendor.example for activation assistance.", MsgBoxStyle.Information)
                    Me.Close()
                Else
                    MsgBox("Invalid activation code.", MsgBoxStyle.Information)
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current proxy settings into the edit dialog and copies them back only on OK. The
    ''' new values apply to the next SendRequestText call.
    ''' </summary>
    Private Sub LinkLabelProxy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelProxy.LinkClicked
        Try
            Dim pv As New ProxySettings()
            pv.txPassword.Text = m_ProxySettings.ProxyPassword
            pv.txProxy.Text = m_ProxySettings.Proxy
            pv.txUser.Text = m_ProxySettings.ProxyUsername
            pv.cbProxy.Checked = m_ProxySettings.ProxyEnabled
            If pv.ShowDialog() = DialogResult.OK Then
                m_ProxySettings.ProxyPassword = pv.txPassword.Text
                m_ProxySettings.Proxy = pv.txProxy.Text
                m_ProxySettings.ProxyUsername = pv.txUser.Text
                m_ProxySettings.ProxyEnabled = pv.cbProxy.Checked

                pv.Dispose()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product registration page in the default browser. A launch failure only shows the
    ''' message.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.vendor.example/products/products.php")
        Catch ex As Exception
            MsgBox("Unable access http://www.vendor.example/products/products.php.  Please check your network settings.", MsgBoxStyle.Information)
        End Try
    End Sub
End Class
