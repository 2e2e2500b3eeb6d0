Imports RenbeTor
Imports RentaRa
Imports System.Xml.Serialization

''' <summary>
''' Holds every part of one testing project and is serialized as a whole. The two certificate maps
''' are XmlIgnore fields, so they are never written with the project. After loading, they have to be
''' supplied again through the second constructor, Initialize or SetAliasMembers.
''' </summary>
<System.Serializable()> Public Class SoapSonarProject

    Dim Null As DBNull

    ''' <summary>
    ''' Add and Merge combine these six collections, and Clear empties them. Both constructors
    ''' create all six, so none of them starts as Nothing.
    ''' </summary>
    Public ProjectXML As CustomXMLCollection
    Public ProjectWSDL As RenbeTor.WSDLCollection
    Public ProjectWSI As SSWSIAnalyzerCollection
    Public ProjectTestManager As TestManager.TestManager
    Public ProjectSuites As TestSuiteCollection
    Public ProjectADF As GalreVo.AAF

    ''' <summary>
    ''' Upgrade stamps this with the running application's product version.
    ''' </summary>
    Public Version As String
    Public IsEnterprise As Boolean

    ''' <summary>
    ''' These certificate maps are kept only in memory. GetAliasMap returns one of them, chosen by
    ''' the resolve flag.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public M_RecentCerts As GarvaZa.KeyMapCollection
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public M_AliasMap As GarvaZa.KeyMapCollection

    ''' <summary>
    ''' This parameterless constructor builds fresh empty certificate maps but, unlike the other
    ''' constructor, does not pass them to ProjectADF.
    ''' </summary>
    Public Sub New()
        ProjectXML = New CustomXMLCollection
        ProjectWSDL = New RenbeTor.WSDLCollection
        ProjectWSI = New SSWSIAnalyzerCollection
        ProjectTestManager = New TestManager.TestManager
        ProjectSuites = New TestSuiteCollection
        ProjectADF = New GalreVo.AAF
        M_AliasMap = New GarvaZa.KeyMapCollection
        M_RecentCerts = New GarvaZa.KeyMapCollection
    End Sub


    ''' <summary>
    ''' The fields refer to the same map objects the caller passed. They are handed to ProjectADF
    ''' only after ProjectADF has been created, because a new AAF has no way to reach them on its
    ''' own.
    ''' </summary>
    Public Sub New(ByRef AliasMap As GarvaZa.KeyMapCollection, ByRef RecentCerts As GarvaZa.KeyMapCollection)
        M_AliasMap = AliasMap
        M_RecentCerts = RecentCerts
        ProjectXML = New CustomXMLCollection
        ProjectWSDL = New RenbeTor.WSDLCollection
        ProjectWSI = New SSWSIAnalyzerCollection
        ProjectTestManager = New TestManager.TestManager
        ProjectSuites = New TestSuiteCollection
        ProjectADF = New GalreVo.AAF
        ProjectADF.SetAAFCerts(M_AliasMap, M_RecentCerts)
    End Sub
    ''' <summary>
    ''' Each collection is emptied in place, and then ProjectADF is replaced by a new AAF. The
    ''' certificate fields are kept, but the new AAF has not been given them, so call Initialize or
    ''' SetAliasMembers afterwards if certificates are needed.
    ''' </summary>
    Public Sub Clear()
        ProjectXML.Clear()
        ProjectWSDL.Clear()
        ProjectWSI.Clear()
        ProjectTestManager.Clear()
        ProjectSuites.Clear()
        ProjectADF.Clear()
        ProjectADF = New GalreVo.AAF
    End Sub
    ''' <summary>
    ''' This method is used to update all the references in the project
    ''' this included WSDL, XML, Suites, and handy refernces
    '''</summary>
    Private Sub UpdateIDs(ByRef Prj As SoapSonarProject)
        Dim Suite As RenbeTor.TestSuite
        Dim idList As New System.Collections.Generic.List(Of String)
        ' UpdateList and Index are parallel lists. Position i holds one suite's ID before and
        ' after UpdateAllIDs, so the second loop can map each old ID to its new one.
        Dim UpdateList As New System.Collections.Generic.List(Of String)
        Dim Index As New System.Collections.Generic.List(Of String), s As String
        Dim TestCase As RenbeTor.WSDL.TestCase

        'UPDATE ALL THE SUITES IDS, THIS INCLUDE:
        'The TestManager Test / test case List
        'The XML Server Object referances in the Suite
        'the WSDL Server Object Refereances in the ScheduledTest
        'the XML Referenes in the ScheduledTest
        For Each Suite In Prj.ProjectSuites
            ' The old ID must be read before UpdateAllIDs changes it. For example, a suite that
            ' starts as "S1" puts "S1" into UpdateList and its new ID into Index, at the same
            ' position.
            s = Suite.ID
            Suite.UpdateAllIDs()
            UpdateList.Add(s)
            Index.Add(Suite.ID)
        Next

        'Now that all the IDs are unique we can begin to update the handy object referances
        'XML
        'WSDL
        'SUITES
        'These will allow us to properly assign TestCase referances

        'As a performance enchancment we are going to grap all the test cases first
        Dim Tests As RenbeTor.WSDL.TestCaseCollection
        ' The incoming project's test cases are gathered once and passed to every reference
        ' update, so the test manager is not walked again for each suite.
        Tests = Prj.GetAllTestCases
        Dim i As Integer

        ' Each old/new pair is applied in turn to the XML documents, the WSDL entries and the
        ' suites, all against the same test-case list.
        For i = 0 To Index.Count - 1 Step 1
            'Check if this was actually updated at they
            idList.Add(Prj.ProjectXML.UpdateSuiteXMLReferance(UpdateList(i), Index(i), Tests))
            idList.Add(Prj.ProjectWSDL.UpdateSuiteXMLReferance(UpdateList(i), Index(i), Tests))
            idList.Add(Prj.ProjectSuites.UpdateSuiteReference(UpdateList(i), Index(i), Tests))
        Next

        ' GetUniqueName runs on this project, not on Prj. Suite IDs referenced by incoming tests
        ' are therefore made distinct from the tests and suites already here. For example, an
        ' incoming suite "Q" becomes "Q_" if this project already has a test named "Q".
        For Each TestCase In Tests
            If TestCase.Suites.Count > 0 Then
                For Each Suite In TestCase.Suites

                    Suite.ID = GetUniqueName(Suite.ID)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' After Prj's IDs are refreshed, its contents are appended. Unlike Merge, nothing is checked
    ''' against WSDL entries that already exist here, so Prj must not hold entries this project
    ''' already has. DiscoverDate is set to the current time.
    ''' </summary>
    Public Sub Add(ByVal Prj As SoapSonarProject)
        'Prepare all the steps!
        UpdateIDs(Prj)

        'ok all done just insert the objects
        'THIS WONT WORK WITH DUPLICATES!

        ProjectADF.WSDLCollection.AddRange(Prj.ProjectADF.WSDLCollection)
        ProjectADF.DiscoverDate = Date.Now
        ProjectSuites.AddRange(Prj.ProjectSuites)
        ' Only the incoming test manager's child IDs are passed on, not the manager object itself.
        ProjectTestManager.AddRange(Prj.ProjectTestManager.AllChildIDs)
        ProjectWSDL.AddRange(Prj.ProjectWSDL)
        ProjectWSI.AddRange(Prj.ProjectWSI)
        ProjectXML.AddRange(Prj.ProjectXML)

    End Sub

    ''' <summary>
    ''' Each incoming WSDL is first offered to ProjectWSDL.Add. A False result is taken to mean it
    ''' is already present, and then only the AAF copy is refreshed from its text and name. Next,
    ''' AAF WSDL entries are added one at a time, and the remaining collections are appended as in
    ''' Add.
    ''' </summary>
    Public Sub Merge(ByVal Prj As SoapSonarProject)
        'As long as the lists are sorted we can simply insert our lists into the current lists
        'Then we just sort them
        UpdateIDs(Prj)

        Dim WSDLProject As RenbeTor.WSDL
        Dim AAFWSDL As GalreVo.AAF.AAFWSDL
        For Each WSDLProject In Prj.ProjectWSDL
            If ProjectWSDL.Add(WSDLProject) = False Then
                'That WSDL file already exists we just need to update the referances
                ProjectADF.UpdateWSDL(WSDLProject.WSDLXML.GetWSDLText, WSDLProject.Name)
            End If
        Next

        For Each AAFWSDL In Prj.ProjectADF.WSDLCollection
            ProjectADF.WSDLCollection.Add(AAFWSDL)
        Next

        ProjectSuites.AddRange(Prj.ProjectSuites)
        ProjectTestManager.AddRange(Prj.ProjectTestManager.AllChildIDs)
        ProjectWSI.AddRange(Prj.ProjectWSI)
        ProjectXML.AddRange(Prj.ProjectXML)
    End Sub

    'we can not have duplicate test references in the project, so when we merge this is what
    Public Function ResolveDuplicateTestReferences()

    End Function

    ''' <summary>
    ''' Only AAF WSDL entries, suites and test manager children are counted; XML documents and WSI
    ''' analyses are not. For example, one suite and nothing else gives 0 + 1 + 0 = 1, which is not
    ''' below 1, so the result is False.
    ''' </summary>
    Public Function IsEmpty() As Boolean
        Return (ProjectADF.WSDLCollection.Count + ProjectSuites.Count + ProjectTestManager.ItemChildCount) < 1
    End Function

    Public Function GetVersion()

    End Function


    'This replaces the data upgrade conversions
    Public Sub Upgrade(ByVal ViewSettings As FenroRo.XMLControls.XMLControlViewSettings)
        ' The steps run in this order: stamp the version, convert the XML and WSDL lists, decode
        ' the AAF licence, set the sender, rebuild the test manager ID links, and finally let each
        ' suite resolve its references against the converted ProjectWSDL.
        Version = Application.ProductVersion
        ProjectXML.ConvertAllToCustomXMLList(ViewSettings)
        ProjectWSDL.ConvertToCustomXMLList()
        ProjectADF.AAFLicense.DecodeLicense()
        ' Any stored nmFrom is overwritten with a fixed value on every upgrade.
        ProjectADF.nmFrom = "sender@mail.example"
        'SEtup the ObjTestCAse Links
        ProjectTestManager.IDUpdate()

        Dim Suite As RenbeTor.TestSuite
        For Each Suite In ProjectSuites
            Suite.UpdateReferences(ProjectWSDL)
        Next
    End Sub

    ''' <summary>
    ''' The test manager, with all of its test lists, is replaced by an empty one. The current
    ''' certificate fields are then handed to ProjectADF again.
    ''' </summary>
    Public Sub Initialize()
        ProjectTestManager = New TestManager.TestManager
        ProjectADF.SetAAFCerts(M_AliasMap, M_RecentCerts)
    End Sub

    ''' <summary>
    ''' Both map references are replaced and passed to ProjectADF in one step, so the fields and the
    ''' AAF stay in agreement.
    ''' </summary>
    Public Sub SetAliasMembers(ByRef AliasMap As GarvaZa.KeyMapCollection, ByRef RecentCerts As GarvaZa.KeyMapCollection)
        M_AliasMap = AliasMap
        M_RecentCerts = RecentCerts
        ProjectADF.SetAAFCerts(AliasMap, RecentCerts)
    End Sub


    ''' <summary>
    ''' The result comes back through the ByRef argument. RecentCert yields M_RecentCerts, and every
    ''' other flag value yields M_AliasMap.
    ''' </summary>
    Public Sub GetAliasMap(ByRef AliasMap As GarvaZa.KeyMapCollection, ByVal Flag As RenbeTor.WSDL.TestCase.TestCaseCertAliasResolveType)
        Select Case Flag
            Case RenbeTor.WSDL.TestCase.TestCaseCertAliasResolveType.RecentCert
                AliasMap = M_RecentCerts
            Case Else
                AliasMap = M_AliasMap
        End Select
    End Sub

    ''' <summary>
    ''' This puts the WSDL entries into their custom XML list form before writing; Upgrade performs
    ''' the same conversion.
    ''' </summary>
    Public Sub BeforeSerialization()
        ProjectWSDL.ConvertToCustomXMLList()
    End Sub

    Public Sub ClearADS()
        ProjectXML.ClearADS()
    End Sub

    Public Sub CleanInvalidXML()
        ProjectXML.CleanInvalidXML()
    End Sub

    ''' <summary>
    ''' The WSDL and its dependants are removed using four different keys: the object itself, its
    ''' XML document's ID, its own ID, and its name for the AAF copy. WSDLRef.WSDLXML must be set,
    ''' because its ID is read.
    ''' </summary>
    Public Sub RemoveWSDL(ByRef WSDLRef As RenbeTor.WSDL)
        ProjectWSDL.Remove(WSDLRef)
        ProjectXML.Remove(WSDLRef.WSDLXML.ID)
        ProjectWSI.Remove(WSDLRef.ID)
        ProjectADF.WSDLCollection.Remove(WSDLRef.Name)
    End Sub

    Public Function GetWSDLProject(ByVal Name As String) As RenbeTor.WSDL
        Return ProjectWSDL.Item(Name)
    End Function

    ''' <summary>
    ''' A new project is built that holds only the given tests. For each suite of each test, it also
    ''' gets the suite, the suite's server WSDL, the matching AAF entry, the WSDL XML, and the
    ''' schema when the schema has text. Every lookup uses Suite.ServerName as the WSDL name, so
    ''' that server must exist in ProjectWSDL.
    ''' </summary>
    Public Function ExportSuite(ByRef Tests As RenbeTor.WSDL.TestCaseCollection)
        Dim NewProject As New SoapSonarProject

        Dim TestCase As RenbeTor.WSDL.TestCase
        Dim Suite As RenbeTor.TestSuite
        Dim WSDLProject As RenbeTor.WSDL, XML As RenbeTor.WSDL.XMLClass
        'Add the TestManager
        NewProject.ProjectTestManager.Add(ProjectTestManager.SubComponents(0))
        For Each TestCase In Tests
            'Time to add the testCase and the Test Manager
            NewProject.ProjectTestManager.TestCases.Add(TestCase)

            For Each Suite In TestCase.Suites
                NewProject.ProjectSuites.Add(Suite)
                WSDLProject = ProjectWSDL.Item(Suite.ServerName)
                NewProject.ProjectWSDL.Add(WSDLProject)
                XML = WSDLProject.WSDLXML
                ' The AAF entry is looked up by both the WSDL text and the WSDL name.
                NewProject.ProjectADF.WSDLCollection.Add(ProjectADF.WSDLCollection.Item(XML.GetWSDLText, WSDLProject.Name))
                NewProject.ProjectXML.Add(XML)
                XML = WSDLProject.WSDLXSD
                If Not XML Is Nothing Then
                    'because this is a collection we have to add it to the AAF directly
                    If XML.XMLText <> "" Then
                        NewProject.ProjectXML.Add(XML)
                    End If
                End If
            Next
        Next
        'Now up to we can have a ADF collection of any AAF  add it
        NewProject.ProjectADF.SetAAFCerts(ProjectADF.AliasMap, ProjectADF.RecentCerts)
        Return NewProject
    End Function

    Public Function SetTestPolicy()

    End Function

    Public Function SetTestParentReferences()

    End Function

    ''' <summary>
    ''' Every test list under the test manager is flattened into one new collection. Each child is
    ''' cast to TestList, so a child of any other type throws InvalidCastException.
    ''' </summary>
    Public Function GetAllTestCases() As RenbeTor.WSDL.TestCaseCollection
        Dim Tests As New RenbeTor.WSDL.TestCaseCollection, i As Integer
        For i = 0 To ProjectTestManager.SubComponents.Count - 1
            Tests.AddRange(CType(CType(ProjectTestManager.SubComponents(i), TestManager.TestList).TestCases, RenbeTor.WSDL.TestCaseCollection))
        Next
        Return Tests
    End Function

    ''' <summary>
    ''' A name clashes if it equals any test ID or any suite ID referenced by a test. The full test
    ''' list is rebuilt on every call.
    ''' </summary>
    Public Function isUnique(ByVal Name As String)
        Dim Test As RenbeTor.WSDL.TestCase

        Dim Tests As RenbeTor.WSDL.TestCaseCollection = GetAllTestCases()
        Dim Suite As RenbeTor.TestSuite

        For Each Test In Tests
            If Test.ID = Name Then
                Return False
            End If
            For Each Suite In Test.Suites
                If Suite.ID = Name Then
                    Return False
                End If
            Next
        Next

        Return True
    End Function

    ''' <summary>
    ''' Underscores are appended until isUnique passes. For example, if "Login" is a test ID and
    ''' "Login_" is a suite ID, the result is "Login__". Each round rebuilds the whole test list.
    ''' </summary>
    Public Function GetUniqueName(ByVal Name As String) As String
        'Accually this is by no means effecient.. but since we rearly call on this it should be ok!
        While Not isUnique(Name)
            Name = Name & "_"
        End While
        Return Name
    End Function

    ''' <summary>
    ''' Each load type maps one to one onto a suite run mode. Any other LoadType value falls
    ''' through, and the function returns the enum's default value.
    ''' </summary>
    Private Function GetSuiteRunMode(ByVal RunType As SOAPSonarLoad.SoapLoad.LoadType) As RenbeTor.TestSuite.RunMode
        Select Case RunType
            Case SOAPSonarLoad.SoapLoad.LoadType.Functional
                Return RenbeTor.TestSuite.RunMode.FunctionalTest

            Case SOAPSonarLoad.SoapLoad.LoadType.Performance
                Return RenbeTor.TestSuite.RunMode.PerformanceTest

            Case SOAPSonarLoad.SoapLoad.LoadType.Penetration
                Return RenbeTor.TestSuite.RunMode.SecurityTest

            Case SOAPSonarLoad.SoapLoad.LoadType.Baseline
                Return RenbeTor.TestSuite.RunMode.BaselineTest

        End Select
    End Function


    ''' <summary>
    ''' LoadSettings receives all run parameters first. Each suite entry is then resolved by ID
    ''' against the project's tests. A missing test is removed from the load by Name, and a found
    ''' test has its data sources set and is added by Name. Processing stops at the first failure,
    ''' and tests already added stay in LoadSettings.
    ''' </summary>
    Public Function PrepareSOAPLoad(ByVal RunType As SOAPSonarLoad.SoapLoad.LoadType, ByVal Suite As RenbeTor.TestSuite, ByVal IsBaseline As Boolean, ByVal LogFilePath As String, ByVal PrePopulateIndex As Integer, ByVal LibAAF As GalreVo.AAF, ByVal LibAVD As WelsaNo.AVD, ByVal LibWSI As LorbeDor.WSI11, ByVal LibVG As VulnerabilityGroups.VulnerabilityAttacks, ByVal HTTPSettings As FenroRo.HTTPRequestCredentials, ByRef ErrorText As String, ByRef LoadSettings As SOAPSonarLoad.LoadProfile) As Boolean
        '1. SET THE WSDL URL
        '4. SET THE LOG FILE WRITER OBJECT ++ lOGOBJECT
        '5. SET THE AAF FILE
        '6. SET THE AVD FILE
        '6. SET THE VG File
        '7. SET THE Test Manager
        '8. SET THE Current Test Suite
        'once we have prepared out suite we can set refernces to the Soap Load
        'SET REFERENCES TO SOAPLOAD
        ' 1. Set the current suite level object (filters, vg, wsi)
        ' 2. For each test case in the suite... set the test case data (test,xml,filter, vg, wsi)

        'Step 2 Test Manager
        LoadSettings.PrepareLoad(RunType, Suite, IsBaseline, LogFilePath, PrePopulateIndex, LibAAF, LibAVD, LibWSI, LibVG, HTTPSettings)


        Dim Tests As RenbeTor.TestSuite.TestSuiteTestCaseCollection, Test As RenbeTor.TestSuite.TestSuiteTestCase
        'Set the Test Case Data.. 
        'If the reference is not found than throw a fatal error..
        'we will need to set the current suite in the SOAP Load object

        Tests = Suite.TestCases

        Dim TestCase As RenbeTor.WSDL.TestCase

        For Each Test In Tests
            ' The full test list is rebuilt for every suite entry. Entries are matched by ID, but
            ' LoadSettings is keyed by Name.
            TestCase = Me.GetAllTestCases.Item(Test.ID)
            If TestCase Is Nothing Then
                LoadSettings.RemoveTestCase(Test.Name)
            Else
                If SetTestCaseDataSources(TestCase, ErrorText, LoadSettings.IsLicensed) = False Then
                    Return False
                Else
                    LoadSettings.AddTestCase(Test.Name, TestCase.TestData)
                End If
            End If

        Next

        Return True
    End Function

    ''' <summary>
    ''' All eight dependency slots are reset first: the TestCase slot gets a blank TestCaseLoad and
    ''' the others get Nothing. They are then filled from the test's current suite and that suite's
    ''' WSDL.
    ''' </summary>
    Public Function SetTestCaseDataSources(ByRef Test As RenbeTor.WSDL.TestCase, ByRef ErrorText As String, ByVal IsLicensed As Boolean) As Boolean
        'Reset
        Test.TestData.SetSubComponent(RenbeTor.WSDL.TestCase.EnumTestCaseDataDependanices.TestCase, New SOAPSonarLoad.TestCaseLoad(), True)
        Test.TestData.SetSubComponent(RenbeTor.WSDL.TestCase.EnumTestCaseDataDependanices.SOAPBody, Nothing, True)
        Test.TestData.SetSubComponent(RenbeTor.WSDL.TestCase.EnumTestCaseDataDependanices.Header1, Nothing, True)
        Test.TestData.SetSubComponent(RenbeTor.WSDL.TestCase.EnumTestCaseDataDependanices.Header2, Nothing, True)
        Test.TestData.SetSubComponent(RenbeTor.WSDL.TestCase.EnumTestCaseDataDependanices.ServerLog, Nothing, True)
        Test.TestData.SetSubComponent(RenbeTor.WSDL.TestCase.EnumTestCaseDataDependanices.XSD1, Nothing, True)
        Test.TestData.SetSubComponent(RenbeTor.WSDL.TestCase.EnumTestCaseDataDependanices.XSD2, Nothing, True)
        Test.TestData.SetSubComponent(RenbeTor.WSDL.TestCase.EnumTestCaseDataDependanices.WSI, Nothing, True)

        'SET THE TESTCASE LOAD OBJECT

        'Grab the current Suite Server
        Dim Suite As RenbeTor.TestSuite
        ' A test with no suites returns False without setting ErrorText, after its slots have
        ' already been reset.
        If Test.Suites.Count < 1 Then
            Return False
        Else
            Suite = Test.Suites(Test.CurrentSuiteID)
        End If
        ' The WSDL is found by the suite's ServerName, the same key that ExportSuite uses.
        Dim WSDLProject As RenbeTor.WSDL = ProjectWSDL.Item(Suite.ServerName)
        If WSDLProject Is Nothing Then
            ErrorText = "The WSDL for server " & Suite.ServerName & " was not found in the project."
            Return False
        End If
        ' The blank load object is replaced by one carrying the test's VG credentials, named by
        ' the test ID.
        Dim W As New SOAPSonarLoad.TestCaseLoad
        With W
            .SetVGOnExtensions = Test.SetVGOnExtensions
            .VGUserPassword = Test.VGUserPassword
            .VGUserLogin = Test.VGUserLogin
            .VGProxyPassword = Test.VGProxyPassword
            .VGProxyLogin = Test.VGProxyLogin
            .Name = Test.ID
        End With
        Test.TestData.SetSubComponent(RenbeTor.WSDL.TestCase.EnumTestCaseDataDependanices.TestCase, W, True)


        'We have to establish all the paramaters that can be found in other resourses
        'We also need to inform the user if there are paramaters in the XML Files that requrie structure location information
        'we also need to inform the user if there are wsi mini mx enabled but not architecture
        If IsLicensed = False Then
            With Test.TestData
                'Set the Servername
                .SetMember("Servername", WSDLProject.WSDLXML.TargetWebService)

                'Set the PortName
                .SetMember("PortName", WSDLProject.WSDLXML.TargetPort)

                'Set the WSDL Address
                .SetMember("Wsdladdress", WSDLProject.WSDLXML.GetWSDLAddress)

                'Set Vg Batch Run State
                .SetMember("VgBatchRunState", Test.VgBatchRunState)

            End With
            Return True
        End If


        With Test

            'set the login/password/host/port for the http request
            If .HTTPSettings.ObjectSetFlag = FenroRo.HTTPRequestCredentials.HTTPReqObjectFlags.Project Then
                .TestData.SetMember("HTTPSettings", ProjectTestManager.HTTPSettings)
            Else
                .TestData.SetMember("HTTPSettings", .HTTPSettings)
            End If

            'Set the Servername
            .TestData.SetMember("Servername", WSDLProject.WSDLXML.TargetWebService)

            'Set the PortName
            .TestData.SetMember("PortName", WSDLProject.WSDLXML.TargetPort)

            'Set the WSDL Address
            .TestData.SetMember("Wsdladdress", WSDLProject.WSDLXML.GetWSDLAddress)

            'Set the SOAPMessage
            If .XmlMessageDataSource = Test.DataSourcePriority.TestCase Then
                .TestData.SetMember("SOAPMessage", Test.GetXMLText(True))
            Else
                .TestData.SetMember("SOAPMessage", Test.GetSuiteXMLText(Suite))
            End If

            'Set the XSD
            'YOU MUST CALL THE WSDL file for this, not the server
            'because you must have the same file set.
            'its ok if there is no XSD file
            If WSDLProject.WSDLXSD Is Nothing = False Then
                If .XSDDataSource = Test.DataSourcePriority.TestCase Then
                    .TestData.SetMember("Xsd1", Test.XSD1)
                    .TestData.SetMember("Xsd2", Test.XSD2)
                Else
                    'Set to the Suite List, Other wise set individual files
                    If Suite.Loc3 Then
                        .TestData.SetMember("xsd1", WSDLProject.XSD1.XMLText)
                        .TestData.SetMember("xsd2", WSDLProject.XSD2.XMLText)
                    Else
                        .TestData.SetMember("xsd1", WSDLProject.WSDLXSD.XMLText)
                        .TestData.SetMember("xsd2", Nothing)
                    End If

                End If

            End If

            'Set the ADF
            If .ADSDataSource = Test.DataSourcePriority.TestCase Then
                'Set each test case individually based on the information in the test case
                .TestData.SetMember("AAF", Test.GetADFText(ProjectADF))
            Else
                'Set the whole project at the suite level
                .TestData.SetMember("AAF", ProjectADF.ExportDependant(Suite.ServerName))
            End If

            'Set the WSI Validation Data
            If .XmlMessageDataSource = Test.DataSourcePriority.TestCase Then
                Dim WSIDependancy As New LorbeDor.WSI11.WSIDependancy

                Dim WSIData As New LorbeDor.WSI11.WSIDependancyData
                Dim Dependancy As LorbeDor.WSI11.WSIProfile = LorbeDor.WSI11.WSIProfile.Basic
                If .WSISchemaFailEnabled = True Then
                    Dependancy = Dependancy Or LorbeDor.WSI11.WSIProfile.WSDL
                End If
                If .WSIManifestEnabled = True Then
                    Dependancy = Dependancy Or LorbeDor.WSI11.WSIProfile.Attachments
                End If
                If .WSIOperationsMismatchEnabled = True Then
                    Dependancy = Dependancy Or LorbeDor.WSI11.WSIProfile.WSDL
                End If
                If .WSIIllegalSoapEnabled = True Then
                    Dependancy = Dependancy Or LorbeDor.WSI11.WSIProfile.SoapBinding
                End If
                If .WSIIllegalSoapEnabled = True Then
                    Dependancy = Dependancy Or LorbeDor.WSI11.WSIProfile.SOAPMessage
                End If
                .WSI.WSIDepandancyChain(Dependancy, WSIData)


                WSIDependancy.AttachmentsHR = WSIData.AttachmentsHR
                WSIDependancy.MessageHR = WSIData.MessageHR
                ' The WSDL schema text is read here when the WSDL has a schema.
                If WSDLProject.WSDLXSD Is Nothing = False Then
                    WSIDependancy.WSDLData = WSDLProject.WSDLXSD.XMLText
                End If
                WSIDependancy.WSIDependancy = Dependancy

                .WSI.GetStaticWSIDataDependancy(WSIDependancy)
                .TestData.SetMember("WSI", .WSI)
            ElseIf WSDLProject.WSI Is Nothing = False Then
            Else
                ' This branch runs only when the message priority is not TestCase and the WSDL has
                ' no WSI. It also adds WSDL to the profile when schema validation is enabled.
                Dim WSIDependancy As New LorbeDor.WSI11.WSIDependancy

                Dim WSIData As New LorbeDor.WSI11.WSIDependancyData
                Dim Dependancy As LorbeDor.WSI11.WSIProfile = LorbeDor.WSI11.WSIProfile.Basic
                If .WSISchemaValidationEnabled = True Then
                    Dependancy = Dependancy Or LorbeDor.WSI11.WSIProfile.WSDL
                End If
                If .WSISchemaFailEnabled = True Then
                    Dependancy = Dependancy Or LorbeDor.WSI11.WSIProfile.WSDL
                End If
                If .WSIManifestEnabled = True Then
                    Dependancy = Dependancy Or LorbeDor.WSI11.WSIProfile.Attachments
                End If
                If .WSIOperationsMismatchEnabled = True Then
                    Dependancy = Dependancy Or LorbeDor.WSI11.WSIProfile.WSDL
                End If

                If .WSIIllegalSoapEnabled = True Then
                    Dependancy = Dependancy Or LorbeDor.WSI11.WSIProfile.SoapBinding
                End If
                .WSI.WSIDepandancyChain(Dependancy, WSIData)

                WSIDependancy.AttachmentsHR = WSIData.AttachmentsHR
                WSIDependancy.MessageHR = WSIData.MessageHR
                If WSDLProject.WSDLXSD Is Nothing = False Then WSIDependancy.WSDLData = WSDLProject.WSDLXSD.XMLText
                WSIDependancy.WSIDependancy = Dependancy

                .WSI.GetStaticWSIDataDependancy(WSIDependancy)
                .TestData.SetMember("WSI", .WSI)
            End If

            ' The log object is set last. A non-empty string returned by SetMember is taken as the
            ' error text, and the method returns False.
            If WSDLProject Is Nothing = False Then
                'Set the log object last so we can add the user object
                With WSDLProject.WSDLXML
                    Dim ret As String
                    With Test
                        ret = .TestData.SetMember("logobject", .CreateLogObject(WSDLProject.WSDLXML, ProjectADF, WSDLProject.XSD1, WSDLProject.XSD2))
                        If ret <> "" Then
                            'MODAL DIALOG
                            ErrorText = ret
                            Return False

                        End If
                    End With
                End With
            End If

        End With
        Return True


    End Function


End Class
