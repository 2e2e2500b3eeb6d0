''' <summary>
''' Serial number rules of the activation dialog.
''' </summary>
Public Class Licencing

    ''' <summary>
    ''' True when Code asks for a trial: no code at all, or a serial of Length characters (dashes and spaces
    ''' ignored) whose character at the 1-based Position is MaskChar. Any other text is a licence key.
    ''' </summary>
    Public Shared Function serialmask(ByVal Length As Integer, ByVal Position As Integer, ByVal MaskChar As String, ByVal Code As String) As Boolean
        Dim serial As String = (If(Code, "")).Replace("-", "").Replace(" ", "")
        If serial.Length = 0 Then Return True
        Return serial.Length = Length AndAlso Mid(serial, Position, 1) = MaskChar
    End Function
End Class
