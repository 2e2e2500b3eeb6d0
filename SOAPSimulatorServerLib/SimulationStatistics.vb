Imports System.Net.Sockets
Imports System.Threading
Imports MeltaNex
Imports WelsaNo
Imports GalreVo
Imports LorbeDor
Imports SOAPSimulator.ShellTraceListener

''' <summary>
''' Running counters for one endpoint or client, found by ID or by the IP, Port and URL triple.
''' UpdateStats adds one TestCaseStatistics item at a time. Every Reset or update stamps
''' LastUpdated, which HasUpdates compares against a given time.
''' </summary>
<Serializable()> Public Class SimulationStatistics

#Region "Declarations"
    Public ID As String
    Private m_IP As String
    Private m_Name As String
    Private m_Port As String
    Private m_URL As String

    Private m_TotalHits As Integer
    Private m_PassHits As Integer
    Private m_FailHits As Integer
    Private m_CriteriaTriggered As Integer
    Private m_CriteriaClean As Integer
    Public TPS As Double
    Public Throughput As Double
    Public AveResponseTime As Single
    Public MinResponseTime As Single
    Public MaxResponseTime As Single
    Private m_RequestBytes As Double
    Private m_ResponseBytes As Double
    Private m_TransferErrors As Integer
    Public Enabled As Boolean
    Public MessageStr As String
    ''' <summary>
    ''' Starts as Nothing. The first UpdateStats takes the item's own ArrayList by reference, so
    ''' later AddRange calls append to that same list object.
    ''' </summary>
    Public Alerts As ArrayList
    Public Enum SimulationStatisticsType
        CLIENT = 0
        SERVER = 1
    End Enum
    ''' <summary>
    ''' GetClientStatObject returns only CLIENT entries, so it never finds a SERVER entry that has
    ''' the same IP.
    ''' </summary>
    Public StatType As SimulationStatisticsType
    ''' <summary>
    ''' Stays DateTime.MinValue until the first Reset or UpdateStats, so until then HasUpdates
    ''' answers False for any check time.
    ''' </summary>
    Public LastUpdated As DateTime

    Public Property IP() As String
        Get
            IP = m_IP
        End Get
        Set(ByVal Value As String)
            m_IP = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Name = m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property

    Public Property Port() As String
        Get
            Port = m_Port
        End Get
        Set(ByVal Value As String)
            m_Port = Value
        End Set
    End Property

    Public Property URL() As String
        Get
            URL = m_URL
        End Get
        Set(ByVal Value As String)
            m_URL = Value
        End Set
    End Property

    Public Property TotalHits() As Integer
        Get
            TotalHits = m_TotalHits
        End Get
        Set(ByVal Value As Integer)
            m_TotalHits = Value
        End Set
    End Property


    Public Property PassHits() As Integer
        Get
            PassHits = m_PassHits
        End Get
        Set(ByVal Value As Integer)
            m_PassHits = Value
        End Set
    End Property

    Public Property FailHits() As Integer
        Get
            FailHits = m_FailHits
        End Get
        Set(ByVal Value As Integer)
            m_FailHits = Value
        End Set
    End Property

    Public Property CriteriaTriggered() As Integer
        Get
            CriteriaTriggered = m_CriteriaTriggered
        End Get
        Set(ByVal Value As Integer)
            m_CriteriaTriggered = Value
        End Set
    End Property

    Public Property CriteriaClean() As Integer
        Get
            CriteriaClean = m_CriteriaClean
        End Get
        Set(ByVal Value As Integer)
            m_CriteriaClean = Value
        End Set
    End Property

    Public Property TransferErrors() As Integer
        Get
            TransferErrors = m_TransferErrors
        End Get
        Set(ByVal Value As Integer)
            m_TransferErrors = Value
        End Set
    End Property

    Public Property RequestBytes() As Double
        Get
            RequestBytes = m_RequestBytes
        End Get
        Set(ByVal Value As Double)
            m_RequestBytes = Value
        End Set
    End Property

    Public Property ResponseBytes() As Double
        Get
            ResponseBytes = m_ResponseBytes
        End Get
        Set(ByVal Value As Double)
            m_ResponseBytes = Value
        End Set
    End Property

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Zeroes the cumulative counters through their properties and stamps LastUpdated. TPS,
    ''' Throughput, the response times, Alerts and MessageStr keep their values.
    ''' </summary>
    Public Sub Reset()
        ' Reset any counters that work cumulatively in the GUI
        ' We must reset these locally since statistics are stored in a DB and passed between threads via the DB
        TotalHits = 0
        PassHits = 0
        FailHits = 0
        CriteriaTriggered = 0
        CriteriaClean = 0
        RequestBytes = 0
        ResponseBytes = 0
        TransferErrors = 0
        SetLastUpdated()
    End Sub

    Public Sub New()
        ' Nothing special here
    End Sub

    ''' <summary>
    ''' Holds the monitor on this object for the whole update, so concurrent callers cannot
    ''' interleave increments. TotalHits and exactly one of PassHits or FailHits grow per call. For
    ''' example, a pass item with CriteriaClean 2 adds 1 to TotalHits and PassHits and 2 to
    ''' CriteriaClean, while FailHits and CriteriaTriggered stay put.
    ''' </summary>
    Public Sub UpdateStats(ByVal StatItem As TestCaseStatistics)
        ' Thread safe method to update the stats in real time

        Monitor.Enter(Me)
        Try

        ' Update cumulative counters
        TransferErrors += StatItem.TransferErrors

        TotalHits += 1
        ' Any HitType other than pass is counted as a failure, so other enum values land in
        ' FailHits and CriteriaTriggered.
        If StatItem.HitType = Compression.testCaseStatsItemHitType.pass Then
            PassHits += 1
            CriteriaClean += StatItem.CriteriaClean
        Else
            FailHits += 1
            CriteriaTriggered += StatItem.CriteriaTriggered
        End If

        ' Set raw bytes
        RequestBytes += StatItem.RequestBytes
        ResponseBytes += StatItem.ResponseBytes
        UpdateRanges(StatItem)

        ' Set Alerts
        If Me.Alerts Is Nothing Then
            Me.Alerts = StatItem.Alerts
        Else
            Me.Alerts.AddRange(StatItem.Alerts)
        End If

        ' This does not need to synchronized because mutual exclusion is handled by the STAT.CONT object
        ' The TCP part is not critical sections
        SetLastUpdated()
        Finally
        ' Releases the lock taken at the top. The nested Enter and Exit inside SetLastUpdated work
        ' because a Monitor can be re-entered by the thread that already owns it.
        Monitor.Exit(Me)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the three lookup keys with pipes. For example, IP "h", Port "8080" and URL "/svc" give
    ''' "h|8080|/svc". A part that is Nothing becomes empty, so with only URL set the result is
    ''' "||/svc".
    ''' </summary>
    Public ReadOnly Property GetFullPath() As String
        Get
            Return IP & "|" & Port & "|" & URL
        End Get
    End Property

    ''' <summary>
    ''' Called only for its side effect: it stamps LastUpdated with the local clock while holding
    ''' the monitor on this object.
    ''' </summary>
    Private Function SetLastUpdated() As Object
        ' Thread safe
        Monitor.Enter(Me)
        Me.LastUpdated = DateTime.Now
        Monitor.Exit(Me)
    End Function

    ''' <summary>
    ''' Only a strictly later time counts. With LastUpdated five seconds after CheckDate the result
    ''' is True, while equal times give False.
    ''' </summary>
    Public Function HasUpdates(ByVal CheckDate As DateTime) As Boolean
        ' Used to determine if the entry needs synchronization with the stat.cont file
        ' Wrap in try/catch to handle the first sync when teh Status is SCN
        Try
            If LastUpdated > CheckDate Then
                Return True
            Else
                Return False
            End If
        Catch ex As InvalidOperationException
            ' Handle when dataset is empty Status=SCN
            Return False
        Catch ex As Exception
            ' Handle unexpected list member modifications
            Dim Trace As TraceDebug = TraceDebug.GetTraceObject()
            ' After tracing, the function falls through to its default False, so an unexpected
            ' error reads as no updates.
            Trace.WriteMethodTrace("SimulationStatistic.HasUpdates", "Ignore error in case MyParent.Stat(i) is Me: " & ex.ToString)
        End Try

    End Function

#End Region

End Class
