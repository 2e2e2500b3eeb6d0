Partial Public Class ServerListenerSettingsCollection
    ''' <summary>One line per listener: name, protocol, IP:port and path.</summary>
    Public Function GetTooltipText() As String
        If Count = 0 Then Return "None"
        Dim Lines As New List(Of String)
        For Each L As ServerListenerSettings In Me
            Lines.Add(L.Name & " (" & L.Protocol & " " & L.IP & ":" & L.Port & L.URL & ")")
        Next
        Return String.Join(vbCrLf, Lines)
    End Function
End Class
