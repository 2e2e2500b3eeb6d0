Public Class SOAPSonarReportViewer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The designer hides the viewer toolbar; it is switched on here when the window loads.
    ''' </summary>
    Private Sub ReportViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StatReportViewer.DisplayToolbar = True
    End Sub
End Class
