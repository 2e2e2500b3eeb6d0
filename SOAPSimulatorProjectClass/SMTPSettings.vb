Imports Microsoft.Win32
Imports System.Net.Mail
''' <summary>
''' Settings live under HKEY_CURRENT_USER\Software\LanvabexSimulator. Load reads them into the
''' text boxes and OK writes them back, so both handlers must use the same value names.
''' </summary>
Public Class SMTPSettings

    ''' <summary>
    ''' This field is never assigned, so it holds Nothing, and comparing a registry value against it
    ''' tests whether that value is missing.
    ''' </summary>
    Private Null As System.DBNull

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' CreateSubKey creates the keys when they do not exist yet. A failed write is
            ' reported by the catch and the dialog stays open.
            Dim mainKeySettings As RegistryKey = Registry.CurrentUser.CreateSubKey("Software")
            Dim newKey As RegistryKey = mainKeySettings.CreateSubKey("LanvabexSimulator")
            newKey.SetValue("SMTPServer", txSMTP.Text)
            newKey.SetValue("FromEmail", txFromEmail.Text)

            newKey.Close()
            mainKeySettings.Close()
            ' The form closes only after both values are written, so a failed save never closes
            ' it.
            Me.Close()
        Catch ex As Exception
            MeltaNex.Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub SMTPSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim mainKeySettings As RegistryKey = Registry.CurrentUser.OpenSubKey("Software", True)
            Dim newKey As RegistryKey = mainKeySettings.OpenSubKey("LanvabexSimulator", True)
            ' GetValue returns Nothing for a missing value, so the text box keeps its current
            ' contents until something has been saved.
            If Not newKey.GetValue("SMTPServer") Is Null Then
                txSMTP.Text = newKey.GetValue("SMTPServer")
            End If
            If Not newKey.GetValue("FromEmail") Is Null Then
                txFromEmail.Text = newKey.GetValue("FromEmail")
            End If

            newKey.Close()
            mainKeySettings.Close()
        Catch ex As Exception
            MeltaNex.Utils.ShowExceptionDialog(ex)
        End Try
    End Sub

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        Try
            Dim toEmail As String
            toEmail = InputBox("Please enter the email address to send a test message to", "Send Test Message")
            Dim fromEmail As String = txFromEmail.Text()
            Dim smtpServer As String = txSMTP.Text()

            If Not (MeltaNex.Utils.isValidEmail(toEmail)) Then
                MsgBox("Email address not in expected format.", MsgBoxStyle.Information)
                Exit Sub
            End If
            If Not (MeltaNex.Utils.isValidEmail(toEmail)) Then
                MsgBox("Email address not in expected format.", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' An unparsable From address throws here and is shown by the catch below, as are any
            ' SMTP failures from Send.
            Dim mFrom As New MailAddress(fromEmail)
            Dim mTo As New MailAddress(toEmail)
            Dim msg As New MailMessage(mFrom, mTo)
            msg.Subject = "Test Message from SOAPSimulator"
            ' Encoding.Default is the system's current ANSI code page.
            msg.BodyEncoding = System.Text.Encoding.Default
            msg.Body = "Test Message from SOAPSimulator"
            Dim client As New System.Net.Mail.SmtpClient(smtpServer)
            ' The client authenticates to the server as the current Windows user.
            client.Credentials = System.Net.CredentialCache.DefaultNetworkCredentials
            client.Send(msg)
            MsgBox("Test message sent to " & toEmail, MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub

End Class
