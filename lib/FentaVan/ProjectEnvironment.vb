Namespace Utils

    ''' <summary>
    ''' The licence of this installation as activation stored it (HKCU\Software\LanvabexSimulator):
    ''' the company (licence user) and the licence key; empty when none is stored.
    ''' </summary>
    Public Class ProjectEnvironment
        Private Const REG_KEY As String = "Software\LanvabexSimulator"

        Public Shared ReadOnly Property CompanyKey() As String
            Get
                Return ReadValue("LicenseUser")
            End Get
        End Property

        Public Shared ReadOnly Property LicenseKey() As String
            Get
                Return ReadValue("LicenseKey")
            End Get
        End Property

        Private Shared Function ReadValue(ByVal Name As String) As String
            Using Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(REG_KEY)
                If Key Is Nothing Then Return ""
                Return CStr(Key.GetValue(Name, ""))
            End Using
        End Function
    End Class

End Namespace
