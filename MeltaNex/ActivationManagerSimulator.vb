Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Licence state of the simulator: what the protection wrapper reports (its environment values)
''' and what activation stored under HKCU\Software\LanvabexSimulator.
''' </summary>
Public Class ActivationManagerSimulator
    Private Const REG_KEY As String = "Software\LanvabexSimulator"

    ''' <summary>
    ''' A value the protection wrapper puts into the process environment. The wrapper is not
    ''' present on this machine, so it gives no values: every one is empty.
    ''' </summary>
    Private Shared Function WrapperEnv(ByVal Name As String) As String
        Return ""
    End Function

    Public Shared Function GetDaysRemainingFromEnv() As String
        Return WrapperEnv("DAYSLEFT")
    End Function

    Public Shared Function GetUserFromEnv() As String
        Return WrapperEnv("USERNAME")
    End Function

    Public Shared Function GetAltUserFromEnv() As String
        Return WrapperEnv("ALTUSERNAME")
    End Function

    Public Shared Function GetKeyFromEnv() As String
        Return WrapperEnv("USERKEY")
    End Function

    Public Shared Function GetFingerprintFromEnv() As String
        Return WrapperEnv("FINGERPRINT")
    End Function

    ''' <summary>The installed key in full: user group and key joined by a hyphen.</summary>
    Public Shared Function GetFullCodeFromEnv() As String
        Dim User As String = GetUserFromEnv(), Key As String = GetKeyFromEnv()
        If User.Length = 0 OrElse Key.Length = 0 Then Return ""
        Return User & "-" & Key
    End Function

    ''' <summary>The activation code of the installed key on this machine's fingerprint.</summary>
    Public Shared Function GetActivationCodeFromEnv() As String
        Dim Code As String = GetFullCodeFromEnv(), Fp As String = GetFingerprintFromEnv()
        If Code.Length = 0 OrElse Fp.Length = 0 Then Return ""
        Return GetActivationCode(Code.ToCharArray, Fp.ToCharArray)
    End Function

    ''' <summary>The code that ties a key to a fingerprint (the form that manual activation checks).</summary>
    Public Shared Function GetActivationCode(ByVal Key() As Char, ByVal Fingerprint() As Char) As String
        Dim b64 As New Base64
        Return Hash.GetSHA1(b64.Encode(Key, Key.Length)) & Hash.GetSHA1(b64.Encode(Fingerprint, Fingerprint.Length))
    End Function

    ''' <summary>Hands a key to the protection wrapper; without the wrapper nothing is installed.</summary>
    Public Shared Function InstallLicenseKey(ByVal Key As String) As Boolean
        Return False
    End Function

    ''' <summary>True when the protection wrapper reports this copy activated.</summary>
    Public Shared Function CheckActivation() As Boolean
        Return WrapperEnv("ACTIVATED") = "1"
    End Function

    ''' <summary>"E" for Enterprise, "P" for Personal, as the installed licence says.</summary>
    Public Shared Function GetProductType() As String
        Return If(WrapperEnv("PRODUCTTYPE") = "P", "P", "E")
    End Function

    ''' <summary>Copies the licence features the wrapper reports into the licence object.</summary>
    Public Shared Sub SetLicenseFeatures(ByVal License As ComponentLicenseSimulator)
        License.Trial = (GetUserFromEnv() = "0000ET" Or GetUserFromEnv() = "DEFAULT")
    End Sub

    ''' <summary>File whose presence marks this copy as deactivated.</summary>
    Public Shared Function GetDeactivateFlagPath() As String
        Return Path.Combine(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "LanvabexSimulator"), "deactivated.flag")
    End Function

    Private Shared Sub WriteValue(ByVal Name As String, ByVal Value As String)
        Dim Key As RegistryKey = Registry.CurrentUser.CreateSubKey(REG_KEY)
        Try
            Key.SetValue(Name, Value)
        Finally
            Key.Close()
        End Try
    End Sub

    Private Shared Function ReadValue(ByVal Name As String) As String
        Dim Key As RegistryKey = Registry.CurrentUser.OpenSubKey(REG_KEY)
        If Key Is Nothing Then Return ""
        Try
            Return CStr(Key.GetValue(Name, ""))
        Finally
            Key.Close()
        End Try
    End Function

    Public Shared Sub WriteKeyToRegistry(ByVal Key As String)
        WriteValue("LicenseKey", Key)
    End Sub

    Public Shared Sub WriteUserToRegistry(ByVal User As String)
        WriteValue("LicenseUser", User)
    End Sub

    Public Shared Sub WriteActivationCodeToRegistry(ByVal Code As String)
        WriteValue("ActivationCode", Code)
    End Sub

    Public Shared Function GetActivationCodeFromRegistry() As String
        Return ReadValue("ActivationCode")
    End Function

    Public Shared Sub WriteLeaseToRegistry(ByVal Lease As String)
        WriteValue("Lease", Lease)
    End Sub

    Public Shared Function ReadLeaseFromRegistry() As String
        Return ReadValue("Lease")
    End Function
End Class
