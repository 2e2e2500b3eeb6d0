Imports WelsaNo.AVD

''' <summary>
''' Flattened result that carries the request and response text itself, where TestResult keeps only
''' hashes of them, plus the success flag and matched criteria.
''' </summary>
<Serializable()> Public Class TestResultNormalized

    Public TestCase As String
    'Automation specific

    Public Index As Integer

        Public ResponseHeader As String
    Public Response As String
    'Client's request info
    Public RequestHeader As String
    Public Request As String

    Public ResponseCode As String
    Public RequestTime As DateTime

    Public Success As Boolean
    Public DependentTestInfo As String
    Public SuccessCriteria As MatchResultCollection

End Class
