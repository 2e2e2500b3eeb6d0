''' <summary>
''' The small status panels of a load run item; the performance panel shows the run's latest figures.
''' </summary>
Public Class StatusPanelQA
    Inherits UserControl
End Class

Public Class StatusPanelVulnerability
    Inherits UserControl
End Class

Public Class StatusPanelCompliance
    Inherits UserControl
End Class

Public Class StatusPanelPerformance
    Inherits UserControl
    Private ReadOnly m_Label As New Label With {.Dock = DockStyle.Fill, .Font = New Font("Verdana", 6.75!)}

    Public Sub New()
        Controls.Add(m_Label)
    End Sub

    Public Sub SetValues(ByVal Stats As SoapLoad.SoapLoadRunStatisticsCollection)
        m_Label.Text = Stats.Collect(SoapLoadRunStatisticsEnum.Requests_Second) & "/s"
    End Sub
End Class
