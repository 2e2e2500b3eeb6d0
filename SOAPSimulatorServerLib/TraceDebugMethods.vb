''' <summary>
''' The shared trace object of the simulator threads: method and debug entries go to the trace
''' listeners while CurrentLogState is on.
''' </summary>
Partial Public Class TraceDebug
    Private Shared s_Trace As TraceDebug
    Public CurrentLogState As Boolean

    Public Shared Function GetTraceObject() As TraceDebug
        If s_Trace Is Nothing Then s_Trace = New TraceDebug
        Return s_Trace
    End Function

    Public Sub WriteMethodTrace(ByVal Method As String, ByVal Message As String)
        If CurrentLogState Then System.Diagnostics.Trace.WriteLine(Method & ": " & Message, "SOAPSimulator")
    End Sub

    Public Sub WriteDebugTrace(ByVal Method As String, ByVal Message As String)
        If CurrentLogState Then System.Diagnostics.Trace.WriteLine(Method & ": " & Message, "SOAPSimulator.Debug")
    End Sub

    Private Function GetIterationList(ByVal Iteration As Long) As String
        Return "Iteration " & Iteration
    End Function
End Class
