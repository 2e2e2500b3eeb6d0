''' <summary>
''' The parameters of one load run: the run type, the suite, the log folder, the users and iterations, and the
''' test cases to send, each as its name with its test data (endpoint, SOAP message and HTTP settings).
''' </summary>
Public Class LoadProfile
    Public RunType As SoapLoad.LoadType
    Public Suite As Object
    Public IsBaseline As Boolean
    Public LogFilePath As String
    Public PrePopulateIndex As Integer
    Public LibAAF, LibAVD, LibWSI, LibVG, HTTPSettings As Object
    ''' <summary>Set by the host from its licence state; unlicensed runs get only the endpoints of their tests.</summary>
    Public IsLicensed As Boolean
    Public ConcurrentUsers As Integer = 1
    Public Iterations As Integer = 1
    Public TestCase As New TestCaseLoad
    Public TestNames As New List(Of String)
    Public TestData As New List(Of Object)

    Public Sub PrepareLoad(ByVal RunType As SoapLoad.LoadType, ByVal Suite As Object, ByVal IsBaseline As Boolean, ByVal LogFilePath As String, ByVal PrePopulateIndex As Integer, ByVal LibAAF As Object, ByVal LibAVD As Object, ByVal LibWSI As Object, ByVal LibVG As Object, ByVal HTTPSettings As Object)
        Me.RunType = RunType
        Me.Suite = Suite
        Me.IsBaseline = IsBaseline
        Me.LogFilePath = LogFilePath
        Me.PrePopulateIndex = PrePopulateIndex
        Me.LibAAF = LibAAF : Me.LibAVD = LibAVD : Me.LibWSI = LibWSI : Me.LibVG = LibVG
        Me.HTTPSettings = HTTPSettings
        Select Case RunType
            Case SoapLoad.LoadType.Performance : TestCase.TestMode = TestMode.SoapLoad
            Case SoapLoad.LoadType.Penetration : TestCase.TestMode = TestMode.Vulnerability
            Case SoapLoad.LoadType.Baseline : TestCase.TestMode = TestMode.Baseline
            Case Else : TestCase.TestMode = TestMode.Functional
        End Select
        TestCase.Iterations = Iterations
    End Sub

    Public Sub AddTestCase(ByVal Name As String, ByVal Data As Object)
        RemoveTestCase(Name)
        TestNames.Add(Name)
        TestData.Add(Data)
    End Sub

    Public Sub RemoveTestCase(ByVal Name As String)
        Dim i As Integer = TestNames.IndexOf(Name)
        If i >= 0 Then
            TestNames.RemoveAt(i)
            TestData.RemoveAt(i)
        End If
    End Sub
End Class
