''' <summary>
''' The designer half builds a top filter bar (filter type and filter text) and a tab strip holding
''' the single and all test case detail panels.
''' </summary>
Public Class SimulatorTestCaseView

    Private m_IsSimulator As Boolean
    Private m_Tests As RenbeTor.WSDL.TestCaseCollection
    Private m_RuntimeServer As RuntimeServer
    Dim Null As System.DBNull
    Private m_Enabled As Boolean

    Public Event TestCaseChanged(ByVal TC As RenbeTor.WSDL.TestCase)

End Class
