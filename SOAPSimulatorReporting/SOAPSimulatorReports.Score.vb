Partial Public Class SOAPSimulatorReports

    ''' <summary>The letter grade of a score in percent: A from 90, B from 80, C from 70, D from 60, else F.</summary>
    Public Shared Function GetScore(ByVal Percent As Integer) As String
        If Percent >= 90 Then Return "A"
        If Percent >= 80 Then Return "B"
        If Percent >= 70 Then Return "C"
        If Percent >= 60 Then Return "D"
        Return "F"
    End Function
End Class
