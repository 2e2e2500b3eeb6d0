''' <summary>
''' Writes the simulator's error and information entries to the trace listeners (there is no
''' Windows event log here).
''' </summary>
Public Class EventLogger
    Public Enum EventLogEntryType
        [Error] = 1
        Warning = 2
        Information = 4
    End Enum

    Public Shared Sub LogEvent(ByVal Message As String, ByVal EntryType As EventLogEntryType, ByVal EventID As Integer)
        System.Diagnostics.Trace.WriteLine(EntryType.ToString & " (" & EventID & "): " & Message, "SOAPSimulator")
    End Sub
End Class
