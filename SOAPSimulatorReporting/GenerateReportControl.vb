Imports System.Windows
Imports SOAPSimulatorReports

Public Class GenerateReportControl

    Public LoadTestResults As SOAPSimulatorServerLib.TestResults
    Public LogFilePath As String = ""
    Public LogViewMode As SOAPSimulatorReports.LogViewSettings = SOAPSimulatorReports.LogViewSettings.All
    Public M_AVD As WelsaNo.AVD
    Public IsTrial As Boolean = False
    ''' <summary>
    ''' Never assigned, so it stays Nothing and every "Is Null" test below amounts to an Is Nothing
    ''' check.
    ''' </summary>
    Private Null As DBNull

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public WithEvents ReportObject As SOAPSimulatorReports


    ''' <summary>
    ''' Stores the caller's results, log path, view mode and AVD for the next Generate click; until
    ''' this runs with non-Nothing results, the click does nothing.
    ''' </summary>
    Public Sub UpdateResults(ByVal LogFilePath As String, ByRef CurrentResults As SOAPSimulatorServerLib.TestResults, ByRef LogView As SOAPSimulatorReports.LogViewSettings, ByVal CurrentAVD As WelsaNo.AVD)
        Me.LogFilePath = LogFilePath
        Me.LoadTestResults = CurrentResults
        Me.M_AVD = CurrentAVD
        Me.LogViewMode = LogView

    End Sub

    ''' <summary>
    ''' Must run before a Generate click, or ReportObject is Nothing and the click's call fails into
    ''' the exception dialog.
    ''' </summary>
    Public Sub Initialize()
        ReportObject = New SOAPSimulatorReports
        ReportObject.Initialize()
    End Sub


    ''' <summary>
    ''' Empties the results object the caller handed to UpdateResults, not a private one.
    ''' </summary>
    Public Sub ClearReportData()
        LogFilePath = ""
        If Not LoadTestResults Is Null Then
            LoadTestResults.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the designer's default item, and selecting index 0 means cbReport.Text always holds
    ''' one of these two names. The trial flag is only passed through to GenerateReport.
    ''' </summary>
    Public Sub UpdateReportOptions(ByVal Trial As Boolean)
        cbReport.Items.Clear()
        Me.IsTrial = Trial
        'Dont care about trial for reports. You can create reports from the trial version.
        cbReport.Items.Add("[PDF] Simulation Functional Analysis")
        cbReport.Items.Add("[PDF] Simulation Governance Analysis")
        cbReport.SelectedIndex = 0

    End Sub

    Public Event SpecialReportRequested(ByVal ReportName As String)
    Public Event ReportRunning()

    ''' <summary>
    ''' Re-raises the report object's event so the host form can handle it.
    ''' </summary>
    Private Sub ReportObject_SpecialReportRequested(ByVal ReportName As String) Handles ReportObject.SpecialReportRequested
        RaiseEvent SpecialReportRequested(ReportName)
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try

            If LoadTestResults Is Null Then Return
            ' The combo box's visible text is passed as the report name.
            ReportObject.GenerateReport(M_AVD, cbReport.Text, LoadTestResults, LogFilePath, LogViewMode, IsTrial, "")

        Catch ex As Exception
            MeltaNex.Utils.ShowExceptionDialog(ex)
        End Try
    End Sub
End Class
