' Drives a dialog that obtains, releases and lists license-server leases over HTTP GET, and keeps
' the server address, port and auto-release choice in the current user's registry. On load it sets
' control defaults, shows the lease status held by m_ComponentLicenseSimulator and reads the saved
' settings. Each server action builds a base URL from the IP and port boxes, appends a command
' encoded with Utils.EncodeTransfer, and sends it through SendRequestText. Replies starting with
' "0:" mean success and "1:" carry a server message; the text after those two characters arrives
' encoded and is decoded there. m_ComponentLicenseSimulator must be assigned by the caller before
' the status or release code can work.
#Region " Imports "

Imports MeltaNex
Imports MeltaNex.ActivationManagerSimulator
Imports System.Net
Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.Win32

#End Region

Public Class LeaseLicense

#Region " Properties "

    ''' <summary>
    ''' Never assigned, so it stays Nothing; the Is Null and IsNot Null tests below therefore check
    ''' for Nothing.
    ''' </summary>
    Private Null As System.DBNull
    Public Version As String
    Public Product As String
    ''' <summary>
    ''' Filled on load from GetFingerprintFromEnv.
    ''' </summary>
    Public m_Fingerprint As String = ""
    Public m_Activated As Boolean = False
    Public ActivationAttempts As Integer = 0
    ''' <summary>
    ''' Read by SendRequestText: when ProxyEnabled is set, Proxy is parsed as a URI and the username
    ''' and password become the proxy credentials.
    ''' </summary>
    Public m_ProxySettings As New FenroRo.HTTPRequestCredentials

    ''' <summary>
    ''' Shared lease state: UpdateLeaseText reads its lease end and edition flags, requests update
    ''' it through ParseLease, and releases reset LeaseEnd to now.
    ''' </summary>
    Public m_ComponentLicenseSimulator As MeltaNex.ComponentLicenseSimulator


#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' Accepts a server certificate only when there are no SSL policy errors. SendRequestText
    ''' installs it on ServicePointManager, so it applies process-wide to HTTPS connections,
    ''' although BuildRequestURL itself produces http URLs.
    ''' </summary>
    Private Function ValidateCertificate(ByVal sender As Object, ByVal certificate As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function

    Private Sub LeaseLicense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim UserKeyType As String = ""
        Dim ActivationError As String = ""

        ' Changing the index raises cbKeyTypeNew_SelectedIndexChanged, which copies it to
        ' cbKeyTypeShow.
        cbKeyTypeNew.SelectedIndex = 0

        rbNewLease.Checked = True

        UpdateLeaseText()

        LabelProduct.Text = "Thank you for choosing Lanvabex Networks SOAPSimulator"

        m_Fingerprint = GetFingerprintFromEnv()

        ' Runs last so the server boxes hold saved values before the user can send any request.
        GetRegistryValues()

    End Sub

    Private Sub UpdateLeaseText()
        ' Any exception, such as m_ComponentLicenseSimulator being Nothing, is swallowed and
        ' leaves the label as it was.
        Try
            ' A result of zero or more means the current time is at or past LeaseEnd, so the lease
            ' has lapsed.
            If Date.Compare(Date.Now, Me.m_ComponentLicenseSimulator.LeaseEnd) >= 0 Then
                lbDaysRemaining.Text = "Status: No Active License Server Lease"
            Else
                ' One minute is added before "#####" rounds to a whole number, so a short
                ' remainder never shows as blank; 0.2 minutes left gives 1.2, shown as "1".
                Dim minutesremaining As String = Format((Me.m_ComponentLicenseSimulator.LeaseEnd - Date.Now).TotalMinutes + 1, "#####")
                Dim leaseendstring As String = Format(Me.m_ComponentLicenseSimulator.LeaseEnd, "MMM d, yyyy  hh:mm:ss tt") & " (" & minutesremaining & " minutes)"
                ' Desktop edition and the fallback case both report Standard Edition; only the
                ' enterprise flag changes the wording.
                If Me.m_ComponentLicenseSimulator.IsDesktopEdition Then
                    lbDaysRemaining.Text = "You have a Standard Edition license lease valid until " & leaseendstring
                ElseIf Me.m_ComponentLicenseSimulator.IsEnterpriseEdition Then
                    lbDaysRemaining.Text = "You have an Enterprise Edition license lease valid until " & leaseendstring
                Else
                    lbDaysRemaining.Text = "You have a Standard Edition license lease valid until " & leaseendstring
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' DialogResult is set first, so the caller sees OK even if saving the settings fails.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Try
                ' CreateSubKey opens the key for writing, creating it if it does not exist.
                Dim currentUser As RegistryKey = Registry.CurrentUser.CreateSubKey("Software")
                Dim regkey As RegistryKey = currentUser.CreateSubKey("LanvabexSimulator")
                Try
                    ' The checkbox is saved as "1" or "0" and also updates the live
                    ' LeaseAutoRelease flag.
                    If Me.cbAutoRelease.Checked Then
                        regkey.SetValue("AutoRelease", "1")
                        Me.m_ComponentLicenseSimulator.LeaseAutoRelease = True
                    Else
                        regkey.SetValue("AutoRelease", "0")
                        Me.m_ComponentLicenseSimulator.LeaseAutoRelease = False
                    End If

                    regkey.SetValue("LicenseServerIP", Me.txLicenseServerIP.Text)
                    regkey.SetValue("LicenseServerPort", Me.txLicenseServerPort.Text)

                Catch exReg As Exception

                End Try
                regkey.Close()
                currentUser.Close()
            Catch ex As Exception

            End Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The three radio buttons map to tabs 0, 1 and 2 of tabLeaseActions.
    ''' </summary>
    Private Sub rbNewLease_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNewLease.CheckedChanged
        If rbNewLease.Checked Then
            tabLeaseActions.SelectedIndex = 0
        End If
    End Sub

    Private Sub rbReleaseLease_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbReleaseLease.CheckedChanged
        If rbReleaseLease.Checked Then
            tabLeaseActions.SelectedIndex = 1
        End If
    End Sub

    Private Sub rbShowLicenses_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbShowLicenses.CheckedChanged
        If rbShowLicenses.Checked Then
            tabLeaseActions.SelectedIndex = 2
        End If
    End Sub

    Private Sub btnRequestLease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRequestLease.Click
        Try
            Dim requestURL As String = BuildRequestURL()
            ' The command starts with "?" and is encoded whole, then sent as the single req
            ' parameter; the duration text is inserted exactly as typed.
            Dim cmd As String = "?action=co&type=" & Me.GetInstanceTypeCode(Me.cbKeyTypeNew) & "&duration=" & Me.txLeaseDuration.Text & "&instance=" & GetInstanceName()
            requestURL &= "?req=" & Utils.EncodeTransfer(cmd)
            Try
                ' Checked after the URL is built but before anything is sent; non-numeric text
                ' makes CInt throw and gets the same message as zero or a negative value.
                If CInt(Me.txLeaseDuration.Text) <= 0 Then
                    MsgBox("Value of duration is not valid", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox("Value of duration is not valid", MsgBoxStyle.Information)
                Exit Sub
            End Try

            Dim response As String = SendRequestText(requestURL)

            If response.StartsWith("0:") Then
                ' A "0:" reply that ParseLease rejects is still reported as a failure.
                If Me.m_ComponentLicenseSimulator.ParseLease(response) Then
                    Me.UpdateLeaseText()
                    ' The lease end is appended as an ":EXPIRES|" field, then the whole reply is
                    ' encoded again before being stored.
                    response &= ":EXPIRES|" & Utils.EncodeTransfer(CStr(Me.m_ComponentLicenseSimulator.LeaseEnd))
                    WriteLeaseToRegistry(Utils.EncodeTransfer(response))
                    MsgBox("The license server has granted your request.  A new license lease is now in effect.", MsgBoxStyle.Information)
                Else
                    MsgBox("Unable to obtain a lease from the license server.", MsgBoxStyle.Information)
                End If
            Else
                ' Server messages and "Exception:" strings from SendRequestText are shown with any
                ' status prefix removed.
                ShowResponseMessage(response)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRelease.Click
        ReleaseLicense(True)
    End Sub

    Private Sub ReleaseLicense(ByVal ShowConfirmDialog As Boolean)
        Try
            Dim requestURL As String = BuildRequestURL()
            ' Check-in command naming the current lease key and this machine-and-user instance.
            Dim cmd As String = "?action=ci&key=" & Me.m_ComponentLicenseSimulator.LeaseLicenseKey & "&instance=" & GetInstanceName()
            requestURL &= "?req=" & Utils.EncodeTransfer(cmd)

            Dim response As String = SendRequestText(requestURL)

            ' The "Exception:" prefix comes only from SendRequestText's error handling, so it
            ' means the request itself failed rather than being refused.
            If response.StartsWith("Exception:") Then
                If ShowConfirmDialog Then
                    ' Yes ends the lease locally and shows a release code; No leaves local state
                    ' untouched. With no confirmation (auto-release) the failure is ignored and
                    ' the lease is still cleared locally below.
                    If MsgBox(response & ".  Would you still like to release the local instance of the leased license?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Me.m_ComponentLicenseSimulator.LeaseEnd = Date.Now
                        ' The release code is the instance name joined to ServerLeaseEnd, encoded;
                        ' the InputBox only displays it for copying, and its return value is not
                        ' used.
                        Dim local As String = Utils.EncodeTransfer(GetInstanceName() & Me.m_ComponentLicenseSimulator.ServerLeaseEnd)
                        Dim input As String = InputBox("The following release code can be provided to the License Server Administrator to manually release this license lease.", "Lease Deactivation", local)
                        ShowConfirmDialog = False
                    Else
                        Exit Sub
                    End If
                End If
            End If

            If ShowConfirmDialog Then
                ShowResponseMessage(response)
            End If
            ' Reached for any reply that was not refused at the prompt, including a "1:" server
            ' refusal, so the local lease always ends here.
            Me.m_ComponentLicenseSimulator.LeaseEnd = Date.Now
            UpdateLeaseText()
            WriteLeaseToRegistry("")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' OpenSubKey opens read-only and returns Nothing when the key is missing; the resulting
    ''' exceptions are swallowed and the controls keep their current values.
    ''' </summary>
    Private Sub GetRegistryValues()
        Dim regkey As RegistryKey = Nothing
        Dim currentUser As RegistryKey = Nothing
        Try
            currentUser = Registry.CurrentUser.OpenSubKey("Software")
            regkey = currentUser.OpenSubKey("LanvabexSimulator")
            Try
                Dim AutoRelease As String = CStr(regkey.GetValue("AutoRelease", ""))
                ' A missing or empty AutoRelease value defaults to checked; a stored value turns
                ' it on only when it is "1".
                If AutoRelease Is Null OrElse AutoRelease.Length = 0 Then
                    Me.cbAutoRelease.Checked = True
                Else
                    If AutoRelease = "1" Then
                        Me.cbAutoRelease.Checked = True
                    Else
                        Me.cbAutoRelease.Checked = False
                    End If
                End If

                If regkey.GetValue("LicenseServerIP") IsNot Null Then
                    Me.txLicenseServerIP.Text = CStr(regkey.GetValue("LicenseServerIP"))
                Else
                    Me.txLicenseServerIP.Text = ""
                End If

                If regkey.GetValue("LicenseServerPort") IsNot Null Then
                    Me.txLicenseServerPort.Text = CStr(regkey.GetValue("LicenseServerPort"))
                Else
                    ' Port 9550 is used when no port has been saved.
                    Me.txLicenseServerPort.Text = "9550"
                End If

            Catch exReg As Exception

            End Try
            regkey.Close()
            currentUser.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnShowUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowUsers.Click
        Try
            Dim requestURL As String = BuildRequestURL()
            Me.ListInUse.Items.Clear()
            Dim cmd As String = "?action=qu&type=" & Me.GetInstanceTypeCode(Me.cbKeyTypeShow)
            requestURL &= "?req=" & Utils.EncodeTransfer(cmd)
            Dim response As String = SendRequestText(requestURL)
            If response.StartsWith("0:") Then
                ' After the "0:" prefix the reply holds records split by "|" with fields split by
                ' ","; "A\x,3|B\y," gives two rows, the second showing "0" because its second
                ' field is empty.
                response = response.Substring(2)
                If response.Length > 0 Then
                    Dim parts As String() = Split(response, "|")
                    Dim item As String
                    Dim itemParts As String()
                    Dim lvi As ListViewItem
                    For Each item In parts
                        itemParts = Split(item, ",")
                        ' Records with fewer than two fields, such as a trailing empty one, are
                        ' skipped.
                        If itemParts.Length > 1 Then
                            lvi = New ListViewItem(itemParts(0))
                            If itemParts(1).Length = 0 Then
                                lvi.SubItems.Add("0")
                            Else
                                lvi.SubItems.Add(itemParts(1))
                            End If
                            Me.ListInUse.Items.AddRange(New ListViewItem() {lvi})
                        End If
                    Next
                Else
                    MsgBox("There are no users currently leasing this license type", MsgBoxStyle.Information)
                End If
            Else
                ' "1:" replies are server messages; anything else, such as an "Exception:" string,
                ' is shown unchanged.
                If response.StartsWith("1:") Then
                    Me.ShowResponseMessage(response)
                Else
                    MsgBox(response, MsgBoxStyle.Information)
                End If
            End If
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

    Private Function BuildRequestURL() As String
        Dim requestURL As String = "http://" & Me.txLicenseServerIP.Text & ":" & Me.txLicenseServerPort.Text & "/"
        Return requestURL
    End Function

    Private Function GetInstanceTypeCode(ByRef cb As ComboBox) As String
        Try
            GetInstanceTypeCode = ""
            ' Indexes 0, 1 and 2 map to type codes; any other index, including -1 for no
            ' selection, returns an empty string.
            If cb.SelectedIndex = 0 Then
                GetInstanceTypeCode = "SSE"
            ElseIf cb.SelectedIndex = 1 Then '"Automation Edition"
                GetInstanceTypeCode = "SAE"
            ElseIf cb.SelectedIndex = 2 Then '"Platinum Edition"
                GetInstanceTypeCode = "SPE"
            End If
        Catch ex As Exception

        End Try
    End Function

    Private Function GetInstanceName() As String
        Try
            GetInstanceName = Environment.MachineName & "\" & Environment.UserName
        Catch ex As Exception
            Utils.ShowExceptionDialog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Every failure is turned into an "Exception: message" string instead of being thrown, so
    ''' callers decide what happened by checking the reply prefix.
    ''' </summary>
    Private Function SendRequestText(ByRef RequestURL As String) As String
        Try
            Dim proxyObject As WebProxy
            Dim myWebClient As WebRequest
            Dim myWebRequest As HttpWebRequest
            Dim myWebResponse As HttpWebResponse
            Dim requestResults As String

            ServicePointManager.ServerCertificateValidationCallback = AddressOf ValidateCertificate

            myWebClient = WebRequest.Create(RequestURL)
            myWebRequest = CType(myWebClient, HttpWebRequest)
            myWebRequest.Method = "GET"
            ' Ten-second timeout, set again below when a proxy is configured.
            myWebRequest.Timeout = 10000
            If Me.m_ProxySettings.ProxyEnabled Then

                ' Create a new WebProxy instance
                proxyObject = New WebProxy()
                ' Assign the proxy URI to the WebProxy object
                proxyObject.Address = New Uri(Me.m_ProxySettings.Proxy)

                proxyObject.Credentials = New NetworkCredential(Me.m_ProxySettings.ProxyUsername, Me.m_ProxySettings.ProxyPassword)

                myWebRequest.Proxy = proxyObject
                myWebRequest.Timeout = 10000

            End If
            If myWebRequest Is Null Then
            Else
                myWebResponse = CType(myWebRequest.GetResponse(), HttpWebResponse)
                Dim reader As StreamReader = New StreamReader(myWebResponse.GetResponseStream())
                requestResults = reader.ReadToEnd()
                reader.Close()
                reader = Nothing

                myWebResponse.Close()
            End If

            ' Only the part after a "0:" or "1:" prefix is decoded, and the prefix is put back;
            ' "0:" plus encoded text becomes "0:" plus plain text. Other bodies are returned as
            ' received.
            If requestResults.StartsWith("1:") Or requestResults.StartsWith("0:") Then
                Dim encodedResponse As String
                Dim simpleResponse As String = requestResults.Substring(0, 2)
                encodedResponse = requestResults.Substring(2)
                encodedResponse = Utils.DecodeTransfer(encodedResponse)
                requestResults = simpleResponse & encodedResponse
            End If

            Return requestResults
        Catch exWeb As System.Net.WebException
            Return "Exception: " & exWeb.Message
        Catch ex As Exception
            Return "Exception: " & ex.Message
        End Try

    End Function

    Private Sub ShowResponseMessage(ByVal ErrorMsg As String)
        Try

            ' Strips a status prefix so only the message text is shown.
            If ErrorMsg.StartsWith("1:") Or ErrorMsg.StartsWith("0:") Then
                ErrorMsg = ErrorMsg.Substring(2)
            End If
            MsgBox(ErrorMsg, MsgBoxStyle.Information, "License Server Response Message")

        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub cbKeyTypeNew_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbKeyTypeNew.SelectedIndexChanged
        ' Keeps the listing combo on the same license type as the request combo; changes to
        ' cbKeyTypeShow are not copied back.
        Me.cbKeyTypeShow.SelectedIndex = Me.cbKeyTypeNew.SelectedIndex
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Refreshes the status line so the minutes countdown advances while the dialog is
            ' open.
            UpdateLeaseText()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the saved server settings first because ReleaseLicense builds its URL from the text
    ''' boxes; passing False suppresses every prompt and message during the release.
    ''' </summary>
    Public Sub AutoRelease()
        Try
            GetRegistryValues()
            ReleaseLicense(False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnLocalInstance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocalInstance.Click
        ' Closes with Retry, a result distinct from the OK set by btnOK_Click, so the caller can
        ' tell the two exits apart.
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub
End Class
