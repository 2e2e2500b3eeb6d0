Imports System.Xml.Serialization

' Members of the WSDL model that only the test client's project class (015) uses.
Partial Public Class WSDL
    ''' <summary>The service description document, its schema, the two extra schemas and the WS-I analysis.</summary>
    Public WSDLXML As New XMLClass
    Public WSDLXSD As XMLClass
    Public XSD1 As XMLClass
    Public XSD2 As XMLClass
    <XmlIgnore()> <NonSerialized()> Public WSI As LorbeDor.WSI11

    ''' <summary>A document of a service description: its text and the service, port and address it describes.</summary>
    <Serializable()> Public Class XMLClass
        Inherits CustomXML
        Public XMLText As String = ""
        Public TargetWebService As String = ""
        Public TargetPort As String = ""
        Public WSDLAddress As String = ""

        Public Function GetWSDLAddress() As String
            Return WSDLAddress
        End Function

        Public Function GetWSDLText() As String
            Return XMLText
        End Function
    End Class

    Partial Public Class TestCaseCollection
        Default Public ReadOnly Property Item(ByVal ID As String) As TestCase
            Get
                Return GetByID(ID)
            End Get
        End Property

        Public Sub AddRange(ByVal Items As TestCaseCollection)
            For Each Tc As TestCase In Items
                Add(Tc)
            Next
        End Sub
    End Class

    Partial Public Class TestCase
        ''' <summary>
        ''' Which certificate map resolves a test case's certificate aliases: the alias map or the recent certificates.
        ''' </summary>
        Public Enum TestCaseCertAliasResolveType
            AliasMap
            RecentCert
        End Enum

        ''' <summary>Where a run takes a test's message, schemas and data sources from.</summary>
        Public Enum DataSourcePriority
            TestCase
            Suite
        End Enum

        ''' <summary>The parts a load run needs of a test case, kept in its TestData.</summary>
        Public Enum EnumTestCaseDataDependanices
            TestCase
            SOAPBody
            Header1
            Header2
            ServerLog
            XSD1
            XSD2
            WSI
        End Enum

        Public Suites As New TestSuiteCollection
        Public CurrentSuiteID As Integer
        Public SetVGOnExtensions As Boolean
        Public VGUserLogin As String = ""
        Public VGUserPassword As String = ""
        Public VGProxyLogin As String = ""
        Public VGProxyPassword As String = ""
        Public VgBatchRunState As Boolean
        Public HTTPSettings As New FenroRo.HTTPRequestCredentials
        Public XmlMessageDataSource As DataSourcePriority = DataSourcePriority.TestCase
        Public XSDDataSource As DataSourcePriority = DataSourcePriority.TestCase
        Public ADSDataSource As DataSourcePriority = DataSourcePriority.TestCase
        Public XSD1 As String = ""
        Public XSD2 As String = ""
        Public WSISchemaValidationEnabled As Boolean
        Public WSISchemaFailEnabled As Boolean
        Public WSIManifestEnabled As Boolean
        Public WSIOperationsMismatchEnabled As Boolean
        Public WSIIllegalSoapEnabled As Boolean
        <XmlIgnore()> <NonSerialized()> Public WSI As New LorbeDor.WSI11
        <XmlIgnore()> <NonSerialized()> Public TestData As New TestCaseData

        ''' <summary>The test's own request message.</summary>
        Public Function GetXMLText(ByVal WithHeaders As Boolean) As String
            Return Request
        End Function

        ''' <summary>The message the suite gives this test, else the test's own.</summary>
        Public Function GetSuiteXMLText(ByVal Suite As TestSuite) As String
            For Each T As TestSuite.TestSuiteTestCase In Suite.TestCases
                If T.ID = ID AndAlso T.XMLText.Length > 0 Then Return T.XMLText
            Next
            Return Request
        End Function

        ''' <summary>The ADF entry of the server of the test's current suite.</summary>
        Public Function GetADFText(ByVal ADF As GalreVo.AAF) As String
            If Suites.Count = 0 Then Return ""
            Return ADF.ExportDependant(Suites(CurrentSuiteID).ServerName)
        End Function

        ''' <summary>What the run logs this test against: the test, its service and its documents.</summary>
        Public Function CreateLogObject(ByVal WSDLXML As XMLClass, ByVal ADF As GalreVo.AAF, ByVal XSD1 As XMLClass, ByVal XSD2 As XMLClass) As Hashtable
            Return New Hashtable From {{"TestCase", TestName}, {"Service", WSDLXML.TargetWebService}, {"Address", WSDLXML.GetWSDLAddress()},
                                       {"Schemas", If(XSD1 Is Nothing, 0, 1) + If(XSD2 Is Nothing, 0, 1)}}
        End Function
    End Class

    ''' <summary>The named values and parts of a test case that a load run reads (names ignore case).</summary>
    Public Class TestCaseData
        Private ReadOnly m_Members As New Hashtable(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly m_Parts As New Hashtable

        Public Function SetMember(ByVal Name As String, ByVal Value As Object) As String
            If String.IsNullOrEmpty(Name) Then Return "A test data member needs a name."
            m_Members(Name) = Value
            Return ""
        End Function

        Public Function GetMember(ByVal Name As String) As Object
            Return m_Members(Name)
        End Function

        Public Sub SetSubComponent(ByVal Part As TestCase.EnumTestCaseDataDependanices, ByVal Value As Object, ByVal Replace As Boolean)
            If Replace OrElse Not m_Parts.ContainsKey(Part) Then m_Parts(Part) = Value
        End Sub
    End Class
End Class
