Imports System.Windows.Forms
Imports System.Net
Imports System.IO
Imports Microsoft.Win32
Imports System.Collections.Specialized
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Drawing.Text
Imports System.DBNull

Partial Public Class Activation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Product and Version must be set before the form loads, because Load builds the product label
    ''' and tooltips from them; together with m_Fingerprint they are passed to every remote service
    ''' call below.
    ''' </summary>
    Public Version, Product, m_Fingerprint As String
    ''' <summary>
    ''' Set to True when the remote activation service answers 201, so the caller can read the
    ''' outcome after the dialog closes.
    ''' </summary>
    Public m_Activated As Boolean
    Public m_LicenceCode As String
    Public M_LabelInstructions As String
    ''' <summary>
    ''' Incremented once per Load event of this instance.
    ''' </summary>
    Public ActivationAttempts As Integer
    Public PreviouslyDeactivated As Boolean
    Dim Null As System.DBNull

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Const TRIAL_CODE As String = "XXXXXX-XXXXXX-XXXXXX-XXXXXX-XXXXXX-XXXXXX-XXXXXX-XXXXXX"

    ''' <summary>
    ''' Matches the RemoteCertificateValidationCallback signature and accepts a server certificate
    ''' only when the TLS checks report no policy errors; a name mismatch or an untrusted chain
    ''' makes it return False.
    ''' </summary>
    Private Function ValidateCertificate(ByVal sender As Object, ByVal certificate As X509Certificate, ByVal chain As X509Chain, ByVal sslPolicyErrors As SslPolicyErrors) As Boolean
        Return sslPolicyErrors = SslPolicyErrors.None
    End Function

    Private Sub Activation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' With Product "X" and Version "2.0" the header reads "Product: X (v2.0)"; a Nothing
            ' value concatenates as an empty string rather than throwing.
            Me.LabelProduct.Text = "Product: " + Product & " (v" & Version & ")"
            ActivationAttempts = ActivationAttempts + 1
            ToolTip1.SetToolTip(Me.lbDaysRemaining, "The number of days left in your evaluation of " & Product)
            ToolTip1.SetToolTip(Me.btnLicenseServer, "Request login credentials")
            ToolTip1.SetToolTip(Me.lbActivate, "Activate with your instance or commercial licence key" & vbCrLf & "(Or use the optional serial number)")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

    End Sub

    Private Sub btnGetActivation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetActivation.Click
        Try
            Dim res As Boolean
            ' serialmask decides the path: when it returns True the entry is treated as a trial
            ' request, otherwise the text is sent unchanged as a licence key by ActivateInstance.
            ' Both paths catch their own exceptions, so this handler only reports failures from
            ' serialmask itself.
            If Licencing.serialmask(18, 10, "0", Me.txCode.Text) = True Then
                Call ActivateTrial()
            Else
                Call ActivateInstance()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the typed key with the name, company and email fields and maps the returned status
    ''' code to messages; the first Select records success or failure in m_Activated, the second
    ''' picks the message and whether the form closes.
    ''' </summary>
    Private Sub ActivateInstance()
        Try
            Dim result As Boolean
            Dim Register As WebREST
            Register = New WebREST()
            Dim rc As Integer
            Dim LicenceKey As String = txCode.Text


            rc = Register.RemoteActivationService(Product, Version, m_Fingerprint, LicenceKey, txName.Text, txCompany.Text, txEmail.Text)
            Select Case rc
                Case 201 'OK
                    m_Activated = True
                    MsgBox("Activation Successful")
                Case 400
                    m_Activated = False
                    MsgBox("Not Activated")
            End Select
            ' 200, 403, 500 and 503 only show an error and leave the dialog open so the user can
            ' correct the key or retry; 400, 201 and any other code close it. For example rc = 503
            ' shows "The Server is busy, try again later." and returns.
            Select Case rc
                Case 200
                    MessageBox.Show("Code: " & rc & vbCrLf & "Serial Code already activated.", "Serve Busy", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 403
                    MessageBox.Show("Code: " & rc & vbCrLf & "Serial number does not match product or version selected.", "Serve Busy", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 500
                    MessageBox.Show("Code: " & rc & vbCrLf & "Contact the Web Services Administrator.", "Server Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 503
                    MessageBox.Show("Code: " & rc & vbCrLf & "The Server is busy, try again later.", "Serve Busy", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 400
                    MessageBox.Show("Code: " & rc & vbCrLf & "Request missing one or more parameters.", "Request Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                Case 201
                    MessageBox.Show("Succes !" & vbCrLf & "Thank you .", "Activation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    m_Activated = True
                    Me.Close()
                Case Else
                    MessageBox.Show("Code: " & rc & vbCrLf & "An error occured !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
            End Select
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ActivateTrial()
        Try
            Dim Register As WebREST
            Register = New WebREST()
            Dim Provision As Integer
            ' Only Yes calls the remote trial service; No or Cancel set DialogResult to None,
            ' which keeps a modally shown form open.
            Select Case MsgBox("Are you sure you want to activate the trial?", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    Provision = Register.RemoteTrialService(Product, Version, m_Fingerprint, Me.txName.Text, Me.txCompany.Text, Me.txEmail.Text)

                    ' 201 closes the dialog with OK; 400 and 403 only show a message, and any
                    ' other code falls through without a message, leaving the dialog open.
                    Select Case Provision
                        Case 201
                            MsgBox("Trial " & Product & " has been activated.", MsgBoxStyle.OkOnly, Product)
                            Me.DialogResult = DialogResult.OK
                            Me.Close()
                        Case 400
                            MsgBox("Bad Request: Check credentials.", MsgBoxStyle.OkOnly, Product)
                        Case 403
                            MsgBox("Not authorised.", MsgBoxStyle.OkOnly, Product)
                    End Select

                Case MsgBoxResult.No, MsgBoxResult.Cancel, MsgBoxResult.Ok
                    Me.DialogResult = DialogResult.None
            End Select
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    Public Function SendRequestText(ByRef RequestURL As String) As String
        ' An httpWebRequest is used to send the request to the webserver.
        Dim httpRequest As HttpWebRequest = HttpWebRequest.Create(RequestURL)
        ' Authentication credentials are set to the default credentials of 
        ' the account that is running the client.
        httpRequest.Credentials = CredentialCache.DefaultCredentials
        ' The ServicePoint is shared by all requests to the same host, so this limit applies to
        ' every connection to that host in the process, not just this request.
        Dim sp As ServicePoint = httpRequest.ServicePoint
        ' You can increase the number of connections to a host to improve
        ' performance.
        sp.ConnectionLimit = 100

        ' An HttpWebResponse is created to read the return information that
        ' the web server sends back. The response must be closed later to
        ' release the connection.
        Dim httpResponse As HttpWebResponse = httpRequest.GetResponse()
        Dim headers As NameValueCollection = httpResponse.Headers
        Dim keyname As String = ""
        httpResponse.Close()
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Replaces the Cancel result that the button's designer property assigns before Click
            ' is raised, so the caller sees DialogResult.No.
            Me.DialogResult = DialogResult.No
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The designer gives this button DialogResult OK, so on a modally shown form the dialog closes
    ''' with OK after this handler returns, whatever code the service sent back.
    ''' </summary>
    Private Sub btnLicenseServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicenseServer.Click
        Try
            Dim result As Boolean
            Dim Register As WebREST
            Register = New WebREST()
            Dim rc As Integer

            rc = Register.RemoteCredentialService(Product, Version, m_Fingerprint, Me.txName.Text, Me.txCompany.Text, Me.txEmail.Text)
            ' Only 201 and 400 produce a message; other codes pass without any feedback.
            Select Case rc
                Case 201 'OK
                    MsgBox("Credentials Sent")
                Case 400
                    MsgBox("Error Sending Credentials")
            End Select

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Performs the same credential request and messaging as btnLicenseServer_Click, but without
    ''' the button's effect of closing the dialog.
    ''' </summary>
    Private Function Register() As Object
        Try
            Dim result As String = ""
            Dim RegisterService As WebREST
            RegisterService = New WebREST()
            Dim rc As Integer
            rc = RegisterService.RemoteCredentialService(Product, Version, m_Fingerprint, Me.txName.Text, Me.txCompany.Text, Me.txEmail.Text)
            Select Case rc
                Case 201 'OK
                    MsgBox("Credentials Sent")
                Case 400
                    MsgBox("Error Sending Credentials")
            End Select
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Switches the form into licence-key mode: the trial countdown and credentials button are
    ''' hidden and the name, company and email panel, hidden by the designer, is shown so
    ''' ActivateInstance has values to send.
    ''' </summary>
    Private Sub lbActivate_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbActivate.LinkClicked
        Try
            lbActivate.Visible = False
            txCode.Visible = True
            btnLicenseServer.Visible = False
            lbDaysRemaining.Visible = False
            PanelInstance.Visible = True
            btnGetActivation.Text = "Activate"
            btnGetActivation.Enabled = False
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub LinkLabelProxy_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelProxy.LinkClicked
        Try
            Dim AuthorizeNetAdvancedIntegration As New SOAPSimulatorProjectClass.ProxySettings
            Dim Value As String
            ' Proxy settings are handled entirely inside ProxySettings; its dialog result is
            ' stored here but not acted on.
            Value = AuthorizeNetAdvancedIntegration.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
End Class
