''' <summary>
''' Every member returns a fixed result: SetSSL and DeleteSSL always return False and leave
''' ErrorText unchanged, and GetSSLPorts always returns Nothing.
''' </summary>
Public Class SSLConfigTool

    Public Shared Function SetSSL(ByVal IP As String, ByVal Port As String, ByVal CertHash As String, ByVal GuidStr As String, ByVal ClientAuthEnabled As Boolean, ByRef ErrorText As String) As Boolean
        Return False
    End Function

    Public Shared Function DeleteSSL(ByVal IP As String, ByVal Port As String, ByRef ErrorText As String) As Boolean
        Return False
    End Function

    Public Shared Function GetSSLPorts() As ArrayList
        Return Nothing
    End Function

End Class
