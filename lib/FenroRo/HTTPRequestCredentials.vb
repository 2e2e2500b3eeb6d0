''' <summary>Proxy settings that HTTP requests go through.</summary>
<Serializable()> Public Class HTTPRequestCredentials
    Public Proxy As String = ""
    Public ProxyUsername As String = ""
    Public ProxyPassword As String = ""
    Public ProxyEnabled As Boolean = False

    ''' <summary>Copies these settings into Target (a new object when Target is Nothing).</summary>
    Public Sub Clone(ByRef Target As HTTPRequestCredentials)
        If Target Is Nothing Then Target = New HTTPRequestCredentials
        Target.Proxy = Proxy
        Target.ProxyUsername = ProxyUsername
        Target.ProxyPassword = ProxyPassword
        Target.ProxyEnabled = ProxyEnabled
    End Sub
End Class
