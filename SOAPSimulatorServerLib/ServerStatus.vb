''' <summary>
''' Running state of the fixed-prefix SOAPServer listener and of its client runner.
''' </summary>
Public Module _ServerStatus
    Public ServerRunning As Boolean
    Public ClientRunning As Boolean

    Public Sub SetServerStatus(ByVal Running As Boolean)
        ServerRunning = Running
    End Sub

    Public Sub SetClientStatus(ByVal Running As Boolean)
        ClientRunning = Running
    End Sub
End Module
