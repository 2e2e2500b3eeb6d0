Imports GalreVo.AAF
Imports WelsaNo.AVD
Imports MeltaNex
Imports MeltaNex.SystemEnums
Imports System.DBNull

Imports System.Web
Imports System.Web.HttpUtility

''' <summary>
''' Holds one suite run: configured test cases in TC, per-request results in Details, group settings
''' in TestGroups, and the two TestCaseXML lists.
''' </summary>
<Serializable()> Public Class TestResults

    Private Null As System.DBNull

    'Properties
    Public SuiteID As String
    Public SuiteName As String
    Public SuiteComments As String
    Public RunDate As DateTime

    'Clean up session objects
    Public LoadStats As LoadStatistics
    Public TestCaseStats As TestCaseStatisticsCollection

    'A quick lookup of TC naming and configured test groups
    Public TC As TestCaseGroupCollection

    'Define hash lookup collections (Used for request and response data)
    Public Hashes As TestCaseXMLCollection
    Public HeaderHashes As TestCaseXMLCollection

    'Test groups
    Public TestGroups As TestGroupResultsCollection

    'Test results overview
    Public Details As TestResultCollection

    'WS-I Info
    Public WSIBP11 As LorbeDor.WSI11

    'Version of .NET
    Public Version As String

#Region " Manipulator Methods "

    Public Sub Clear()

        ' The statistics collection is emptied in place, so references held elsewhere see the
        ' reset.
        If Not TestCaseStats Is Nothing Then
            TestCaseStats.Clear()
        End If

        ' LoadStats is replaced only when one already exists; a Nothing LoadStats stays Nothing
        ' after Clear.
        If Not LoadStats Is Nothing Then
            LoadStats = New LoadStatistics
        End If

        'Create Template Summary Information
        Details = New TestResultCollection

        'Create Template Summary Information
        TestGroups = New TestGroupResultsCollection

        ' Details, TestGroups and both hash lists are always new after Clear, while TC is left as
        ' it was, so configured test cases survive a reset.
        Hashes = New TestCaseXMLCollection
        HeaderHashes = New TestCaseXMLCollection

    End Sub

    ''' <summary>
    ''' Get Data From Hash - Used for reporting only
    ''' </summary>
    Public Function GetDataFromHash(ByVal Hash As String) As String
        ' The text stored under the hash, or an empty string; GetDataFromHeaderHash does the same
        ' for headers.
        Return GetData(Hashes, Hash)
    End Function

    ''' <summary>
    ''' Get Data From Hash - Used for reporting only
    ''' </summary>
    Public Function GetDataFromHeaderHash(ByVal Hash As String) As String
        Return GetData(HeaderHashes, Hash)
    End Function

    Private Shared Function GetData(ByVal List As TestCaseXMLCollection, ByVal Hash As String) As String
        If Not List Is Nothing Then
            For Each Item As TestCaseXML In List
                If Item.Hash = Hash Then Return Item.Data
            Next
        End If
        Return ""
    End Function

#End Region

#Region " GetHashtable Methods "

    ''' <summary>
    ''' Returns data hash lookup table for fast access to request/respone data
    ''' </summary>
    ''' <returns>Hash</returns>
    Public Function GetHashTable() As Hashtable
        ' Hash to text, built from Hashes; GetHeaderHashTable does the same for HeaderHashes.
        Return GetTable(Hashes)
    End Function

    ''' <summary>
    ''' Returns header hash lookup table for fast access to request/respone data
    ''' </summary>
    ''' <returns>Hash</returns>
    Public Function GetHeaderHashTable() As Hashtable
        Return GetTable(HeaderHashes)
    End Function

    Private Shared Function GetTable(ByVal List As TestCaseXMLCollection) As Hashtable
        Dim Table As New Hashtable
        If Not List Is Nothing Then
            For Each Item As TestCaseXML In List
                Table(Item.Hash) = Item.Data
            Next
        End If
        Return Table
    End Function

#End Region

#Region " Overview Method "

    ''' <summary>
    ''' TC must already hold a collection or the Add below throws NullReferenceException; neither
    ''' this method nor Clear creates it. Returns the new entry's index, which is TC.Count - 1 after
    ''' the Add.
    ''' </summary>
    Public Function AddTC(ByVal WSDL As String, ByVal Service As String, ByVal Operation As String, ByVal TestCase As String, ByVal RequestURL As String, ByVal RequestHeader As String, ByVal RequestText As String, ByVal AAFGroups As AAFGroupCollection, ByVal AVDGroup As AVDGroup) As Integer

        'Create new test case config and add to collection
        Dim newitem As New TestCaseGroup
        newitem.WSDL = WSDL
        newitem.Service = Service
        newitem.Operation = Operation
        newitem.TestCase = TestCase
        newitem.RequestURL = RequestURL
        newitem.RequestHeader = RequestHeader
        newitem.RequestText = RequestText
        newitem.AAFGroups = AAFGroups
        Me.TC.Add(newitem)
        Return Me.TC.Count - 1

    End Function

#End Region

    Public Function GetIndex(ByVal WSDL As String, ByVal Service As String, ByVal Operation As String, ByVal TestCase As String, ByVal RequestURL As String) As Integer
        ' Always returns 0, whatever the arguments.
        Return 0
    End Function

    ''' <summary>
    ''' get current count of test results
    ''' </summary>
    Public Function Count() As Integer
        ' Details is Nothing until assigned, for example by Clear, and 0 is reported in that case.
        If Not Me.Details Is Nothing Then
            Return Me.Details.Count
        End If
        Return 0
    End Function

    Public Sub PopulateBaseline(ByRef Base As AVDGroupCollection, ByVal PrePopulateIndex As Integer)

    End Sub

End Class
