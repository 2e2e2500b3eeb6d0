''' <summary>A test suite: groups of references to test cases, and result folders per kind of run.</summary>
<Serializable()> Partial Public Class TestSuite
    ''' <summary>
    ''' Each value has an explicit number, so reordering the members does not change what each value
    ''' equals.
    ''' </summary>
    Public Enum RunMode
        FunctionalTest = 0
        PerformanceTest = 1
        SecurityTest = 2
        BaselineTest = 3
    End Enum

    <Serializable()> Public Class TestSuiteProperties
        Public ResultDirectory As String = ""
    End Class

    Public Name As String = ""
    ''' <summary>
    ''' Each new suite gets a fresh GUID. UpdateAllIDs replaces it when the suite is taken into
    ''' another project.
    ''' </summary>
    Public ID As String = System.Guid.NewGuid.ToString
    Public Groups As New TestGroupReferenceCollection
    ''' <summary>
    ''' There is one properties object for each kind of run, each with its own result folder.
    ''' </summary>
    Public PropertiesCompliance As New TestSuiteProperties
    Public PropertiesPerformance As New TestSuiteProperties
    Public PropertiesQA As New TestSuiteProperties
    Public PropertiesVulnerability As New TestSuiteProperties
End Class

<Serializable()> Public Class TestSuiteCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As TestSuite
        Get
            Return CType(List(index), TestSuite)
        End Get
        Set(ByVal Value As TestSuite)
            List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Does no check for duplicate names. Use Merge when names must stay unique.
    ''' </summary>
    Public Function Add(ByVal item As TestSuite) As Integer
        Return List.Add(item)
    End Function

    ''' <summary>
    ''' Adds the suites as they are, with no renaming; TestSuiteCollection.AddRange calls this
    ''' overload.
    ''' </summary>
    Public Sub Add(ByVal Items As TestSuiteCollection)
        For Each x As TestSuite In Items
            Add(x)
        Next
    End Sub

    ''' <summary>Makes a suite named Name (with a number appended when taken); the caller adds it.</summary>
    Public Function AddSuite(ByVal Name As String) As TestSuite
        ' The suite is built but not added, so two calls in a row with the same Name return the
        ' same name. Example: if "Smoke" and "Smoke1" exist, "Smoke" becomes "Smoke2". The number
        ' is appended with no separator.
        Dim Suite As New TestSuite
        Suite.Name = Name
        Dim n As Integer = 1
        While NameExists(Suite.Name)
            Suite.Name = Name & n : n += 1
        End While
        Return Suite
    End Function

    ''' <summary>
    ''' A linear scan over the suite names.
    ''' </summary>
    Private Function NameExists(ByVal Name As String) As Boolean
        For Each x As TestSuite In Me
            If x.Name = Name Then Return True
        Next
        Return False
    End Function

    ''' <summary>Appends the other collection's suites, renaming those whose name is taken.</summary>
    Public Sub Merge(ByVal Items As TestSuiteCollection)
        For Each x As TestSuite In Items
            ' The incoming suite is renamed in place, and only the name of the suite AddSuite
            ' builds is kept. Each suite is added before the next one is checked, so two incoming
            ' suites named "B" become "B" and "B1". IDs are left unchanged.
            If NameExists(x.Name) Then x.Name = AddSuite(x.Name).Name
            Add(x)
        Next
    End Sub

    ''' <summary>Points every reference to test case OldID at NewID.</summary>
    Public Sub UpdateID(ByVal OldID As String, ByVal NewID As String)
        ' Only TestCaseID is matched. The reference's own ID and ParentID stay unchanged.
        For Each s As TestSuite In Me
            For Each g As TestGroupReference In s.Groups
                For Each t As TestCaseReference In g.Tests
                    If t.TestCaseID = OldID Then t.TestCaseID = NewID
                Next
            Next
        Next
    End Sub
End Class

''' <summary>A group of test case references within a suite.</summary>
<Serializable()> Public Class TestGroupReference
    ''' <summary>
    ''' Unlike a case reference, each new group gets a GUID as its default ID.
    ''' </summary>
    Public ID As String = System.Guid.NewGuid.ToString
    Public Name As String = ""
    Public Tests As New TestCaseReferenceCollection
End Class

<Serializable()> Public Class TestGroupReferenceCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As TestGroupReference
        Get
            Return CType(List(index), TestGroupReference)
        End Get
        Set(ByVal Value As TestGroupReference)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As TestGroupReference) As Integer
        Return List.Add(item)
    End Function
End Class

''' <summary>A suite's reference to a test case of the project, by the case's ID.</summary>
<Serializable()> Public Class TestCaseReference
    Public ID As String = ""
    Public Name As String = ""
    Public TestCaseID As String = ""
    Public ParentID As String = ""
    Public Enabled As Boolean = True
    ''' <summary>The documents (service description file or custom XML name) that hold the referenced case.</summary>
    <System.Xml.Serialization.XmlArrayItem(GetType(String))> Public Dependencies As New ArrayList

    ''' <summary>
    ''' Adds the file name of every description and the name of every custom XML that holds the
    ''' case. Contains keeps entries unique, and names already present are never removed. Run
    ''' Upgrade first, so that a blank TestCaseID does not match cases whose ID is still empty.
    ''' </summary>
    Public Sub AddDependencies(ByVal WSDLs As WSDLCollection, ByVal XMLs As CustomXMLCollection)
        For Each W As WSDL In WSDLs
            ' GetTestCases builds a new flattened collection for each description on every call.
            If W.GetTestCases().GetByID(TestCaseID) IsNot Nothing AndAlso Not Dependencies.Contains(W.Filename) Then Dependencies.Add(W.Filename)
        Next
        For Each X As CustomXML In XMLs
            If X.Tests.GetByID(TestCaseID) IsNot Nothing AndAlso Not Dependencies.Contains(X.Name) Then Dependencies.Add(X.Name)
        Next
    End Sub
End Class

<Serializable()> Public Class TestCaseReferenceCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As TestCaseReference
        Get
            Return CType(List(index), TestCaseReference)
        End Get
        Set(ByVal Value As TestCaseReference)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As TestCaseReference) As Integer
        Return List.Add(item)
    End Function
End Class
