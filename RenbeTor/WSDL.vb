' Stores a service description as a tree of services, then operations, then test cases, and
' provides the helpers that read that tree. GetTestCases flattens the tree into a new collection,
' and Upgrade and SetTestPolicy both work on that result. The collection is new, but the test
' cases in it are the same objects held by the operations. Parent is not serialized, so Initialize
' must run after a load before anything reads a case's Parent. TestCaseCollection provides lookup
' by ID and fills in missing IDs, which Upgrade depends on.
Imports System.Xml.Serialization

''' <summary>
''' A service description of the project: its services, their operations and each operation's
''' test cases, with the description's policy, network listeners and data sources.
''' </summary>
<Serializable()> Partial Public Class WSDL
    Public Name As String = ""
    Public Filename As String = ""
    ''' <summary>
    ''' Each newly built description gets its own GUID here.
    ''' </summary>
    Public ID As String = System.Guid.NewGuid.ToString
    Public Comment As String = ""
    Public Service As New WSDLServiceCollection
    Public Policy As New TestPolicy
    Public ServerListeners As New ServerListenerSettingsCollection
    ''' <summary>
    ''' An older project file may leave this as Nothing; WSDLCollection.NormalizeADS puts a
    ''' collection back before ClearADS uses it.
    ''' </summary>
    Public DataSources As New SolsaVel.ADSCollection

    Public Enum TestCaseType
        TEST_CASE = 0
    End Enum

    ''' <summary>Every test case of every operation, in service and operation order.</summary>
    Public Function GetTestCases() As TestCaseCollection
        ' Each call builds a fresh collection, so adding to it or removing from it does not change
        ' the operations. Edits to the cases inside it do reach the operations.
        Dim All As New TestCaseCollection
        For Each Svc As WSDLService In Service
            For Each Op As WSDLOperation In Svc.Operation
                For Each Tc As TestCase In Op.Test
                    All.Add(Tc)
                Next
            Next
        Next
        Return All
    End Function

    ''' <summary>Links every test case to its operation again after a load.</summary>
    Public Sub Initialize()
        ' Walks the same service, operation and case order as GetTestCases, so every nested case
        ' gets its Parent link back.
        For Each Svc As WSDLService In Service
            For Each Op As WSDLOperation In Svc.Operation
                For Each Tc As TestCase In Op.Test
                    Tc.Parent = Op
                Next
            Next
        Next
    End Sub

    ''' <summary>Older project files hold test cases without an ID: they get one.</summary>
    Public Sub Upgrade()
        ' Assigns GUIDs only to cases whose ID is Nothing or empty, so IDs that already exist stay
        ' unchanged.
        GetTestCases().AssignMissingIDs()
    End Sub

    Public Sub SetTestPolicy()
        ' ApplyTo adds only the rules a case does not yet hold, so calling this again does not
        ' create duplicate criteria.
        Policy.ApplyTo(GetTestCases())
    End Sub

    Public Function GetDisplayName() As String
        ' When Name is empty, for example for a description loaded only from a file, Filename is
        ' shown instead.
        If Name.Length > 0 Then Return Name
        Return Filename
    End Function

    Public Function GetDocumentsTooltip() As String
        Return Filename
    End Function

    <Serializable()> Public Class WSDLService
        Public Name As String = ""
        Public Operation As New WSDLOperationCollection
    End Class

    <Serializable()> Public Class WSDLServiceCollection
        Inherits CollectionBase
        Default Public Property Item(ByVal index As Integer) As WSDLService
            Get
                Return CType(List(index), WSDLService)
            End Get
            Set(ByVal Value As WSDLService)
                List(index) = Value
            End Set
        End Property
        Public Function Add(ByVal item As WSDLService) As Integer
            Return List.Add(item)
        End Function
    End Class

    <Serializable()> Public Class WSDLOperation
        Public Name As String = ""
        Public SampleRequest As String = ""
        Public Test As New TestCaseCollection
        Public XControl As New FenroRo.XMLControls.XMLControlInfo

        ''' <summary>Builds the field controls from the sample request: one per element, by path.</summary>
        Public Sub MigrateXControls(ByVal ViewSettings As FenroRo.XMLControls.XMLControlViewSettings)
            ' Clearing first means a rerun rebuilds the list instead of adding to it. A blank
            ' sample leaves no controls. A malformed sample makes LoadXml throw an XmlException
            ' after the controls are already cleared.
            XControl.Controls.Clear()
            If SampleRequest.Trim.Length = 0 Then Exit Sub
            ' With no resolver set, loading the sample never fetches external DTDs or entities.
            Dim Doc As New System.Xml.XmlDocument With {.XmlResolver = Nothing}
            Doc.LoadXml(SampleRequest)
            For Each El As System.Xml.XmlElement In Doc.SelectNodes("//*")
                Dim Path As String = El.Name
                Dim P As System.Xml.XmlNode = El.ParentNode
                ' The climb ends at the XmlDocument node, because that node is not an XmlElement.
                While TypeOf P Is System.Xml.XmlElement
                    Path = P.Name & "\" & Path
                    P = P.ParentNode
                End While
                ' Sibling elements that share a name produce controls with the same Path.
                XControl.Controls.Add(New FenroRo.XMLControls.XMLControlInfo With {.Name = El.Name, .Path = Path})
            Next
        End Sub
    End Class

    <Serializable()> Public Class WSDLOperationCollection
        Inherits CollectionBase
        Default Public Property Item(ByVal index As Integer) As WSDLOperation
            Get
                Return CType(List(index), WSDLOperation)
            End Get
            Set(ByVal Value As WSDLOperation)
                List(index) = Value
            End Set
        End Property
        Public Function Add(ByVal item As WSDLOperation) As Integer
            Return List.Add(item)
        End Function
    End Class

    ''' <summary>
    ''' One simulated exchange: the request it recognises (XPath rules, headers, credentials) and
    ''' the response it answers with, with tasks, runtime variables and success criteria.
    ''' </summary>
    <Serializable()> Public Class TestCase
        Public Enum TestCaseFormat
            SOAP = 0
            XML = 1
            REST = 2
            Batch = 3
        End Enum

        ''' <summary>
        ''' Every new case gets a GUID; cases from older files without one get theirs through
        ''' AssignMissingIDs.
        ''' </summary>
        Public ID As String = System.Guid.NewGuid.ToString
        Public TestName As String = ""
        Public Enabled As Boolean = True
        ''' <summary>
        ''' The field has the same name as the enum type, so the type has to be qualified with WSDL.
        ''' </summary>
        Public TestCaseType As WSDL.TestCaseType = WSDL.TestCaseType.TEST_CASE
        Public Format As TestCaseFormat = TestCaseFormat.SOAP
        Public Username As String = ""
        Public Password As String = ""
        Public Domain As String = ""
        Public UseAuth As Boolean
        Public UseDefaultCredentials As Boolean
        Public Request As String = ""
        Public HTTPHeaders As New MeltaNex.HTTPHeaderCollection
        Public RequestFieldDisabled As Boolean
        ''' <summary>
        ''' Stored as text; ResponseStatusCode turns it into a number and uses 200 when the text is
        ''' not a positive integer.
        ''' </summary>
        Public ResponseCode As String = "200"
        Public Response As String = ""
        Public ResponseHeaders As String = ""
        Public XpathExpressions As New WelsaNo.XPathCriteriaCollection
        Public Tasks As New FenroRo.XMLTasks.XMLTaskCollection
        Public ResponseTasks As New FenroRo.XMLTasks.XMLTaskCollection
        Public RV As New FenroRo.ResponseVariableCollection
        Public SC As New WelsaNo.SuccessCriteria
        Public BatchFileList As New FenroRo.BatchFileList
        ''' <summary>The operation or custom XML holding this case; set again by Initialize after a load.</summary>
        <XmlIgnore()> <NonSerialized()> Public Parent As Object

        ''' <summary>
        ''' At most one of IsXML, IsRest and IsBatch is true. All three are false for SOAP.
        ''' </summary>
        Public Function IsXML() As Boolean
            Return Format = TestCaseFormat.XML
        End Function

        Public Function IsRest() As Boolean
            Return Format = TestCaseFormat.REST
        End Function

        Public Function IsBatch() As Boolean
            Return Format = TestCaseFormat.Batch
        End Function
    End Class

    <Serializable()> Public Class TestCaseCollection
        Inherits CollectionBase
        Default Public Property Item(ByVal index As Integer) As TestCase
            Get
                Return CType(List(index), TestCase)
            End Get
            Set(ByVal Value As TestCase)
                List(index) = Value
            End Set
        End Property
        Public Function Add(ByVal item As TestCase) As Integer
            Return List.Add(item)
        End Function
        ''' <summary>
        ''' A linear scan that returns the first case with a matching ID, or Nothing when there is
        ''' none.
        ''' </summary>
        Public Function GetByID(ByVal ID As String) As TestCase
            For Each Tc As TestCase In Me
                If Tc.ID = ID Then Return Tc
            Next
            Return Nothing
        End Function
        Friend Sub AssignMissingIDs()
            For Each Tc As TestCase In Me
                ' Nothing and empty IDs are both treated as missing.
                If Tc.ID Is Nothing OrElse Tc.ID.Length = 0 Then Tc.ID = System.Guid.NewGuid.ToString
            Next
        End Sub
    End Class
End Class
