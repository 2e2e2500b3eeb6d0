Imports System.Collections

Imports FentaVan.TaskScheduler
Imports Dundas
Imports SOAPSonarLoad

Public Class SuiteRunItem
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Both lists are replaced with fresh empty lists on every start, so anything held from an
    ''' earlier run is dropped.
    ''' </summary>
    Private m_ResponseTimes As ArrayList
    Private m_Alerts As ArrayList
    Private M_TestCount As Integer
    Private M_TestDurationTotal As Integer
    Private M_TestDurationCurrent As Integer = 0
    ''' <summary>
    ''' Visual Basic ignores case, so M_SoapLoad and the m_SoapLoad used below are the same field.
    ''' Because it is declared WithEvents, the InitializeProgressMeter and StatisticsUpdate handlers
    ''' attach to whatever SoapLoad is assigned to it.
    ''' </summary>
    Private WithEvents M_SoapLoad As SoapLoad
    Private Null As DBNull
    Private m_StopWatch As StopWatch
    Private m_TestGroup As String
    Private m_TestEnabled As Boolean
    Public MachineDetails As LoadMachineDetails
    Public IsBaseline As Boolean
    Public m_ElapsedTime As Double
    Private m_ResultFile As String
    Private m_TrackingStats As TrackingStatisticsCollection

    Public Event NavigateToLog(ByVal Filename As String)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        QAStatusPanel = New StatusPanelQA
        ' Puts a new hidden panel in the field and adds it to PanelStatus. Later calls, such as
        ' SetValues in the statistics handler, reach this new instance. The instance built in
        ' InitializeComponent stays in PanelStatus.
        QAStatusPanel.Visible = False
        Me.PanelStatus.Controls.Add(QAStatusPanel)

        VulnerabilityStatusPanel = New StatusPanelVulnerability
        VulnerabilityStatusPanel.Visible = False
        Me.PanelStatus.Controls.Add(VulnerabilityStatusPanel)

        PerformanceStatusPanel = New StatusPanelPerformance
        PerformanceStatusPanel.Visible = False
        Me.PanelStatus.Controls.Add(PerformanceStatusPanel)

        ComplianceStatusPanel = New StatusPanelCompliance
        ComplianceStatusPanel.Visible = False
        Me.PanelStatus.Controls.Add(ComplianceStatusPanel)

        Me.btnClose.Visible = False
    End Sub

    ''' <summary>
    ''' Initialize must run before Start. Start, the statistics handlers and the timer all work
    ''' through the SoapLoad object stored here.
    ''' </summary>
    Public Sub Initialize(ByRef LoadObj As SoapLoad, ByRef MachineDetailsObj As LoadMachineDetails)

        M_SoapLoad = LoadObj
        MachineDetails = MachineDetailsObj
        Me.lbStatus.Text = "Initializing"
    End Sub

    ''' <summary>
    ''' Any exception from starting stops the test and sets the status text. The exception is not
    ''' passed on to the caller.
    ''' </summary>
    Public Sub Start()

        Try
            StartSoapLoad()
        Catch ex As Exception
            m_SoapLoad.met_StopTest()
            Me.lbStatus.Text = "Terminated with error"
        End Try


    End Sub

    Private Sub StartSoapLoad()

        m_Alerts = New ArrayList()
        m_ResponseTimes = New ArrayList()

        Me.AllocateStatusPanel()
        ' The test starts only after the lists are reset and the status panels are allocated, so
        ' events raised by the run find them ready.
        m_SoapLoad.met_StartTest()

    End Sub


    Private Sub AllocateStatusPanel()

    End Sub

    Public Sub SoapLoad_InitializeProgressMeter(ByVal Stats As SOAPSonarLoad.SoapLoad.SoapLoadRunStatisticsCollection) Handles M_SoapLoad.InitializeProgressMeter

        ' The expected total is concurrent users times iterations. For example, 10 users and 5
        ' iterations give "Requests: 50".
        Me.lbRequestT.Text = "Requests: " & m_SoapLoad.m_RunParam.ConcurrentUsers * m_SoapLoad.m_RunParam.Iterations
        Me.lbResBytesT.Text = "Bandwidth (down): "
        Me.lbReqBytesT.Text = "Bandwidth (up): "
        Me.lbTransferErrors.Text = "Transfer Errors: N/A"
        Me.lbHTTPErrors.Text = "HTTP Errors: N/A"
        Me.lbNetworkErrors.Text = "Network Errors: N/A"

    End Sub

    ''' <summary>
    ''' Tracking data is recorded before anything is displayed. Live figures are written only in
    ''' SoapLoad and Vulnerability modes; every other mode shows N/A. The empty Catch swallows any
    ''' failure, which leaves the labels as they were last set.
    ''' </summary>
    Public Sub SoapLoad_StatisticsUpdate(ByVal Stats As SOAPSonarLoad.SoapLoad.SoapLoadRunStatisticsCollection) Handles M_SoapLoad.StatisticsUpdate
        Try
            ' updating tracking data
            adoAddTrackingData(Stats)

            Me.PerformanceStatusPanel.SetValues(Stats)
            If (m_SoapLoad.m_RunParam.TestCase.TestMode = TestMode.SoapLoad Or m_SoapLoad.m_RunParam.TestCase.TestMode = TestMode.Vulnerability) Then
                Me.lbRequests.Text = Stats.Collect(SoapLoadRunStatisticsEnum.Requests_Second) & " /s"
                Me.lbReqBytes.Text = Stats.Collect(SoapLoadRunStatisticsEnum.Request_Bytes_Second) & " B/s"
                Me.lbResBytes.Text = Stats.Collect(SoapLoadRunStatisticsEnum.Response_Bytes_Second) & " B/s"
                Me.lbTransferErrors.Text = Stats.Collect(SoapLoadRunStatisticsEnum.Total_Transfer_Errors) & " / " & Stats.Collect(SoapLoadRunStatisticsEnum.Total_Transfers)
                ' The & operator binds more loosely than + and -, so the sum is computed first.
                ' The sum is transfer errors plus (completed test cases minus transfers) times the
                ' test case iterations. With 2 errors, 10 complete, 8 transfers and 3 iterations
                ' it gives 2 + 2*3 = 8, shown as "8 / " followed by the HTTP error total.
                Me.lbHTTPErrors.Text = Stats.Collect(SoapLoadRunStatisticsEnum.Total_Transfer_Errors) + ((Stats.Collect(SoapLoadRunStatisticsEnum.Total_Test_Cases_Complete) - Stats.Collect(SoapLoadRunStatisticsEnum.Total_Transfers)) * m_SoapLoad.m_RunParam.TestCase.Iterations) & " / " & Stats.Collect(SoapLoadRunStatisticsEnum.Total_HTTP_Errors)
                Me.lbNetworkErrors.Text = Stats.Collect(SoapLoadRunStatisticsEnum.Total_Network_Errors) & " / " & Stats.Collect(SoapLoadRunStatisticsEnum.Total_Network_Errors_Percent) & "%"

            Else
                Me.lbRequests.Text = "N/A"
                Me.lbReqBytes.Text = "N/A"
                Me.lbResBytes.Text = "N/A"
                Me.lbTransferErrors.Text = "N/A"
                Me.lbHTTPErrors.Text = "N/A"
                Me.lbNetworkErrors.Text = "N/A"

            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Runs every 1000 ms. It moves the first gauge's Pointer1 to upload bytes per second and
    ''' Pointer2 to download bytes per second, and it updates the progress bar. A value outside the
    ''' bar's range throws, and the empty Catch absorbs that exception.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Dim PercentComplete As Integer = m_SoapLoad.m_Stats.Collect(SoapLoadRunStatisticsEnum.Percent_Complete)
            Me.lbStatus.Text = PercentComplete & "%"
            Me.GaugeContainerBytes.Gauges.Item(0).StateIndicators.Item("Pointer1").Value = m_SoapLoad.m_Stats.Collect(SoapLoadRunStatisticsEnum.Request_Bytes_Second)
            Me.GaugeContainerBytes.Gauges.Item(0).StateIndicators.Item("Pointer2").Value = m_SoapLoad.m_Stats.Collect(SoapLoadRunStatisticsEnum.Response_Bytes_Second)

            Me.RunProgress.Value = PercentComplete
            Me.RunProgress.Update()

            ' Completion is judged from m_percentComplete, not from the Percent_Complete statistic
            ' shown in the label. Once it reaches 100, Cancel is disabled, and Close and View
            ' results become usable.
            If m_SoapLoad.m_percentComplete = 100 Then
                Me.btnCancel.Enabled = False
                Me.btnClose.Enabled = True
                Me.btnClose.Visible = True
                Me.RunProgressDetailed.Value = 100

                btnViewLog.Enabled = True
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the run's figures in PanelDetailed; the button's text tells which a click does.
    ''' </summary>
    Private Sub btnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetails.Click
        PanelDetailed.Visible = Not PanelDetailed.Visible
        If PanelDetailed.Visible Then
            ' View results and this button sit over the panel's top edge; they stay on top to be clicked.
            PanelDetailed.SendToBack()
            btnDetails.Text = "<< Details"
        Else
            btnDetails.Text = "Details >>"
        End If
    End Sub

    ''' <summary>
    ''' The host handles this event to open the results. A test group named "Group1" yields
    ''' "Group1.xml".
    ''' </summary>
    Private Sub btnViewLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewLog.Click
        RaiseEvent NavigateToLog(m_SoapLoad.m_TestGroup.ToString & ".xml")
    End Sub

End Class
