' Hashes text with SHA-1 over its UTF-8 bytes and writes the 20-byte digest as 40 lower-case hex
' digits.
Imports System.Security.Cryptography
Imports System.Text

Public Class Hash
    ''' <summary>SHA-1 of the UTF-8 text as lower-case hex.</summary>
    Public Shared Function GetSHA1(ByVal Text As String) As String
        Using sha As SHA1 = SHA1.Create()
            Dim sb As New StringBuilder
            For Each b As Byte In sha.ComputeHash(Encoding.UTF8.GetBytes(Text))
                ' The format "x2" pads each byte to two digits, so 10 becomes "0a".
                sb.Append(b.ToString("x2"))
            Next
            Return sb.ToString
        End Using
    End Function
End Class
