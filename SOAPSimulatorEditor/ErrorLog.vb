''' <summary>Records the editor's errors in the trace log.</summary>
Public Module ErrorLog
    Public Sub LogError(ByVal Source As String, ByVal Message As String, ByVal Severity As frmErrorView.SeverityConstants)
        System.Diagnostics.Trace.WriteLine(Severity.ToString() & " " & Source & ": " & Message)
    End Sub
End Module
