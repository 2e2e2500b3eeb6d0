Imports System.Text

''' <summary>Base64 of text, as the settings store passwords and codes.</summary>
Public Class Base64
    ''' <summary>Encodes the characters (UTF-8); LineLength above 0 breaks the output into lines of that length.</summary>
    Public Function Encode(ByVal Data() As Char, ByVal LineLength As Integer) As String
        Dim s As String = Convert.ToBase64String(Encoding.UTF8.GetBytes(Data))
        If LineLength <= 0 OrElse s.Length <= LineLength Then Return s
        Dim sb As New StringBuilder
        For i As Integer = 0 To s.Length - 1 Step LineLength
            If i > 0 Then sb.Append(vbCrLf)
            sb.Append(s.Substring(i, Math.Min(LineLength, s.Length - i)))
        Next
        Return sb.ToString
    End Function

    Public Function Decode(ByVal Data() As Char) As String
        Dim s As String = New String(Data).Replace(vbCr, "").Replace(vbLf, "").Trim
        Return Encoding.UTF8.GetString(Convert.FromBase64String(s))
    End Function
End Class
