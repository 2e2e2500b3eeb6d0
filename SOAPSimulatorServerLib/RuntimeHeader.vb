''' <summary>
''' Standard headers the simulator adds to every HTTP response.
''' </summary>
Public Class RuntimeHeader
    Public Shared Server As String = "SOAPSimulator/4.5"
End Class
