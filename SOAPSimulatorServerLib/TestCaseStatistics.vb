' Holds serializable statistics records: one record per processed request, a typed list of those
' records, and totals for a whole run. Each request is marked as a pass (0) or a fail (1). The
' types have no logic beyond the collection's typed access.
Namespace Compression
    Public Enum testCaseStatsItemHitType
        pass = 0
        fail = 1
    End Enum
End Namespace

''' <summary>
''' Counts of one processed request, added into a SimulationStatistics by UpdateStats.
''' </summary>
<Serializable()> Public Class TestCaseStatistics
    Public TestCaseID As String
    Public HitType As Compression.testCaseStatsItemHitType
    Public TransferErrors As Integer
    Public CriteriaClean As Integer
    Public CriteriaTriggered As Integer
    Public RequestBytes As Double
    Public ResponseBytes As Double
    Public Alerts As New ArrayList
End Class

<Serializable()> Public Class TestCaseStatisticsCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As TestCaseStatistics
        Get
            Return CType(MyBase.List(index), TestCaseStatistics)
        End Get
        Set(ByVal Value As TestCaseStatistics)
            MyBase.List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As TestCaseStatistics) As Integer
        ' Returns the zero-based position where the item was stored, so the first item added gets
        ' 0.
        Return MyBase.List.Add(item)
    End Function
End Class

''' <summary>
''' Totals of a whole simulation run.
''' </summary>
<Serializable()> Public Class LoadStatistics
    Public TotalRequests As Long
    Public TotalPass As Long
    Public TotalFail As Long
    ''' <summary>
    ''' Set when the object is constructed, so a run starts when its LoadStatistics is created.
    ''' </summary>
    Public StartTime As DateTime = DateTime.Now
End Class
