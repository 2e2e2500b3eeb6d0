Imports SOAPSonarLoad

Partial Public Class SuiteRunItem

    ''' <summary>
    ''' Keeps every statistics snapshot of the run, in order, in m_TrackingStats.
    ''' </summary>
    Private Sub adoAddTrackingData(ByVal Stats As SoapLoad.SoapLoadRunStatisticsCollection)
        If m_TrackingStats Is Nothing Then m_TrackingStats = New TrackingStatisticsCollection
        m_TrackingStats.Add(Stats)
    End Sub
End Class
