' Lets the user edit the simulator's proxy settings, which are stored per user in the registry. On
' load, the form reads a use-proxy flag, a proxy address, a user name and a Base64-encoded
' password from the application's key under HKEY_CURRENT_USER\Software and its Authentication
' subkey. If no address was saved, it fills in the Windows Internet Settings proxy. OK writes the
' same values back, creating keys as needed, and Cancel closes without saving.
Imports Microsoft.Win32
Imports MeltaNex

Public Class ProxySettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This field is never assigned, so it stays Nothing, and every IsNot Null test below checks
    ''' against Nothing rather than DBNull.Value.
    ''' </summary>
    Dim Null As DBNull

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()

    End Sub

    ''' <summary>
    ''' Writes the values that ProxySettings_Load reads back. Registry errors are shown in a dialog,
    ''' and the form closes either way, with DialogResult set to OK only when the writes succeed.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim keyAuthentication As RegistryKey
        Dim keyLanvabex As RegistryKey
        Dim keySoftware As RegistryKey

        Try

            ' CreateSubKey opens a key that already exists, so saving works on first run as well.
            keySoftware = Registry.CurrentUser.CreateSubKey("Software")
            keyLanvabex = keySoftware.CreateSubKey("LanvabexSimulator")

            ' The flag is stored as the string "1" or "0", which is the form the load handler
            ' compares against.
            If cbProxy.Checked = True Then
                keyLanvabex.SetValue("UseProxy", "1")
            Else
                keyLanvabex.SetValue("UseProxy", "0")
            End If

            keyLanvabex.SetValue("Proxy", txProxy.Text)

            keyAuthentication = keyLanvabex.CreateSubKey("Authentication")

            keyAuthentication.SetValue("ProxyUsername", txUser.Text)

            Dim EncodedPassword As String
            Dim b64 As New Base64

            ' An empty password box stores an empty string without calling the encoder.
            EncodedPassword = ""

            If txPassword.Text.Length > 0 Then
                ' The password is only Base64-encoded, not encrypted, and the load handler
                ' reverses it with Decode.
                EncodedPassword = b64.Encode(txPassword.Text.ToCharArray, 76)
            End If

            keyAuthentication.SetValue("ProxyPassword", EncodedPassword)

            keyLanvabex.Close()
            keySoftware.Close()

            DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception

            Utils.ShowExceptionDialog(ex)

        Finally

            If keyAuthentication IsNot Null Then
                keyAuthentication.Close()
            End If

            If keyLanvabex IsNot Null Then
                keyLanvabex.Close()
            End If

            If keySoftware IsNot Null Then
                keySoftware.Close()
            End If

            Close()

        End Try

    End Sub

    ''' <summary>
    ''' OpenSubKey returns Nothing for a missing key, so the next member call throws. The empty
    ''' Catch then swallows it, and the remaining controls keep their defaults.
    ''' </summary>
    Private Sub ProxySettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim keyLanvabex As RegistryKey
        Dim keySoftware As RegistryKey
        Dim keyAuthentication As RegistryKey
        Dim sProxy As String

        Try

            keySoftware = Registry.CurrentUser.OpenSubKey("Software", True)
            keyLanvabex = keySoftware.OpenSubKey("LanvabexSimulator", True)

            If keyLanvabex.GetValue("UseProxy") IsNot Null Then

                ' Any stored value other than "1" leaves the check box in its designer default
                ' state.
                If keyLanvabex.GetValue("UseProxy") = "1" Then
                    cbProxy.Checked = True
                End If

            End If

            If keyLanvabex.GetValue("Proxy") IsNot Null Then
                sProxy = keyLanvabex.GetValue("Proxy")
                txProxy.Text = sProxy
            End If

            keyAuthentication = keyLanvabex.OpenSubKey("Authentication", True)

            If keyAuthentication.GetValue("ProxyUsername") IsNot Null Then
                txUser.Text = keyAuthentication.GetValue("ProxyUsername")
            End If

            If keyAuthentication.GetValue("ProxyPassword") IsNot Null Then

                Dim EncodedPassword As String
                Dim b64 As New Base64

                EncodedPassword = keyAuthentication.GetValue("ProxyPassword")

                ' A stored value that fails to decode leaves the password box empty instead of
                ' ending the load.
                Try
                    txPassword.Text = b64.Decode(EncodedPassword.ToCharArray)
                Catch ex As Exception
                    txPassword.Text = ""
                End Try

            End If

            keyAuthentication.Close()
            keyLanvabex.Close()
            keySoftware.Close()

            If txProxy.Text.Length = 0 Then
                Dim keyIESettings As RegistryKey
                keyIESettings = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True)
                If keyIESettings.GetValue("ProxyServer") IsNot Null Then
                    txProxy.Text = "http://" & keyIESettings.GetValue("ProxyServer")
                End If

                keyIESettings.Close()

            End If

        Catch ex As Exception

        Finally

            ' This block handles the case where an exception skipped the Close calls above.
            If keyAuthentication IsNot Null Then
                keyAuthentication.Close()
            End If

            If keyLanvabex IsNot Null Then
                keyLanvabex.Close()
            End If

            If keySoftware IsNot Null Then
                keySoftware.Close()
            End If

        End Try

    End Sub

End Class
