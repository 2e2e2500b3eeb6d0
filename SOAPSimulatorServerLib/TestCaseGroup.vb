Imports GalreVo.AAF

''' <summary>
''' Configuration for one test case: its WSDL, service, operation and name, plus the URL, header and
''' body to send.
''' </summary>
<Serializable()> Public Class TestCaseGroup

    Public WSDL As String
    Public Service As String
    Public Operation As String
    Public TestCase As String
    Public RequestURL As String
    Public RequestHeader As String
    Public RequestText As String
    Public AAFGroups As AAFGroupCollection

End Class
