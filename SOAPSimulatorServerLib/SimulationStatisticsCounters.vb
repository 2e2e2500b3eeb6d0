''' <summary>
''' Per-message figures the panels show, worked out from the cumulative counters.
''' </summary>
Partial Public Class SimulationStatistics
    Public PolicyName As String
    ''' <summary>
    ''' Running minimum, average and maximum of message sizes in bytes. UpdateRanges adds one
    ''' request size and one response size to them for each statistics item.
    ''' </summary>
    Private m_RequestRange As New ProtectedRangeValue
    Private m_ResponseRange As New ProtectedRangeValue

    Private Sub UpdateRanges(ByVal StatItem As TestCaseStatistics)
        m_RequestRange.Update(StatItem.RequestBytes)
        m_ResponseRange.Update(StatItem.ResponseBytes)
    End Sub

    Public ReadOnly Property NbrOfSucceedMessages() As Integer
        Get
            Return PassHits
        End Get
    End Property

    Public ReadOnly Property NbrOfFailedMessages() As Integer
        Get
            Return FailHits
        End Get
    End Property

    ''' <summary>
    ''' Pass and fail hits together, e.g. 8 passes and 2 failures give 10.
    ''' </summary>
    Public ReadOnly Property TotalMessages() As Integer
        Get
            Return PassHits + FailHits
        End Get
    End Property

    Public ReadOnly Property MinBytesReceivedOneMessage() As Double
        Get
            Return m_RequestRange.Min
        End Get
    End Property

    ''' <summary>
    ''' Math.Round without arguments rounds halves to even, so an average of 2.5 bytes shows as 2
    ''' and 3.5 shows as 4.
    ''' </summary>
    Public ReadOnly Property AvgBytesReceivedOneMessage() As Double
        Get
            Return Math.Round(m_RequestRange.Average)
        End Get
    End Property

    Public ReadOnly Property MaxBytesReceivedOneMessage() As Double
        Get
            Return m_RequestRange.Max
        End Get
    End Property

    ''' <summary>
    ''' Despite the name, returns the cumulative RequestBytes total rather than a per-message
    ''' figure; the Sent counterpart below does the same with ResponseBytes.
    ''' </summary>
    Public ReadOnly Property TotalBytesReceivedOneMessage() As Double
        Get
            Return RequestBytes
        End Get
    End Property

    Public ReadOnly Property MinBytesSentOneMessage() As Double
        Get
            Return m_ResponseRange.Min
        End Get
    End Property

    Public ReadOnly Property AvgBytesSentOneMessage() As Double
        Get
            Return Math.Round(m_ResponseRange.Average)
        End Get
    End Property

    Public ReadOnly Property MaxBytesSentOneMessage() As Double
        Get
            Return m_ResponseRange.Max
        End Get
    End Property

    Public ReadOnly Property TotalBytesSentOneMessage() As Double
        Get
            Return ResponseBytes
        End Get
    End Property

    ''' <summary>
    ''' Same counters as NbrOfSucceedMessages and NbrOfFailedMessages, exposed under the policy
    ''' names.
    ''' </summary>
    Public ReadOnly Property TotalPolicyPassKeys() As Integer
        Get
            Return PassHits
        End Get
    End Property

    Public ReadOnly Property TotalPolicyFailKeys() As Integer
        Get
            Return FailHits
        End Get
    End Property

    ''' <summary>
    ''' Number of recorded alerts, or 0 while no alert list exists.
    ''' </summary>
    Public ReadOnly Property TotalPolicyMessageKey() As Integer
        Get
            If Alerts Is Nothing Then Return 0
            Return Alerts.Count
        End Get
    End Property

    Public ReadOnly Property PolicyHits() As Integer
        Get
            Return TotalMessages
        End Get
    End Property

    ''' <summary>
    ''' Request and response totals added, e.g. 1200 received plus 3400 sent give 4600.
    ''' </summary>
    Public ReadOnly Property TotalPolicyBytes() As Double
        Get
            Return RequestBytes + ResponseBytes
        End Get
    End Property
End Class

''' <summary>
''' Totals over every endpoint's statistics.
''' </summary>
Partial Public Class SimulationStatisticsCollection
    ''' <summary>
    ''' Sums the same property over every endpoint, e.g. endpoints with 3 and 4 messages give 7.
    ''' </summary>
    Public ReadOnly Property TotalMessages() As Integer
        Get
            Return Total(Function(s) s.TotalMessages)
        End Get
    End Property

    Public ReadOnly Property TotalPolicyPassKeys() As Integer
        Get
            Return Total(Function(s) s.TotalPolicyPassKeys)
        End Get
    End Property

    Public ReadOnly Property TotalPolicyFailKeys() As Integer
        Get
            Return Total(Function(s) s.TotalPolicyFailKeys)
        End Get
    End Property

    Public ReadOnly Property TotalPolicyMessageKey() As Integer
        Get
            Return Total(Function(s) s.TotalPolicyMessageKey)
        End Get
    End Property

    ''' <summary>
    ''' Applies the selector to each item in InnerList and adds the results; an empty collection
    ''' gives 0.
    ''' </summary>
    Private Function Total(ByVal Count As Func(Of SimulationStatistics, Integer)) As Integer
        Dim n As Integer
        For Each s As SimulationStatistics In Me.InnerList : n += Count(s) : Next
        Return n
    End Function
End Class
