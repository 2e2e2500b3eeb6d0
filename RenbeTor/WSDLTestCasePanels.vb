''' <summary>
''' Shows one simulated test case: its name, rules and the response it answers with, and the
''' statistics object the host passes (shown through its ToString).
''' </summary>
Public Class WSDLTestCaseItemPanel
    Inherits UserControl

    Private m_TestCase As WSDL.TestCase
    Private m_Stats As Object
    Private m_Title As String = ""
    ''' <summary>
    ''' Both this panel and its subclass fill this one list, writing rows only through AddRow.
    ''' </summary>
    Protected Details As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .HeaderStyle = ColumnHeaderStyle.Nonclickable}

    Public Sub New()
        Details.Columns.Add("Item", 160)
        Details.Columns.Add("Value", 600)
        Controls.Add(Details)
    End Sub

    Public Property TestTitle() As String
        Get
            Return m_Title
        End Get
        Set(ByVal value As String)
            m_Title = value
            Me.Text = value
        End Set
    End Property

    Public Property Stats() As Object
        Get
            Return m_Stats
        End Get
        Set(ByVal value As Object)
            m_Stats = value
            ' Each setter rebuilds the whole list, so TestCase and Stats can be set in either
            ' order with the same result.
            ShowDetails()
        End Set
    End Property

    Public Property TestCase() As WSDL.TestCase
        Get
            Return m_TestCase
        End Get
        Set(ByVal value As WSDL.TestCase)
            m_TestCase = value
            ShowDetails()
        End Set
    End Property

    ''' <summary>
    ''' The list is cleared first, so repeated calls never duplicate rows. With no test case the
    ''' list stays empty, even when Stats is set.
    ''' </summary>
    Protected Overridable Sub ShowDetails()
        Details.Items.Clear()
        If m_TestCase Is Nothing Then Return
        AddRow("Test case", m_TestCase.TestName)
        AddRow("Enabled", m_TestCase.Enabled.ToString)
        For Each Rule As WelsaNo.XPathCriteria In m_TestCase.XpathExpressions
            ' Each rule gets its own row of path, compare mode name and value, joined by spaces.
            AddRow("Rule", Rule.ElementPath & " " & Rule.CompareSubMode.ToString & " " & Rule.Value)
        Next
        AddRow("Response code", CStr(m_TestCase.ResponseStatusCode))
        AddRow("Response", m_TestCase.Response)
        ' The statistics row always comes last, after the response.
        If Not m_Stats Is Nothing Then AddRow("Statistics", m_Stats.ToString)
    End Sub

    Protected Sub AddRow(ByVal Name As String, ByVal Value As String)
        Details.Items.Add(New ListViewItem(New String() {Name, Value}))
    End Sub
End Class

''' <summary>
''' Lists every test case of the collection the host sets through TestCases.
''' </summary>
Public Class WSDLTestCaseParentPanel
    Inherits WSDLTestCaseItemPanel

    Private m_Tests As WSDL.TestCaseCollection

    Public Property TestCases() As WSDL.TestCaseCollection
        Get
            Return m_Tests
        End Get
        Set(ByVal value As WSDL.TestCaseCollection)
            m_Tests = value
            ShowDetails()
        End Set
    End Property

    ''' <summary>
    ''' Setting TestCase or Stats on this subclass also runs this override, which ignores both and
    ''' lists only the collection.
    ''' </summary>
    Protected Overrides Sub ShowDetails()
        Details.Items.Clear()
        If m_Tests Is Nothing Then Return
        For Each Tc As WSDL.TestCase In m_Tests
            ' For example, a disabled case with 2 rules and status 500 reads "2 rule(s), response
            ' code 500 (disabled)"; an enabled one has no suffix.
            AddRow(Tc.TestName, Tc.XpathExpressions.Count & " rule(s), response code " & Tc.ResponseStatusCode & IIf(Tc.Enabled, "", " (disabled)"))
        Next
    End Sub
End Class
