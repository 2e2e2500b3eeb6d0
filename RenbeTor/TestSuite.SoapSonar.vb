' Members of the suite model and the project collections that only the test client's project class (015) uses.
Partial Public Class TestSuite
    ''' <summary>The service description (by name) whose server the suite runs against, and its test entries.</summary>
    Public ServerName As String = ""
    Public TestCases As New TestSuiteTestCaseCollection
    Public Loc3 As Boolean

    <Serializable()> Public Class TestSuiteTestCase
        Public ID As String = ""
        Public Name As String = ""
        Public XMLText As String = ""
    End Class

    <Serializable()> Public Class TestSuiteTestCaseCollection
        Inherits CollectionBase
        Default Public Property Item(ByVal index As Integer) As TestSuiteTestCase
            Get
                Return CType(List(index), TestSuiteTestCase)
            End Get
            Set(ByVal Value As TestSuiteTestCase)
                List(index) = Value
            End Set
        End Property
        Public Function Add(ByVal item As TestSuiteTestCase) As Integer
            Return List.Add(item)
        End Function
    End Class

    ''' <summary>Gives the suite a new ID (for a suite taken into another project).</summary>
    Public Sub UpdateAllIDs()
        ID = System.Guid.NewGuid.ToString
    End Sub

    ''' <summary>Drops the test entries that name no test case of the given service descriptions.</summary>
    Public Sub UpdateReferences(ByVal WSDLs As WSDLCollection)
        Dim Known As New Collections.Generic.HashSet(Of String)
        For Each W As WSDL In WSDLs
            For Each Tc As WSDL.TestCase In W.GetTestCases()
                Known.Add(Tc.ID)
            Next
        Next
        For i As Integer = TestCases.Count - 1 To 0 Step -1
            If Not Known.Contains(TestCases(i).ID) Then TestCases.RemoveAt(i)
        Next
    End Sub
End Class

Partial Public Class TestSuiteCollection
    Public Sub AddRange(ByVal Items As TestSuiteCollection)
        Add(Items)
    End Sub

    ''' <summary>Points the given tests' suite references from OldID to NewID; returns NewID when one changed, else "".</summary>
    Public Function UpdateSuiteReference(ByVal OldID As String, ByVal NewID As String, ByVal Tests As WSDL.TestCaseCollection) As String
        UpdateSuiteReference = ""
        For Each Tc As WSDL.TestCase In Tests
            For Each S As TestSuite In Tc.Suites
                If S.ID = OldID Then S.ID = NewID : UpdateSuiteReference = NewID
            Next
        Next
    End Function
End Class

Partial Public Class WSDLCollection
    Default Public ReadOnly Property Item(ByVal Name As String) As WSDL
        Get
            For Each W As WSDL In Me
                If W.Name = Name Then Return W
            Next
            Return Nothing
        End Get
    End Property

    Public Sub AddRange(ByVal Items As WSDLCollection)
        Add(Items)
    End Sub

    Public Sub Remove(ByVal Item As WSDL)
        List.Remove(Item)
    End Sub

    ''' <summary>Brings every description's documents into the current list form (IDs on every test case).</summary>
    Public Sub ConvertToCustomXMLList()
        Upgrade()
    End Sub

    ''' <summary>Points the suite references of the descriptions' tests among Tests from OldID to NewID.</summary>
    Public Function UpdateSuiteXMLReferance(ByVal OldID As String, ByVal NewID As String, ByVal Tests As WSDL.TestCaseCollection) As String
        Dim Changed As String = ""
        For Each W As WSDL In Me
            If SuiteReferences.Repoint(W.GetTestCases(), OldID, NewID, Tests) Then Changed = NewID
        Next
        Return Changed
    End Function
End Class

Partial Public Class CustomXMLCollection
    Public Sub AddRange(ByVal Items As CustomXMLCollection)
        Add(Items)
    End Sub

    Public Sub Remove(ByVal ID As String)
        For i As Integer = Count - 1 To 0 Step -1
            If Item(i).ID = ID Then RemoveAt(i)
        Next
    End Sub

    ''' <summary>Brings every document into the current list form (IDs on every test case).</summary>
    Public Sub ConvertAllToCustomXMLList(ByVal ViewSettings As FenroRo.XMLControls.XMLControlViewSettings)
        Upgrade()
    End Sub

    ''' <summary>Removes the characters XML 1.0 does not allow from the documents' texts, so the project can be saved.</summary>
    Public Sub CleanInvalidXML()
        For Each X As CustomXML In Me
            If TypeOf X Is WSDL.XMLClass Then
                With CType(X, WSDL.XMLClass)
                    .XMLText = New String(.XMLText.Where(Function(c) Xml.XmlConvert.IsXmlChar(c)).ToArray())
                End With
            End If
        Next
    End Sub

    ''' <summary>Points the suite references of the documents' tests among Tests from OldID to NewID.</summary>
    Public Function UpdateSuiteXMLReferance(ByVal OldID As String, ByVal NewID As String, ByVal Tests As WSDL.TestCaseCollection) As String
        Dim Changed As String = ""
        For Each X As CustomXML In Me
            If SuiteReferences.Repoint(X.Tests, OldID, NewID, Tests) Then Changed = NewID
        Next
        Return Changed
    End Function
End Class

<System.Xml.Serialization.XmlInclude(GetType(WSDL.XMLClass))> _
Partial Public Class CustomXML
End Class

Friend Module SuiteReferences
    ''' <summary>Points the suite references of those of Cases that are among Tests from OldID to NewID; True when one changed.</summary>
    Function Repoint(ByVal Cases As WSDL.TestCaseCollection, ByVal OldID As String, ByVal NewID As String, ByVal Tests As WSDL.TestCaseCollection) As Boolean
        Dim Changed As Boolean = False
        For Each Tc As WSDL.TestCase In Cases
            If Tests.GetByID(Tc.ID) Is Nothing Then Continue For
            For Each S As TestSuite In Tc.Suites
                If S.ID = OldID Then S.ID = NewID : Changed = True
            Next
        Next
        Return Changed
    End Function
End Module
