''' <summary>
''' The load settings of one test case: its name, mode, iterations and the VG credentials it is sent with.
''' </summary>
<Serializable()> Public Class TestCaseLoad
    Public Name As String
    Public TestMode As TestMode = TestMode.Functional
    Public Iterations As Integer = 1
    Public SetVGOnExtensions As Boolean
    Public VGUserLogin As String
    Public VGUserPassword As String
    Public VGProxyLogin As String
    Public VGProxyPassword As String
End Class
