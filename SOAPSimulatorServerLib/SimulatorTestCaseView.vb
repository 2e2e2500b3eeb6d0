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

    ''' <summary>
    ''' True when the view lists the operation's test cases (the runtime panel's use).
    ''' </summary>
    Public Property OperationView() As Boolean
        Get
            Return m_IsSimulator
        End Get
        Set(ByVal value As Boolean)
            m_IsSimulator = value
        End Set
    End Property

    ''' <summary>
    ''' Lists the server's test cases in the tree and the detail pages.
    ''' </summary>
    Public Sub Initialize(ByVal RServer As RuntimeServer)
        m_RuntimeServer = RServer
        m_Tests = RServer.Tests
        m_Enabled = True
        SimulatorSingleTestCaseDetailPanel.TestTitle = "Selected test case"
        SimulatorAllTestCaseDetailPanel.TestTitle = "All test cases"
        SimulatorAllTestCaseDetailPanel.TestCases = m_Tests
        UpdateTree()
    End Sub

    ''' <summary>
    ''' Fills the tree with the test cases whose name holds the display filter text.
    ''' </summary>
    Private Sub UpdateTree()
        ListenerTree.Nodes.Clear()
        If m_Tests Is Nothing Then Return
        For Each TC As RenbeTor.WSDL.TestCase In m_Tests
            If txDisplayFilter.Text = "" OrElse TC.TestName.IndexOf(txDisplayFilter.Text, StringComparison.OrdinalIgnoreCase) >= 0 Then
                ListenerTree.Nodes.Add(New TreeNode(TC.TestName) With {.Tag = TC})
            End If
        Next
    End Sub

    Private Sub txDisplayFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txDisplayFilter.TextChanged
        UpdateTree()
    End Sub

    Private Sub ListenerTree_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles ListenerTree.AfterSelect
        Dim TC As RenbeTor.WSDL.TestCase = CType(e.Node.Tag, RenbeTor.WSDL.TestCase)
        SimulatorSingleTestCaseDetailPanel.Stats = m_RuntimeServer.Statistics
        SimulatorSingleTestCaseDetailPanel.TestCase = TC
        RaiseEvent TestCaseChanged(TC)
    End Sub

End Class
