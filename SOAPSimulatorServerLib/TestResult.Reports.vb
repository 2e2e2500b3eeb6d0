''' <summary>
''' The baseline a result is compared with in the baseline difference report (003): the request
''' and response of the test case that answered it; Nothing when no test case matched.
''' </summary>
Partial Public Class TestResult
    Public BaselineCriteria As BaselineCriteria
End Class

<Serializable()> Public Class BaselineCriteria
    Public BaselineRequest As String
    Public BaselineResponse As String
End Class
