Imports System.Text.RegularExpressions

Public Class ActivationManager
    ''' <summary>
    ''' True when the text has the form of a licence key: groups of six letters or digits joined
    ''' by hyphens, e.g. "0000ET-H4RQNT-...". Only the form is checked.
    ''' </summary>
    Public Shared Function CheckValidKeyEntry(ByVal Key As String) As Boolean
        Return Key IsNot Nothing AndAlso Regex.IsMatch(Key.Trim, "^[A-Za-z0-9]{6}(-[A-Za-z0-9]{6})+$")
    End Function
End Class
