Imports System
Imports System.IO
Imports System.Collections
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Windows.Forms
Imports MeltaNex
Imports MeltaNex.Utils
Imports SOAPSimulatorServerLib
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports WelsaNo

Public Class SOAPSimulatorReports

    ' Crystal Report Objects for Simulator reports
    Private Shared FunctionalSummaryReport As ReportDocument
    ''' <summary>
    ''' Shared, so every instance of this class uses the same loaded layouts. Each call to
    ''' InitializeDataSets rebinds them to that instance's DataSet, so the reports read from
    ''' whichever instance initialized most recently.
    ''' </summary>
    Private Shared FunctionalDetailsReport As ReportDocument
    ''' <summary>
    ''' Loaded by Initialize from GovernanceReportCard.rpt and bound to the same DataSet as the
    ''' two functional layouts.
    ''' </summary>
    Private Shared GovernanceScoreReport As ReportDocument

    Private m_SHash As New Hash()

    ' Simulation Summary/Details Tables
    Public TableTransactions As DataTable
    ''' <summary>
    ''' Holds a single row carrying the success chart as BMP bytes, written by
    ''' UpdateFunctionalReports with Index 0.
    ''' </summary>
    Public TableOverallTransactions As DataTable
    ''' <summary>
    ''' One row per functional alert of each transaction, plus a placeholder Pass row for each
    ''' transaction without alerts. Its Index column matches the Index and SuccessCriteriaID
    ''' columns of TableTransactions.
    ''' </summary>
    Public TableSuccessCriteria As DataTable
    ''' <summary>
    ''' One row per governance match found by UpdateGovernanceReports, tagged with its root rule
    ''' set name and a severity icon.
    ''' </summary>
    Public TableGovernanceAlerts As DataTable

    ' AVD Tables
    Private TableOverallScore As DataTable
    ''' <summary>
    ''' One row per root rule set with its letter and number score. TableOverallScore above
    ''' receives a single aggregate row for the whole run.
    ''' </summary>
    Private TableCategoryScore As DataTable
    ''' <summary>
    ''' All six tables are added to this DataSet, so DataSet.Clear or DataSet.AcceptChanges
    ''' reaches every table, including the two private score tables.
    ''' </summary>
    Public DataSetSimulationResults As DataSet

    ' Events
    Public Event ProgressMax(ByVal MaxValue As Integer)
    ''' <summary>
    ''' Handlers may set Abort to True. GenerateBaselineDiffReport checks the flag right after
    ''' raising this event and stops before handling that transaction.
    ''' </summary>
    Public Event ProgressUpdate(ByVal CurrentValue As Integer, ByRef Abort As Boolean)
    ''' <summary>
    ''' Raised only after the HTML report and its assets are written. An aborted run raises
    ''' ProgressAborted instead and never raises this one.
    ''' </summary>
    Public Event ProgressComplete()
    Public Event ProgressAborted()
    Public Event SpecialReportRequested(ByVal ReportName As String)

    ' Report name constants
    Public Const SIMULATION_FUNCTIONAL_SUMMARY As String = "[PDF] Simulation Functional Analysis"
    ''' <summary>
    ''' These strings are both the names shown to the user and the values GenerateReport
    ''' switches on. Changing one changes which layout a caller's ReportType selects.
    ''' </summary>
    Public Const SIMULATION_FUNCTIONAL_DETAIL As String = "[PDF] Simulation Functional Analysis (Detailed)"
    Public Const SIMULATION_GOVERNANCE As String = "[PDF] Simulation Governance Analysis"

    ''' <summary>
    ''' Never assigned in this class, so it holds Nothing, and every "Is Null" test below works
    ''' as a plain Nothing check.
    ''' </summary>
    Private Shared Null As System.DBNull
    ''' <summary>
    ''' Shared holder for the results read back from a log file. Each text export replaces it
    ''' with a newly deserialized object.
    ''' </summary>
    Private Shared m_LoadTestResults As New TestResults
    ''' <summary>
    ''' Built once from the TestResults type and reused for every Deserialize call in
    ''' GenerateHPQualityCenterReport.
    ''' </summary>
    Private Shared m_ResultSerializer As New XmlSerializer(m_LoadTestResults.GetType)

    ''' <summary>
    ''' Must run before any report is generated. It loads the three layouts, then creates and
    ''' binds the tables, then empties them, and that order is needed because InitializeDataSets
    ''' calls SetDataSource on the loaded layouts.
    ''' </summary>
    Public Sub Initialize()
        Try
            ' Initialize reports.
            Dim ReportsDir As String = Application.StartupPath & "\Reports\"

            ' A missing or unreadable .rpt file throws here. The dialog is then shown and
            ' InitializeDataSets never runs, so the tables stay Nothing.
            FunctionalSummaryReport = New ReportDocument
            FunctionalSummaryReport.Load(ReportsDir & "FunctionalSummary.rpt")

            FunctionalDetailsReport = New ReportDocument
            FunctionalDetailsReport.Load(ReportsDir & "FunctionalDetail.rpt")

            GovernanceScoreReport = New ReportDocument
            GovernanceScoreReport.Load(ReportsDir & "GovernanceReportCard.rpt")

            InitializeDataSets()
            ResetStats()
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' DataSetSimulationResults.Clear already empties every table in the set, including the two
    ''' score tables not named here, so the per-table clears repeat that work. Nothing happens
    ''' until Initialize has loaded the summary layout, and any error is ignored.
    ''' </summary>
    Public Sub ResetStats()
        Try
            ' Because Null is Nothing, this only checks that the summary layout was loaded,
            ' which serves as the sign that Initialize has run.
            If Not FunctionalSummaryReport Is Null Then
                If Not DataSetSimulationResults Is Nothing Then DataSetSimulationResults.Clear()
                If Not TableTransactions Is Nothing Then TableTransactions.Clear()
                If Not TableOverallTransactions Is Nothing Then TableOverallTransactions.Clear()
                If Not TableSuccessCriteria Is Nothing Then TableSuccessCriteria.Clear()
                If Not TableGovernanceAlerts Is Nothing Then TableGovernanceAlerts.Clear()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the short report keys in a fixed order. Each key is accepted by
    ''' ConvertShortReportName and maps to one of the three display-name constants.
    ''' </summary>
    Public Shared Function GetReportTypes() As ArrayList
        Dim Types As ArrayList = New ArrayList
        Types.Add("functionalsummary")
        Types.Add("functionaldetail")
        Types.Add("governance")
        Return Types
    End Function

    ''' <summary>
    ''' Maps a short key such as "governance" to its display constant, here
    ''' SIMULATION_GOVERNANCE. Any other input, including Nothing, falls through the Select and
    ''' returns the empty string.
    ''' </summary>
    Public Shared Function ConvertShortReportName(ByVal ShortName As String) As String
        Dim LongName As String = ""

        Select Case ShortName
            Case "functionalsummary" : Return SIMULATION_FUNCTIONAL_SUMMARY
            Case "functionaldetail" : Return SIMULATION_FUNCTIONAL_DETAIL
            Case "governance" : Return SIMULATION_GOVERNANCE
        End Select

        Return LongName
    End Function

    ''' <summary>
    ''' The reverse of ConvertShortReportName: despite its name, the ShortName parameter
    ''' receives a display name. For example, "[PDF] Simulation Governance Analysis" gives
    ''' "governance", and an unknown name gives "".
    ''' </summary>
    Public Shared Function ConvertLongReportName(ByVal ShortName As String) As String
        Dim LongName As String = ""

        Select Case ShortName
            Case SIMULATION_FUNCTIONAL_SUMMARY : Return "functionalsummary"
            Case SIMULATION_FUNCTIONAL_DETAIL : Return "functionaldetail"
            Case SIMULATION_GOVERNANCE : Return "governance"
        End Select

        Return LongName
    End Function

    ''' <summary>
    ''' Fills the three functional tables from X. A first pass counts pass and fail outcomes for
    ''' the transactions the filter keeps and turns the counts into a chart image. A second pass
    ''' writes criteria rows for every transaction, and a third writes transaction rows for the
    ''' kept ones only. LogFilePath is not read.
    ''' </summary>
    Public Sub UpdateFunctionalReports(ByRef X As TestResults, ByVal LogViewMode As LogViewSettings, ByVal LogFilePath As String)
        Dim SuccessCount As Integer = 0
        Dim FailedCount As Integer = 0
        Dim i As Integer
        Dim ErrorCount As Integer
        Dim HTTPErrorCount As Integer
        Dim UniqueTests As New Hashtable
        ' This first pass counts outcomes only for transactions admitted by LogViewMode. Those
        ' totals feed the Pass/Fail chart.
        For i = 0 To X.Details.Count - 1
            ' All admits every detail, Matching admits only Enabled details, and NonMatching
            ' admits only details that are not Enabled. The same test is repeated in the
            ' transaction loop below and in GenerateBaselineDiffReport, so changing the filter
            ' means changing all three.
            If LogViewMode = LogViewSettings.All Or (LogViewMode = LogViewSettings.Matching And (X.Details(i).Enabled)) Or _
                (LogViewMode = LogViewSettings.NonMatching And (Not X.Details(i).Enabled)) Then
                ' A detail that passes its success criteria only adds to SuccessCount. A
                ' failing one then goes through the response-code classification below.
                If X.Details(i).SuccessCriteria Then
                    SuccessCount = SuccessCount + 1
                Else
                    FailedCount += 1
                    Try
                        ' Failed details are classified by response code. Below 200 counts as
                        ' a connection error, 400 and above counts as an HTTP error, and 200
                        ' to 399 adds to neither counter. For example, 0 is a connection
                        ' error, 500 is an HTTP error, and 302 only adds to FailedCount.
                        If Not X.Details(i).ResponseCode < 200 Then
                            ' Codes from 200 to 399 jump straight to the unique-test
                            ' bookkeeping without touching either error counter.
                            If (Not (X.Details(i).ResponseCode >= 400)) Then GoTo ErrorCheck
                            HTTPErrorCount += 1
                        Else
                            ErrorCount += 1
                            GoTo ErrorCheck
                        End If
                    Catch ex As Exception
                        ' If reading the response code throws, the failure is counted as a
                        ' connection error.
                        ErrorCount += 1
                    End Try

                End If
ErrorCheck:
                ' Keeps the first DependentTestInfo seen for each TCIndex. The ContainsKey
                ' guard is needed because Hashtable.Add throws on a duplicate key.
                If Not (UniqueTests.ContainsKey(X.Details(i).TCIndex)) Then UniqueTests.Add(X.Details(i).TCIndex, X.Details(i).DependentTestInfo)
            End If
        Next

        Try
            ' A new chart panel is built on every call, so the chart reflects only the counts
            ' passed to UpdateData below.
            Dim objStatusPanel As StatusPanelSuccessCharts = New StatusPanelSuccessCharts()
            Dim OptionValues As New System.Collections.Hashtable
            Dim ErrorValues As New System.Collections.Hashtable
            Dim CriteriaValues As New System.Collections.Hashtable
            Dim CriteriaList As New System.Collections.ArrayList
            Dim NonCompliantCount As Integer = 0
            Dim CompliantCount As Integer = 0

            OptionValues.Add("Success", SuccessCount)
            OptionValues.Add("HTTP Errors", HTTPErrorCount)
            OptionValues.Add("Connection Errors", ErrorCount)

            ' The Pass and Fail keys become the chart's segments. Both counts come from the
            ' filtered first pass, so the chart agrees with the filtered transaction log.
            ErrorValues.Add("Pass", SuccessCount)
            ErrorValues.Add("Fail", FailedCount)

            ' Success Criteria Statistics
            For i = 0 To X.Details.Count - 1
                ' Unlike the first pass, this tally covers every detail regardless of
                ' LogViewMode. Only an exact "Pass" string counts as compliant, and any other
                ' Success value counts as detected.
                For Each objAVDMatch As AVD.MatchResult In X.Details(i).FunctionalAlerts
                    If objAVDMatch.Success = "Pass" Then
                        CompliantCount = CompliantCount + 1
                    Else
                        NonCompliantCount = NonCompliantCount + 1
                    End If
                Next
            Next

            ' Clean and Criteria Detected become the labels of the criteria chart.
            CriteriaValues.Add("Clean", CompliantCount)
            CriteriaValues.Add("Criteria Detected", NonCompliantCount)

            ' Generate bitmap charts
            objStatusPanel.UpdateData(ErrorValues, CriteriaValues, CriteriaList)
            ' The bitmap is rendered from the data just handed to UpdateData, so UpdateData
            ' must come first.
            Dim SuccessChart As Bitmap = objStatusPanel.GetSuccessChartBitmap()
            Dim SuccessChartStream As New MemoryStream
            Dim FileBuffer As Byte()

            ' The chart is saved as BMP into memory, and the stream is rewound to position 0
            ' so the Read below starts at the first byte rather than at the end.
            SuccessChart.Save(SuccessChartStream, System.Drawing.Imaging.ImageFormat.Bmp)
            SuccessChartStream.Position = 0

            ' An upper bound of Length - 1 gives exactly Length bytes. For example, a
            ' 1000-byte stream gives indices 0 to 999.
            ReDim FileBuffer(SuccessChartStream.Length - 1)
            SuccessChartStream.Read(FileBuffer, 0, SuccessChartStream.Length)

            ' The chart goes in as a single row with Index 0. Any failure while drawing or
            ' storing it is swallowed by the Catch below, so the report still builds, just
            ' without the image.
            Dim row As DataRow = TableOverallTransactions.NewRow
            row("Index") = 0
            row("Image") = FileBuffer
            TableOverallTransactions.Rows.Add(row)
        Catch ex As Exception
        End Try

        ' Generate text alerts
        For i = 0 To X.Details.Count - 1
            ' This loop ignores LogViewMode and writes rows for every detail. The branch is
            ' chosen by FunctionalAlerts.Count, and the rows come from FunctionalAlerts.
            If X.Details(i).FunctionalAlerts.Count > 0 Then
                For Each objAVDMatch As AVD.MatchResult In X.Details(i).FunctionalAlerts
                    Dim row As DataRow = TableSuccessCriteria.NewRow
                    row("Index") = X.Details(i).Index
                    row("TCIndex") = X.Details(i).TCIndex
                    row("ID") = objAVDMatch.ID
                    row("Criteria") = objAVDMatch.Criteria
                    row("Summary") = objAVDMatch.Summary
                    row("Success") = objAVDMatch.Success
                    row("Description") = objAVDMatch.Description
                    row("Match") = objAVDMatch.Match
                    row("Context") = objAVDMatch.Context
                    row("Expression") = objAVDMatch.Expression
                    row("Action") = objAVDMatch.Action
                    TableSuccessCriteria.Rows.Add(row)
                Next
            Else
                ' A detail with no alerts still gets one row, with fixed values Pass, Accepted
                ' and Request, so every transaction has at least one matching criteria row in
                ' the report.
                Dim row As DataRow = TableSuccessCriteria.NewRow
                row("Index") = X.Details(i).Index
                row("TCIndex") = X.Details(i).TCIndex
                row("ID") = ""
                row("Criteria") = ""
                row("Summary") = ""
                row("Success") = "Pass"
                row("Description") = ""
                row("Expression") = "Accepted"
                row("Match") = ""
                row("Context") = "Request"
                row("Action") = ""

                TableSuccessCriteria.Rows.Add(row)
            End If
        Next

        ' Update transaction log report
        For i = 0 To X.Details.Count - 1
            ' Transaction rows are filtered with the same test as the first pass, so the log
            ' shows only the transactions that were counted.
            If LogViewMode = LogViewSettings.All Or (LogViewMode = LogViewSettings.Matching And (X.Details(i).Enabled)) Or _
                        (LogViewMode = LogViewSettings.NonMatching And (Not X.Details(i).Enabled)) Then

                Dim row As DataRow = TableTransactions.NewRow
                row("Index") = X.Details(i).Index
                row("Time") = X.Details(i).RequestTime
                row("Source") = X.Details(i).SourceIP
                row("Destination") = (X.Details(i).DestIP & ":" & X.Details(i).DestPort)
                ' Project, Service, Operation and Simulator are looked up in X.TC by the
                ' detail's TCIndex. An index that does not fit X.TC throws, and since there is
                ' no Catch here the exception reaches the caller.
                row("Project") = X.TC(X.Details(i).TCIndex).WSDL
                row("Service") = X.TC(X.Details(i).TCIndex).Service
                row("Operation") = X.TC(X.Details(i).TCIndex).Operation
                row("Simulator") = X.TC(X.Details(i).TCIndex).TestCase
                row("XPath") = (X.Details(i).TriggeredXPath)
                If X.Details(i).SuccessCriteria Then row("SuccessCriteria") = "Pass" Else row("SuccessCriteria") = "Fail"
                ' SuccessCriteriaID repeats Index so the report can join each transaction to
                ' its rows in TableSuccessCriteria, which carry the same Index.
                row("SuccessCriteriaID") = X.Details(i).Index
                ' Alerts is declared as a String column, so the alert count is stored as its
                ' text, for example "2".
                row("Alerts") = X.Details(i).Alerts.Count
                row("AlertsID") = X.Details(i).SuccessCriteria
                row("CategoryIndex") = 0

                TableTransactions.Rows.Add(row)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Scores the run against the AVD's root rule sets. For each rule set it gathers every
    ''' transaction alert whose ID matches one of its groups, tallies severities and weights,
    ''' then writes one CategoryScore row and one GovernanceAlerts row per match. It ends with
    ''' an OverallScore row that averages the scored rule sets. An exception shows a dialog and
    ''' leaves any rows already added.
    ''' </summary>
    Public Sub UpdateGovernanceReports(ByRef X As TestResults, ByRef CurrentAVD As AVD)
        Try
            ' Initialize Severity Alert Images
            Dim reader As BinaryReader = New BinaryReader(Me.GetType().Assembly.GetManifestResourceStream("SOAPSimulatorReporting.Info.bmp"))
            Dim InfoImage As Byte() = reader.ReadBytes(reader.BaseStream.Length)

            Dim reader2 As BinaryReader = New BinaryReader(Me.GetType().Assembly.GetManifestResourceStream("SOAPSimulatorReporting.Low.bmp"))
            Dim LowImage As Byte() = reader2.ReadBytes(reader2.BaseStream.Length)

            Dim reader4 As BinaryReader = New BinaryReader(Me.GetType().Assembly.GetManifestResourceStream("SOAPSimulatorReporting.Medium.bmp"))
            Dim MediumImage As Byte() = reader4.ReadBytes(reader4.BaseStream.Length)

            Dim reader3 As BinaryReader = New BinaryReader(Me.GetType().Assembly.GetManifestResourceStream("SOAPSimulatorReporting.High.bmp"))
            Dim HighImage As Byte() = reader3.ReadBytes(reader3.BaseStream.Length)

            Dim reader1 As BinaryReader = New BinaryReader(Me.GetType().Assembly.GetManifestResourceStream("SOAPSimulatorReporting.Critical.bmp"))
            Dim CriticalImage As Byte() = reader1.ReadBytes(reader1.BaseStream.Length)

            ' A scratch collection reused for each group. It is filled with that group's
            ' matches, copied into RuleSetCriteria, and then cleared.
            Dim CurrentCriteria As AVD.MatchResultCollection = New AVD.MatchResultCollection
            Dim ParseAVD As Boolean = True
            Dim AllRuleSets As New ArrayList
            ' Every Hashtable here is keyed by rule set name. TotalWeight and TotalWeightCount
            ' sum the severity weights and the number of groups defined. TotalWeight2 and
            ' TotalWeightCount2 sum the weights and number of matches actually found.
            ' CritPassWeight and CritPass are derived from these, and the last five count
            ' matches by severity.
            Dim RuleSetCritTotalWeightCount As New Hashtable
            Dim RuleSetCritTotalWeightCount2 As New Hashtable
            Dim RuleSetCritPass As New Hashtable
            Dim RuleSetCritTotalWeight As New Hashtable
            Dim RuleSetCritTotalWeight2 As New Hashtable
            Dim RuleSetCritPassWeight As New Hashtable
            Dim RuleSetScore As New Hashtable
            Dim RuleSetInfo As New Hashtable
            Dim RuleSetLow As New Hashtable
            Dim RuleSetMed As New Hashtable
            Dim RuleSetHigh As New Hashtable
            Dim RuleSetCritical As New Hashtable
            Dim RuleSetCriteria As New Hashtable
            Dim RuleSetIndex As Integer
            Dim CriteriaIndex As Integer
            Dim ScoredRuleSetCount As Integer
            Dim RuleSetPercent As Integer
            Dim TotalPercent As Integer
            Dim TotalCriteriaCount As Integer
            Dim TotalCriteriaPass As Integer
            Dim TotalCriteriaFail As Integer
            Dim TotalWeight As Integer
            ' Each collection returned here is treated as one rule set, identified by its
            ' Name. Two collections with the same Name share all their counters, because
            ' entries are created only when the key is absent.
            Dim RootGroups As ArrayList = CurrentAVD.GetGroupsByRoot()

            For Each CurrentRuleSet As AVD.AVDGroupCollection In RootGroups
                ' Seeds every counter with 0 so the += updates below never meet a missing key.
                If Not RuleSetCritTotalWeight.ContainsKey(CurrentRuleSet.Name) Then RuleSetCritTotalWeight.Add(CurrentRuleSet.Name, 0)
                If Not RuleSetCritPassWeight.ContainsKey(CurrentRuleSet.Name) Then RuleSetCritPassWeight.Add(CurrentRuleSet.Name, 0)
                If Not RuleSetCritTotalWeight2.ContainsKey(CurrentRuleSet.Name) Then RuleSetCritTotalWeight2.Add(CurrentRuleSet.Name, 0)
                If Not RuleSetCritTotalWeightCount.ContainsKey(CurrentRuleSet.Name) Then RuleSetCritTotalWeightCount.Add(CurrentRuleSet.Name, 0)
                If Not RuleSetCritPass.ContainsKey(CurrentRuleSet.Name) Then RuleSetCritPass.Add(CurrentRuleSet.Name, 0)
                If Not RuleSetCritTotalWeightCount2.ContainsKey(CurrentRuleSet.Name) Then RuleSetCritTotalWeightCount2.Add(CurrentRuleSet.Name, 0)
                If Not RuleSetInfo.ContainsKey(CurrentRuleSet.Name) Then RuleSetInfo.Add(CurrentRuleSet.Name, 0)
                If Not RuleSetLow.ContainsKey(CurrentRuleSet.Name) Then RuleSetLow.Add(CurrentRuleSet.Name, 0)
                If Not RuleSetMed.ContainsKey(CurrentRuleSet.Name) Then RuleSetMed.Add(CurrentRuleSet.Name, 0)
                If Not RuleSetHigh.ContainsKey(CurrentRuleSet.Name) Then RuleSetHigh.Add(CurrentRuleSet.Name, 0)
                If Not RuleSetCritical.ContainsKey(CurrentRuleSet.Name) Then RuleSetCritical.Add(CurrentRuleSet.Name, 0)
                If Not RuleSetScore.ContainsKey(CurrentRuleSet.Name) Then RuleSetScore.Add(CurrentRuleSet.Name, 0.0)

                CurrentCriteria.DisplayName = CurrentRuleSet.Name
                For Each CurrentGroup As AVD.AVDGroup In CurrentRuleSet
                    ' Each group adds its normalized severity weight once, whether or not
                    ' anything matched. This static total decides later whether the rule set
                    ' is scored at all.
                    RuleSetCritTotalWeight(CurrentRuleSet.Name) += AVD.AVDGroup.GetSeverityIntegerNormalized(CurrentGroup.Severity)
                    RuleSetCritTotalWeightCount(CurrentRuleSet.Name) += 1

                    ' Evaluate Governance Criteria for each transaction
                    For i As Integer = 0 To X.Details.Count - 1
                        ' Every transaction is scanned, with no LogViewMode filter, so
                        ' governance scores always cover the whole run.
                        If (X.Details(i).Alerts.Count() > 0) Then
                            For Each Alert As AVD.MatchResult In X.Details(i).Alerts
                                ' An alert belongs to this group when its ID equals the
                                ' group's ID. It is cloned so that rewriting Context, Match
                                ' and Expression below does not change the alert stored in the
                                ' results.
                                If Alert.ID = CurrentGroup.ID Then
                                    Dim NewAlert As New AVD.MatchResult
                                    Alert.Clone(NewAlert)
                                    ' Context becomes the 1-based transaction position (the
                                    ' third detail gives 3), Match becomes the source IP, and
                                    ' Expression becomes the test case name. These reused
                                    ' fields feed the alert rows written later.
                                    NewAlert.Context = (i + 1)
                                    NewAlert.Match = X.Details(i).SourceIP
                                    NewAlert.Expression = X.TC(X.Details(i).TCIndex).TestCase
                                    CurrentCriteria.Add(NewAlert)
                                End If
                            Next
                        End If
                    Next

                    ' CurrentCriteria is cleared at the end of each group, so this tally adds
                    ' only the current group's matches to the rule set's totals.
                    For i As Integer = 0 To CurrentCriteria.Count - 1
                        Select Case (CurrentCriteria(i).Severity)
                            Case AVD.AVDGroup.AVDSeverity.Critical
                                RuleSetCritical(CurrentRuleSet.Name) += 1
                            Case AVD.AVDGroup.AVDSeverity.High
                                RuleSetHigh(CurrentRuleSet.Name) += 1
                            Case AVD.AVDGroup.AVDSeverity.Medium
                                RuleSetMed(CurrentRuleSet.Name) += 1
                            Case AVD.AVDGroup.AVDSeverity.Low
                                RuleSetLow(CurrentRuleSet.Name) += 1
                            Case AVD.AVDGroup.AVDSeverity.Info
                                RuleSetInfo(CurrentRuleSet.Name) += 1
                        End Select
                        ' Adds each match's normalized severity weight and counts the match.
                        ' TotalWeightCount2 therefore ends up as the rule set's number of
                        ' failures.
                        RuleSetCritTotalWeight2(CurrentRuleSet.Name) += AVD.AVDGroup.GetSeverityIntegerNormalized(CurrentCriteria(i).Severity)
                        RuleSetCritTotalWeightCount2(CurrentRuleSet.Name) += 1
                    Next

                    ' Creates the rule set's match collection on its first group only. Later
                    ' groups of the same rule set append to it.
                    If Not RuleSetCriteria.Contains(CurrentRuleSet.Name) Then
                        Dim CriteriaCol As New AVD.MatchResultCollection
                        RuleSetCriteria.Add(CurrentRuleSet.Name, CriteriaCol)
                    End If

                    ' The matches are copied out of a clone before the scratch collection is
                    ' cleared for the next group.
                    Dim CriteriaClone As AVD.MatchResultCollection = CurrentCriteria.Clone
                    For Each Criteria As AVD.MatchResult In CriteriaClone
                        CType(RuleSetCriteria(CurrentRuleSet.Name), AVD.MatchResultCollection).Add(Criteria)
                    Next
                    CurrentCriteria.Clear()
                Next

                ' The pass figures are set only when transactions outnumber the match weight.
                ' For example, 10 details and 2 matches weighing 3 give CritPassWeight 7 and
                ' CritPass 8. If the weight is 10 or more, both stay 0.
                If ((X.Details.Count - RuleSetCritTotalWeight2(CurrentRuleSet.Name)) > 0) Then
                    ' Adjust PASS matching scores
                    RuleSetCritPassWeight(CurrentRuleSet.Name) = X.Details.Count - RuleSetCritTotalWeight2(CurrentRuleSet.Name)
                    RuleSetCritPass(CurrentRuleSet.Name) = X.Details.Count - RuleSetCritTotalWeightCount2(CurrentRuleSet.Name)
                End If

                ' Calculate score percentages
                Dim Count As Integer = CInt(RuleSetCritTotalWeightCount2(CurrentRuleSet.Name))
                ' The "/" operator divides as floating point, and storing the result in an
                ' Integer rounds half to even. For example, Num 7 and Count 2 give 3.5, which
                ' becomes 4. A Count of 0 is guarded and gives 0.
                Dim Num As Integer = CInt(RuleSetCritTotalWeight2(CurrentRuleSet.Name))
                Dim Percent As Integer
                If Count > 0 Then
                    Percent = Num / Count
                Else
                    Percent = 0
                End If
                Dim Count2 As Integer = CInt(RuleSetCritPass(CurrentRuleSet.Name))
                Dim Num2 As Integer = CInt(RuleSetCritPassWeight(CurrentRuleSet.Name))
                Dim Percent2 As Integer
                If Count2 > 0 Then
                    Percent2 = Num2 / Count2
                Else
                    Percent2 = 0
                End If
                RuleSetScore(CurrentRuleSet.Name) = Percent2 + Percent
            Next

            ' Generate score data for reporting
            RuleSetIndex = 0
            TotalPercent = 0
            TotalCriteriaCount = 0
            TotalWeight = 0
            TotalCriteriaPass = 0
            TotalCriteriaFail = 0
            ScoredRuleSetCount = 0
            CriteriaIndex = 0

            For Each RuleSet As AVD.AVDGroupCollection In RootGroups
                ' A rule set whose groups weigh nothing in total is unscored. It gets 0
                ' percent and the letter "I", and it is left out of ScoredRuleSetCount.
                If RuleSetCritTotalWeight(RuleSet.Name) = 0 Then
                    RuleSetPercent = 0
                Else
                    ' The score is the pass share of pass weight plus match weight. For
                    ' example, pass weight 7 and match weight 3 give 7 / 10 * 100 = 70. When
                    ' the pass adjustment above was skipped, the pass weight is 0 and the
                    ' score is 0.
                    RuleSetPercent = CInt((RuleSetCritPassWeight(RuleSet.Name) / (RuleSetCritPassWeight(RuleSet.Name) + RuleSetCritTotalWeight2(RuleSet.Name))) * 100)
                    ScoredRuleSetCount = ScoredRuleSetCount + 1
                End If
                ' Unscored rule sets add 0 here, so only scored rule sets affect the average
                ' computed after the loop.
                TotalPercent += RuleSetPercent
                TotalCriteriaCount += RuleSetCritTotalWeightCount(RuleSet.Name)
                TotalCriteriaPass += RuleSetCritPass(RuleSet.Name)
                ' CriteriaFail totals the number of matches found, while CriteriaPass totals
                ' the derived pass counts.
                TotalCriteriaFail += RuleSetCritTotalWeightCount2(RuleSet.Name)
                TotalWeight += RuleSetCritTotalWeight(RuleSet.Name)

                Dim NewRow As DataRow
                NewRow = TableCategoryScore.NewRow
                NewRow("Index") = 0
                NewRow("CriteriaIndex") = CriteriaIndex
                If RuleSetCritTotalWeight(RuleSet.Name) > 0 Then
                    ' GetScore turns the percentage into the letter shown on the report.
                    ' Unscored rule sets take "I" instead.
                    NewRow("LetterScore") = GetScore(RuleSetPercent)
                Else
                    NewRow("LetterScore") = "I"
                End If

                NewRow("NumberScore") = RuleSetPercent
                NewRow("CriteriaCount") = RuleSetCritTotalWeightCount(RuleSet.Name)
                NewRow("TotalWeight") = RuleSetCritTotalWeight(RuleSet.Name)
                NewRow("CriteriaPass") = RuleSetCritPass(RuleSet.Name)
                NewRow("CriteriaFail") = RuleSetCritTotalWeightCount2(RuleSet.Name)
                NewRow("Category") = RuleSet.Name

                TableCategoryScore.Rows.Add(NewRow)

                ' Generate alerts
                For Each CurrentAlert As AVD.MatchResult In CType(RuleSetCriteria(RuleSet.Name), AVD.MatchResultCollection)
                    ' One row is written for each match gathered for this rule set, across all
                    ' of its groups.
                    NewRow = TableGovernanceAlerts.NewRow

                    NewRow("Index") = 0
                    NewRow("CriteriaIndex") = CriteriaIndex
                    NewRow("ID") = CurrentAlert.ID
                    ' Context holds the 1-based transaction number, Match the source IP and
                    ' Expression the test case name, as rewritten when the match was
                    ' collected.
                    NewRow("Context") = CurrentAlert.Context
                    NewRow("Criteria") = CurrentAlert.Criteria
                    NewRow("Summary") = CurrentAlert.Summary
                    NewRow("Description") = CurrentAlert.Description
                    NewRow("Expression") = CurrentAlert.Expression
                    NewRow("Match") = CurrentAlert.Match
                    NewRow("Context") = CurrentAlert.Context
                    NewRow("Expression") = CurrentAlert.Expression
                    ' Severity stores the numeric form of the match's severity, and the icon
                    ' bytes are set further down.
                    NewRow("Severity") = CurrentAlert.GetSeverityInteger(CurrentAlert.Severity)
                    NewRow("Remediation") = CurrentAlert.Remediation
                    ' The Group column receives the match's Description.
                    NewRow("Group") = CurrentAlert.Description
                    ' Every row is marked Fail, because only alerts that matched a group were
                    ' collected.
                    NewRow("Success") = "Fail"
                    NewRow("Root") = RuleSet.Name

                    ' The icon is chosen by severity. A severity outside these five leaves
                    ' SeverityImage as DBNull.
                    If CurrentAlert.Severity = AVD.AVDGroup.AVDSeverity.Critical Then
                        NewRow("SeverityImage") = CriticalImage
                    ElseIf CurrentAlert.Severity = AVD.AVDGroup.AVDSeverity.High Then
                        NewRow("SeverityImage") = HighImage
                    ElseIf CurrentAlert.Severity = AVD.AVDGroup.AVDSeverity.Medium Then
                        NewRow("SeverityImage") = MediumImage
                    ElseIf CurrentAlert.Severity = AVD.AVDGroup.AVDSeverity.Low Then
                        NewRow("SeverityImage") = LowImage
                    ElseIf CurrentAlert.Severity = AVD.AVDGroup.AVDSeverity.Info Then
                        NewRow("SeverityImage") = InfoImage
                    End If

                    TableGovernanceAlerts.Rows.Add(NewRow)
                Next
                RuleSetIndex = RuleSetIndex + 1
            Next

            ' The average is taken over scored rule sets only. For example, 80 and 60 with one
            ' unscored set give 140 / 2 = 70. With none scored the total is set to 0, so there
            ' is no division by zero.
            If ScoredRuleSetCount <= 0 Then
                TotalPercent = 0
            Else
                TotalPercent = CInt(TotalPercent / ScoredRuleSetCount)
            End If

            ' A single overall row sums the per-rule-set counts and weights gathered in the
            ' loop.
            Dim NewOverallScoreRow As DataRow = TableOverallScore.NewRow

            NewOverallScoreRow("Index") = 0
            NewOverallScoreRow("LetterScore") = GetScore(TotalPercent)
            NewOverallScoreRow("NumberScore") = TotalPercent
            NewOverallScoreRow("CriteriaCount") = TotalCriteriaCount
            NewOverallScoreRow("TotalWeight") = TotalWeight
            NewOverallScoreRow("CriteriaPass") = TotalCriteriaPass
            NewOverallScoreRow("CriteriaFail") = TotalCriteriaFail
            ' The rule set name comes from the AVD's root groups, and WSDL and Description are
            ' left blank.
            NewOverallScoreRow("RuleSetName") = CurrentAVD.Groups.Name
            NewOverallScoreRow("WSDL") = ""
            NewOverallScoreRow("Description") = ""

            TableOverallScore.Rows.Add(NewOverallScoreRow)
        Catch ex As Exception
            ' The dialog reports the failure. Tables keep any rows added before it, so a
            ' report shown afterwards may be partial.
            ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties every table, including the two score tables. Errors are ignored, such as when
    ''' the tables were never created.
    ''' </summary>
    Private Sub ClearReportData()
        Try
            DataSetSimulationResults.Clear()
            TableTransactions.Clear()
            TableOverallTransactions.Clear()
            TableSuccessCriteria.Clear()
            TableGovernanceAlerts.Clear()
            TableOverallScore.Clear()
            TableCategoryScore.Clear()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' DataSet.AcceptChanges already covers every table in the set, including
    ''' TableOverallTransactions, which is not listed. There is no Try here, so calling this
    ''' before InitializeDataSets throws.
    ''' </summary>
    Public Sub AcceptReportDataChanges()
        DataSetSimulationResults.AcceptChanges()
        TableTransactions.AcceptChanges()
        TableSuccessCriteria.AcceptChanges()
        TableGovernanceAlerts.AcceptChanges()
        TableOverallScore.AcceptChanges()
        TableCategoryScore.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Chooses which transactions the functional and HTML reports include, based on each
    ''' detail's Enabled flag.
    ''' </summary>
    Public Enum LogViewSettings
        All
        Matching
        NonMatching
    End Enum


    ''' <summary>
    ''' Maps the filter labels to a mode, with two labels for each filtered mode. Any other
    ''' text, including Nothing, gives All, and the comparison is exact.
    ''' </summary>
    Public Shared Function GetLogViewSettings(ByVal FilterSelection As String) As LogViewSettings
        If FilterSelection = "Show Non-Matching" Or FilterSelection = "Show Fail" Then
            Return LogViewSettings.NonMatching
        ElseIf FilterSelection = "Show Matching" Or FilterSelection = "Show Pass" Then
            Return LogViewSettings.Matching
        End If
        Return LogViewSettings.All
    End Function

    ''' Exports the Report document
    ''' report document to export
    ''' name of the file to export the report to
    ''' first page to print, if PageRange is set to Page Range
    ''' last page to print, if PageRange is set to Page Range
    ''' specifies whether to print entire report or just a
    '''page range
    Public Sub ExportWithFormatOptions(ByRef Report As CrystalDecisions.CrystalReports.Engine.ReportDocument, _
                                        ByVal fileName As String, ByVal firstPage As Integer, _
                                            ByVal lastPage As Integer, ByVal useRange As Boolean)
        ' Create new ExportOptions object and set current values to it

        Dim ExportOpts As New CrystalDecisions.Shared.ExportOptions


        ' Create new object defining the desired export format and set 
        ' current values to it
        Dim RTFFormatOpts As PdfRtfWordFormatOptions = ExportOptions.CreatePdfRtfWordFormatOptions()

        ' Create a new object defining where to export the file to
        ' and set current values on it.
        Dim DiskOpts As DiskFileDestinationOptions = ExportOptions.CreateDiskFileDestinationOptions

        ' These page numbers take effect only when useRange is True. GenerateReport passes 0,
        ' 0 and False, so the whole report is exported.
        RTFFormatOpts.FirstPageNumber = firstPage
        RTFFormatOpts.LastPageNumber = lastPage
        RTFFormatOpts.UsePageRange = useRange

        ' Set the export format options of the ExportOptions object
        ' to the object defining the desired export format options.
        ExportOpts.ExportFormatOptions = RTFFormatOpts

        ' Set the ExportFormatType
        ExportOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat

        ' set the DiskFileName property to the given fileName
        DiskOpts.DiskFileName = fileName

        ' Set the ExportDestinationOptions of the ExportOptions object
        ' to the object defining where to export the file to.
        ExportOpts.ExportDestinationOptions = DiskOpts

        ' Set the ExportDestinationType
        ExportOpts.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile

        ' Export the document.
        Report.Export(ExportOpts)
    End Sub


    ''' <summary>
    ''' Rebuilds every report table from Results on each call, then selects the layout whose
    ''' display name equals ReportType. It either exports a PDF or shows the viewer. Initialize
    ''' must have run first. Any exception is reported through the exception dialog.
    ''' </summary>
    Public Sub GenerateReport(ByRef CurrentAVD As AVD, ByVal ReportType As String, ByRef Results As TestResults, ByVal LogFilePath As String, ByRef LogViewMode As LogViewSettings, ByVal IsTrial As Boolean, ByVal ExportFilename As String)
        Dim Report As ReportDocument = Nothing
        Try
            ' An empty result set only shows a message and returns before any viewer is
            ' created.
            If Results.Count = 0 Then
                MsgBox("No data found", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' Initialize report viewer
            Dim ReportForm As New SOAPSonarReportViewer
            ' The viewer's export and print buttons are hidden for a trial licence.
            ReportForm.StatReportViewer.ShowExportButton = Not IsTrial

            ReportForm.StatReportViewer.ShowPrintButton = Not IsTrial
            ' If trial, show disabled alert.
            If IsTrial Then
                MsgBox("Print and Report Export buttons are disabled with the trial license.  These options are available with a purchased product license.", MsgBoxStyle.Information)
            End If

            ' Tables are emptied first so rows from an earlier call do not add up. Both update
            ' methods run whatever the report type, because all three layouts read the same
            ' DataSet.
            ResetStats()

            UpdateFunctionalReports(Results, LogViewMode, LogFilePath)

            UpdateGovernanceReports(Results, CurrentAVD)

            ' Initializes Report Viewer and show
            If Not DataSetSimulationResults Is Null Then
                Select Case ReportType
                    Case SIMULATION_FUNCTIONAL_SUMMARY
                        Report = FunctionalSummaryReport
                        ReportForm.StatReportViewer.ReportSource = FunctionalSummaryReport

                    Case SIMULATION_FUNCTIONAL_DETAIL
                        Report = FunctionalDetailsReport
                        ReportForm.StatReportViewer.ReportSource = FunctionalDetailsReport

                    Case SIMULATION_GOVERNANCE
                        Report = GovernanceScoreReport
                        ReportForm.StatReportViewer.ReportSource = GovernanceScoreReport

                End Select
            End If

            ' Refreshing makes the viewer read the tables just filled rather than any earlier
            ' contents.
            ReportForm.StatReportViewer.Refresh()
            ReportForm.StatReportViewer.RefreshReport()

            ' If export file specified, export report
            If ExportFilename IsNot Nothing Then
                ' A non-empty filename means a PDF export only, and the viewer is never shown.
                ' Nothing or an empty string shows the viewer instead.
                If ExportFilename.Length > 0 Then
                    Dim objStatusPanel As StatusPanelSuccessCharts = New StatusPanelSuccessCharts()
                    Dim SuccessChart As Bitmap = objStatusPanel.GetSuccessChartBitmap()
                    Dim GovernanceChart As Bitmap = objStatusPanel.GetGovernamceBreakdownBitmap()
                    ' Exports the whole selected report to the given file as PDF.
                    ExportWithFormatOptions(Report, ExportFilename, 0, 0, False)
                Else
                    ReportForm.Show()
                End If
            Else
                ReportForm.Show()
            End If
        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes an HTML page listing each transaction, with baseline-versus-actual XML diff pages
    ''' and the raw XML files beside it. It returns Nothing when there are no details, an empty
    ''' string on completion or abort, and the exception message on failure.
    ''' </summary>
    Public Function GenerateBaselineDiffReport(ByRef Results As TestResults, ByVal ReportDirectory As String, ByVal ReportFilename As String, ByVal LogViewMode As LogViewSettings) As String
        Dim AbortDataGeneration As Boolean
        Try
            ' This exit happens before the function result is assigned, so the caller gets
            ' Nothing rather than an empty string.
            If Results.Details.Count() = 0 Then Exit Function
            ' The maximum is the detail count, and ProgressUpdate later reports the 0-based
            ' index of each detail.
            RaiseEvent ProgressMax(Results.Details.Count())
            GenerateBaselineDiffReport = ""

            Dim Diff As New XDiffTool
            ' Any extension is forced to .htm and any folder part is dropped. For example,
            ' "run1.xml" becomes "run1.htm".
            ReportFilename = System.IO.Path.GetFileNameWithoutExtension(ReportFilename) & ".htm"

            ' Create Report Directory and set paths
            Dim FilesDir As String = ReportDirectory
            ' The resulting layout is ReportDirectory\run1.htm for the page,
            ' ReportDirectory\run1 for the diff pages and assets, and ReportDirectory\run1\XML
            ' for the raw files. IncludeDir is just "run1", so links from the page resolve
            ' relative to its own folder.
            Dim ProjectDir As String = (FilesDir & "\" & System.IO.Path.GetFileNameWithoutExtension(ReportFilename))
            Dim ProjectXMLDir As String = ProjectDir & "\XML"
            Dim IncludeDir As String = System.IO.Path.GetFileNameWithoutExtension(ReportFilename)
            Dim ReportPath As String = FilesDir & "\" & ReportFilename

            CreateDirectory(ProjectDir)
            CreateDirectory(ProjectXMLDir)

            ' Load report templates
            Dim ReportTemplate As String = GetFileContents(Application.StartupPath & "\html\qareport.tpl")
            Dim QATestResultTemplate As String = GetFileContents(Application.StartupPath & "\html\qatestresult.tpl")
            Dim QAResultDetailsTemplate As String = GetFileContents(Application.StartupPath & "\html\qaresultdetails.tpl")
            Dim EvalCriteriaTemplate As String = GetFileContents(Application.StartupPath & "\html\evalcriteria.tpl")
            Dim ViewXMLTemplate As String = GetFileContents(Application.StartupPath & "\html\viewxml.tpl")

            ' Header placeholders are filled once for the whole report.
            ReportTemplate = ReportTemplate.Replace("$TESTSUITE$", Results.SuiteName)
            ReportTemplate = ReportTemplate.Replace("$DATE$", Now.ToShortDateString)
            ReportTemplate = ReportTemplate.Replace("$TIME$", Now.ToShortTimeString)

            Dim sbDetailsTemplate As New Text.StringBuilder
            Dim RequestBaseline As String = ""
            Dim ResponseBaseline As String = ""
            Dim RequestCurrent As String = ""
            Dim ResponseCurrent As String = ""
            AbortDataGeneration = False

            For i As Long = 0 To Results.Details.Count - 1
                ' The handler may set the abort flag. DoEvents lets the UI process a cancel
                ' click before the check. An aborted run leaves the XML and diff files already
                ' written but no main page.
                RaiseEvent ProgressUpdate(i, AbortDataGeneration)
                System.Windows.Forms.Application.DoEvents()

                If AbortDataGeneration Then
                    RaiseEvent ProgressAborted()
                    Exit Function
                End If
                ' Fresh copies are taken for each transaction because Replace consumes
                ' placeholders. Reusing one string would leave later transactions with the
                ' first one's values.
                Dim TestResultTemplate As String = QATestResultTemplate
                Dim ResultDetailsTemplate As String = QAResultDetailsTemplate
                Dim EvalCriteriaTMP As String = EvalCriteriaTemplate
                Dim RptViewXML As String = ViewXMLTemplate

                ' File names carry the test case name and the 1-based position. For test case
                ' "Login" as the third detail, this gives "Login.BaselineRequest.3.xml" and
                ' "diffrequest.3.htm", so repeated test cases never overwrite each other.
                Dim BaselineRequestFile As String = Results.TC(Results.Details(i).TCIndex).TestCase & ".BaselineRequest." & (i + 1) & ".xml"
                Dim BaselineResponseFile As String = Results.TC(Results.Details(i).TCIndex).TestCase & ".BaselineResponse." & (i + 1) & ".xml"
                Dim CurrRequestFile As String = Results.TC(Results.Details(i).TCIndex).TestCase & ".Request." & (i + 1) & ".xml"
                Dim CurrentResponseFile As String = Results.TC(Results.Details(i).TCIndex).TestCase & ".Response." & (i + 1) & ".xml"
                Dim RequestDiffFile As String = "diffrequest." & (i + 1) & ".htm"
                Dim ResponseDiffFile As String = "diffresponse." & (i + 1) & ".htm"

                ' Details rejected by the filter produce no HTML and no files, but they still
                ' advance the progress count.
                If LogViewMode = LogViewSettings.All Or (LogViewMode = LogViewSettings.Matching And (Results.Details(i).Enabled)) Or _
                            (LogViewMode = LogViewSettings.NonMatching And (Not Results.Details(i).Enabled)) Then
                    TestResultTemplate = TestResultTemplate.Replace("$REQUESTDIFF$", RequestDiffFile)
                    TestResultTemplate = TestResultTemplate.Replace("$RESPONSEDIFF$", ResponseDiffFile)
                    TestResultTemplate = TestResultTemplate.Replace("$TESTINDEX$", Results.Details(i).Index)
                    TestResultTemplate = TestResultTemplate.Replace("$TESTCASE$", Results.TC(Results.Details(i).TCIndex).TestCase)
                    TestResultTemplate = TestResultTemplate.Replace("$RESPONSETIME$", Results.Details(i).RequestTime)
                    TestResultTemplate = TestResultTemplate.Replace("$REQUESTBYTES$", Results.Details(i).RequestSize)
                    TestResultTemplate = TestResultTemplate.Replace("$RESPONSEBYTES$", Results.Details(i).ResponseSize)
                    TestResultTemplate = TestResultTemplate.Replace("$HTTPCODE$", Results.Details(i).ResponseCode)
                    ' Icon paths are relative to IncludeDir, so they depend on the assets
                    ' copied into ProjectDir at the end.
                    TestResultTemplate = TestResultTemplate.Replace("$RESPONSEDIFFICON$", "<img border=""0"" src=""" & IncludeDir & "/response.gif"" title=""View Baseline vs. Response Diff""/>")
                    TestResultTemplate = TestResultTemplate.Replace("$REQUESTDIFFICON$", "<img border=""0"" src=""" & IncludeDir & "/request.gif"" title=""View Baseline vs. Request Diff""/>")
                    ' A failed transaction shows "Fail" in red, and a passed one gets an empty
                    ' style.
                    If Results.Details(i).SuccessCriteria Then
                        TestResultTemplate = TestResultTemplate.Replace("$TESTRESULT$", "Pass")
                        TestResultTemplate = TestResultTemplate.Replace("$TESTRESULTSTYLE$", "")
                    Else
                        TestResultTemplate = TestResultTemplate.Replace("$TESTRESULT$", "Fail")
                        TestResultTemplate = TestResultTemplate.Replace("$TESTRESULTSTYLE$", "style=""color:red""")
                    End If

                    ResultDetailsTemplate = ResultDetailsTemplate.Replace("$URI$", Results.TC(Results.Details(i).TCIndex).RequestURL)
                    If Results.Details(i).Alerts.Count > 0 Then
                        ResultDetailsTemplate = ResultDetailsTemplate.Replace("$EVALRULES$", Results.Details(i).Alerts(0).Summary)
                        ' Only the first alert's Summary fills $EVALRULES$. The count is the
                        ' number of alerts plus one, or 1 when there are none.
                        ResultDetailsTemplate = ResultDetailsTemplate.Replace("$CRITERIACOUNT$", (Results.Details(i).Alerts.Count + 1))
                    Else
                        ResultDetailsTemplate = ResultDetailsTemplate.Replace("$EVALRULES$", "")
                        ResultDetailsTemplate = ResultDetailsTemplate.Replace("$CRITERIACOUNT$", 1)
                    End If

                    Dim sbEvalDetailsTemplate As New Text.StringBuilder
                    Dim ctr As Integer = 0
                    ' The exclusion list is rebuilt for each transaction but grows across its
                    ' alerts. An exclusion alert therefore affects the script diffs of alerts
                    ' after it, and of itself, but not those before it.
                    Dim ExcludeList As New ArrayList
                    Dim DiffReportFilename As String, BaselineFilename As String, CurrentFilename As String
                    For Each objAVDMatch As AVD.MatchResult In Results.Details(i).Alerts
                        ctr += 1
                        ' Names for each alert add a 1-based alert counter. For example, the
                        ' second alert of the third detail writes "Login.Response-SC-2.3.xml"
                        ' and "diff.3.sc-2.htm".
                        CurrentFilename = Results.TC(Results.Details(i).TCIndex).TestCase & ".Response-SC-" & ctr & "." & (i + 1) & ".xml"
                        BaselineFilename = Results.TC(Results.Details(i).TCIndex).TestCase & ".Baseline-SC-" & ctr & "." & (i + 1) & ".xml"
                        DiffReportFilename = "diff." & (i + 1) & ".sc-" & ctr & ".htm"
                        ' The prefix test is case-sensitive, so the expression must begin
                        ' exactly with this text to be excluded.
                        If objAVDMatch.Expression.StartsWith("Exclude from XDiff comparison") Then
                            ExcludeList.Add(objAVDMatch.Context)
                        End If
                        ' The criteria block is restarted from the template for each alert.
                        EvalCriteriaTMP = EvalCriteriaTemplate
                        EvalCriteriaTMP = EvalCriteriaTMP.Replace("$DATA$", objAVDMatch.Context)
                        EvalCriteriaTMP = EvalCriteriaTMP.Replace("$FUNCTION$", objAVDMatch.Expression & " (" & objAVDMatch.Criteria & ")")
                        EvalCriteriaTMP = EvalCriteriaTMP.Replace("$RESULT$", objAVDMatch.Success & ".  " & objAVDMatch.Match)
                        ' The first alert consumes the $CRITERIAVIEW$ placeholder, so the view
                        ' reads "Diff" once any alert is processed. The replace with "" in the
                        ' Else branch then finds nothing to change.
                        ResultDetailsTemplate = ResultDetailsTemplate.Replace("$CRITERIAVIEW$", "Diff")
                        ' A diff page is written only for script items with a non-empty
                        ' baseline fragment. AndAlso stops before Length is read on a Nothing
                        ' fragment. Other alerts get an empty icon and tooltip.
                        If objAVDMatch.TaskType = AVD.AVDItem.ItemType.ScriptItem AndAlso objAVDMatch.BaselineFragment IsNot Nothing AndAlso objAVDMatch.BaselineFragment.Length > 0 Then
                            EvalCriteriaTMP = EvalCriteriaTMP.Replace("$VIEWTOOLTIP$", "View XML Diff")
                            EvalCriteriaTMP = EvalCriteriaTMP.Replace("$VIEWICON$", "<a href=""" & IncludeDir & "/" & DiffReportFilename & """ target=""new""><img border=""0"" src=""" & IncludeDir & "/diff_partial.gif"" title=""View XML Diff""/>")
                            ' Both fragments are written to the XML folder and compared,
                            ' skipping the contexts collected so far in the exclusion list.
                            WriteXMLToFile(objAVDMatch.BaselineFragment, ProjectXMLDir & "\" & BaselineFilename)
                            WriteXMLToFile(objAVDMatch.CurrentFragment, ProjectXMLDir & "\" & CurrentFilename)
                            Diff.Compare("XMLDiff Report - Baseline vs Actual Response XPath Criteria Evaluation", ProjectXMLDir & "\" & BaselineFilename, ProjectXMLDir & "\" & CurrentFilename, ProjectDir & "\" & DiffReportFilename, ExcludeList)
                        Else
                            ResultDetailsTemplate = ResultDetailsTemplate.Replace("$CRITERIAVIEW$", "")
                            EvalCriteriaTMP = EvalCriteriaTMP.Replace("$VIEWTOOLTIP$", "")
                            EvalCriteriaTMP = EvalCriteriaTMP.Replace("$VIEWICON$", "")
                        End If
                        ' Each alert's block is added in order to this transaction's criteria
                        ' section.
                        sbEvalDetailsTemplate.Append(EvalCriteriaTMP & vbNewLine)
                    Next

                    ResultDetailsTemplate = ResultDetailsTemplate.Replace("$EVALCRITERIA$", sbEvalDetailsTemplate.ToString)
                    ResultDetailsTemplate = ResultDetailsTemplate.Replace("$TESTINDEX$", Results.Details(i).Index)
                    ResultDetailsTemplate = ResultDetailsTemplate.Replace("$TESTCASE$", Results.TC(Results.Details(i).TCIndex).TestCase)
                    ' The details section is inserted before $INCLUDEDIR$ is replaced, so
                    ' include-folder placeholders inside the details get resolved too.
                    TestResultTemplate = TestResultTemplate.Replace("$QARESULTDETAILS$", ResultDetailsTemplate)
                    TestResultTemplate = TestResultTemplate.Replace("$INCLUDEDIR$", IncludeDir)
                    sbDetailsTemplate.Append(TestResultTemplate & vbNewLine)

                    ' Cache baseline content.
                    If Not Results.Details(i).BaselineCriteria Is Nothing AndAlso Not Results.Details(i).BaselineCriteria.BaselineResponse Is Nothing Then
                        RequestBaseline = Results.Details(i).BaselineCriteria.BaselineRequest
                        ResponseBaseline = Results.Details(i).BaselineCriteria.BaselineResponse
                    Else
                        RequestBaseline = ""
                        ResponseBaseline = ""
                    End If

                    ' The actual request and response are fetched from the results' hash store
                    ' by the detail's stored hashes.
                    RequestCurrent = Results.GetDataFromHash(Results.Details(i).RequestHash)
                    ResponseCurrent = Results.GetDataFromHash(Results.Details(i).ResponseHash)

                    RptViewXML = RptViewXML.Replace("$TESTINDEX$", Results.Details(i).Index)
                    RptViewXML = RptViewXML.Replace("$TESTCASE$", Results.TC(Results.Details(i).TCIndex).TestCase)
                    ' An empty actual response links to nodata.htm instead of the XML file,
                    ' though the empty file is still written below.
                    If ResponseCurrent.Length = 0 Then
                        RptViewXML = RptViewXML.Replace("$CURRENTRESPONSEFILE$", "nodata.htm")
                    Else
                        RptViewXML = RptViewXML.Replace("$CURRENTRESPONSEFILE$", CurrentResponseFile)
                    End If

                    RptViewXML = RptViewXML.Replace("$CURRENTREQUESTFILE$", CurrRequestFile)

                    ' Write files
                    FileDelete(ProjectXMLDir & "\" & CurrRequestFile)
                    FileDelete(ProjectXMLDir & "\" & CurrentResponseFile)
                    FileDelete(ProjectXMLDir & "\" & BaselineRequestFile)
                    FileDelete(ProjectXMLDir & "\" & BaselineResponseFile)
                    WriteXMLToFile(RequestBaseline, ProjectXMLDir & "\" & BaselineRequestFile)
                    WriteXMLToFile(ResponseBaseline, ProjectXMLDir & "\" & BaselineResponseFile)
                    WriteXMLToFile(RequestCurrent, ProjectXMLDir & "\" & CurrRequestFile)
                    WriteXMLToFile(ResponseCurrent, ProjectXMLDir & "\" & CurrentResponseFile)

                    ' Generate Baseline vs Actual Request/Response Diff reports
                    Diff.Compare("XMLDiff Report - Baseline Request vs Actual Request", ProjectXMLDir & "\" & BaselineRequestFile, ProjectXMLDir & "\" & CurrRequestFile, ProjectDir & "\" & RequestDiffFile, Nothing)
                    Diff.Compare("XMLDiff Report - Baseline Response vs Actual Response", ProjectXMLDir & "\" & BaselineResponseFile, ProjectXMLDir & "\" & CurrentResponseFile, ProjectDir & "\" & ResponseDiffFile, Nothing)

                End If
            Next

            ' Resolve results details
            ReportTemplate = ReportTemplate.Replace("$QATESTRESULT$", sbDetailsTemplate.ToString)
            ReportTemplate = ReportTemplate.Replace("$INCLUDEDIR$", System.IO.Path.GetFileNameWithoutExtension(ReportFilename))

            SaveTextToFile(ReportTemplate, ReportPath, "")
            ' Static files from the application's html\xml folder are copied into ProjectDir
            ' so the page's relative icon and asset links resolve.
            CopyDirectory(Application.StartupPath & "/html/xml", ProjectDir)
            RaiseEvent ProgressComplete()
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Reads a serialized TestResults log and writes one bracketed record per transaction, in
    ''' the plain-text format for the test-management tool. It always returns Nothing. Errors
    ''' reach the console, and a missing log file does nothing.
    ''' </summary>
    Public Function GenerateHPQualityCenterReport(ByVal LogFilePath As String, ByVal ReportFilename As String) As String
        ' Import TestResult object
        If FileExists(LogFilePath) Then

            ' Opening with FileShare.None fails if another process has the file open. This
            ' line is outside the Try, so that exception goes to the caller.
            Dim StreamIn As Object = New System.IO.FileStream(LogFilePath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)

            ' Null is Nothing, so this clears the previous results whenever there are any.
            If Not (m_LoadTestResults Is Null) Then m_LoadTestResults.Clear()
            Try
                ' Replaces the shared results with the whole deserialized log. A malformed
                ' file throws into the outer Catch before the report file is created.
                m_LoadTestResults = m_ResultSerializer.Deserialize(StreamIn)

                Dim objReport As StreamWriter
                Dim i As Long
                Dim x As Integer
                Dim TestResult As String

                Dim TestGroupName As String, UniqueTests As New Hashtable, TestSteps As String, DisplayMessage As String
                Dim TestSuiteName As String
                TestSuiteName = ""
                TestGroupName = ""
                TestSteps = ""
                TestResult = ""
                DisplayMessage = ""

                ' Retrieve test suite name
                TestSuiteName = m_LoadTestResults.SuiteName

                ' Save test suite ID values in hash table 
                For x = 0 To m_LoadTestResults.TC.Count - 1
                    ' Maps each test case position to its name, for building the step names
                    ' below.
                    UniqueTests.Add(x, m_LoadTestResults.TC(x).TestCase)
                Next

                ' Create report file
                FileDelete(ReportFilename)
                objReport = File.CreateText(ReportFilename)

                For i = 0 To m_LoadTestResults.Details.Count - 1
                    Try
                        ' Retrieve test group name from group index
                        If m_LoadTestResults.TestGroups.Count > 0 Then
                            ' Searches for the group whose position equals the detail's
                            ' GroupIndex. If none matches, TestGroupName keeps the previous
                            ' detail's value, or "" for the first detail.
                            For x = 0 To m_LoadTestResults.TestGroups.Count - 1
                                If x = m_LoadTestResults.Details(i).GroupIndex Then
                                    TestGroupName = m_LoadTestResults.TestGroups(x).Name
                                End If
                            Next
                        Else
                            ' Logs without test groups use "DefaultGroup" for every step.
                            TestGroupName = "DefaultGroup"
                        End If

                        ' Build test step name
                        If m_LoadTestResults.Details(i).DependentTestInfo.Length = 0 Then
                            ' Builds the step name. For example, suite "S", group "G", test
                            ' "Login" and detail 3 give "S_G_Login (3)". A non-empty
                            ' DependentTestInfo is appended after "->".
                            TestSteps = TestSuiteName & "_" & TestGroupName & "_" & UniqueTests.Item(m_LoadTestResults.Details(i).TCIndex) & " (" & i & ")"
                        Else
                            TestSteps = TestSuiteName & "_" & TestGroupName & "_" & UniqueTests.Item(m_LoadTestResults.Details(i).TCIndex) & " (" & i & ") ->" & m_LoadTestResults.Details(i).DependentTestInfo
                        End If

                        ' Retrieve test status
                        If m_LoadTestResults.Details(i).SuccessCriteria Then
                            ' The record result is PASSED or FAILED from the success criteria.
                            TestResult = "PASSED"
                        Else
                            TestResult = "FAILED"
                        End If

                        DisplayMessage = ""
                        ' Writes one line per alert in the form "Context: data|Rule:
                        ' EXPRESSION (criteria)|Result: Pass", with the expression
                        ' upper-cased.
                        For Each objAVDMatch As AVD.MatchResult In m_LoadTestResults.Details(i).Alerts
                            Dim Data, Rule, Expr As String
                            Data = objAVDMatch.Context
                            Expr = objAVDMatch.Expression.ToUpper() & " (" & objAVDMatch.Criteria & ")"
                            Rule = objAVDMatch.Success & ". " & objAVDMatch.Match
                            DisplayMessage = DisplayMessage & "Context: " & Data & "|Rule: " & Expr & "|Result: " & objAVDMatch.Success & vbNewLine
                        Next

                        ' Each record is framed by [START] and [END] with labelled sections.
                        ' An exception while building a record skips it, and the loop carries
                        ' on.
                        objReport.WriteLine("[START]")
                        objReport.WriteLine("[TEST]")
                        objReport.WriteLine(TestSteps)
                        objReport.WriteLine("[RESULT]")
                        objReport.WriteLine(TestResult)
                        objReport.WriteLine("[DESCRIPTION]")
                        objReport.WriteLine(DisplayMessage)
                        objReport.WriteLine("[END]")

                    Catch ItemEx As Exception
                        WriteConsoleMessage(ItemEx.Message, True)
                    End Try
                Next

                ' Close report document
                objReport.Close()
            Catch ex As Exception
                ' Deserialization and file errors are written to the console instead of being
                ' returned.
                WriteConsoleMessage(ex.Message, True)
            Finally
                ' The input stream is closed whether or not the export succeeded.
                StreamIn.Close()
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Creates new tables on every call, replacing any earlier ones, adds them all to a new
    ''' DataSet, and binds the three shared layouts to it. It needs the layouts loaded by
    ''' Initialize; if they are missing, the dialog is shown after the tables have been built.
    ''' </summary>
    Public Sub InitializeDataSets()
        Try
            ' The reports read this DataSet, so renaming a table here, or a column below,
            ' changes what the layouts can find.
            TableTransactions = New DataTable("Transactions")
            TableOverallTransactions = New DataTable("OverallTransactions")
            TableSuccessCriteria = New DataTable("SuccessCriteria")
            TableOverallScore = New DataTable("OverallScore")
            TableCategoryScore = New DataTable("CategoryScore")
            TableGovernanceAlerts = New DataTable("GovernanceAlerts")
            DataSetSimulationResults = New DataSet

            '*************************************************************************
            ' Create Simulator Results DataTable
            '*************************************************************************

            ' Transaction Log Columns
            TableTransactions.Columns.Add("Index", Type.GetType("System.Int32"))
            TableTransactions.Columns.Add("Time", Type.GetType("System.String"))
            TableTransactions.Columns.Add("Source", Type.GetType("System.String"))
            TableTransactions.Columns.Add("Destination", Type.GetType("System.String"))
            TableTransactions.Columns.Add("Project", Type.GetType("System.String"))
            TableTransactions.Columns.Add("Service", Type.GetType("System.String"))
            TableTransactions.Columns.Add("Operation", Type.GetType("System.String"))
            TableTransactions.Columns.Add("Simulator", Type.GetType("System.String"))
            TableTransactions.Columns.Add("XPath", Type.GetType("System.String"))
            TableTransactions.Columns.Add("SuccessCriteria", Type.GetType("System.String"))
            TableTransactions.Columns.Add("SuccessCriteriaID", Type.GetType("System.Int32"))
            ' Declared as String even though UpdateFunctionalReports stores an alert count in
            ' it.
            TableTransactions.Columns.Add("Alerts", Type.GetType("System.String"))
            TableTransactions.Columns.Add("AlertsID", Type.GetType("System.Int32"))
            TableTransactions.Columns.Add("CategoryIndex", Type.GetType("System.Int32"))
            ' Each table is added to the DataSet only after its columns are defined.
            DataSetSimulationResults.Tables.Add(TableTransactions)

            ' Success Criteria Log Columns
            TableSuccessCriteria.Columns.Add("Index", Type.GetType("System.Int32"))
            TableSuccessCriteria.Columns.Add("TCIndex", Type.GetType("System.Int32"))
            TableSuccessCriteria.Columns.Add("ID", Type.GetType("System.String"))
            TableSuccessCriteria.Columns.Add("Context", Type.GetType("System.String"))
            TableSuccessCriteria.Columns.Add("Criteria", Type.GetType("System.String"))
            TableSuccessCriteria.Columns.Add("Expression", Type.GetType("System.String"))
            TableSuccessCriteria.Columns.Add("Summary", Type.GetType("System.String"))
            TableSuccessCriteria.Columns.Add("Success", Type.GetType("System.String"))
            TableSuccessCriteria.Columns.Add("Description", Type.GetType("System.String"))
            TableSuccessCriteria.Columns.Add("Match", Type.GetType("System.String"))
            TableSuccessCriteria.Columns.Add("Action", Type.GetType("System.String"))
            DataSetSimulationResults.Tables.Add(TableSuccessCriteria)

            '*************************************************************************
            ' Create Governance Scores DataTable
            '*************************************************************************
            ' Governance Score Columns
            TableOverallScore.Columns.Add("Index", Type.GetType("System.Int32"))
            TableOverallScore.Columns.Add("LetterScore", Type.GetType("System.String"))
            TableOverallScore.Columns.Add("NumberScore", Type.GetType("System.Int32"))
            TableOverallScore.Columns.Add("CriteriaCount", Type.GetType("System.Int32"))
            TableOverallScore.Columns.Add("TotalWeight", Type.GetType("System.Int32"))
            TableOverallScore.Columns.Add("CriteriaPass", Type.GetType("System.Int32"))
            TableOverallScore.Columns.Add("CriteriaFail", Type.GetType("System.Int32"))
            TableOverallScore.Columns.Add("RuleSetName", Type.GetType("System.String"))
            TableOverallScore.Columns.Add("WSDL", Type.GetType("System.String"))
            TableOverallScore.Columns.Add("Description", Type.GetType("System.String"))
            TableOverallScore.Columns.Add("Image", Type.GetType("System.Byte[]"))
            DataSetSimulationResults.Tables.Add(TableOverallScore)

            ' Category DataTable
            TableCategoryScore.Columns.Add("Index", Type.GetType("System.Int32"))
            TableCategoryScore.Columns.Add("CriteriaIndex", Type.GetType("System.Int32"))
            TableCategoryScore.Columns.Add("LetterScore", Type.GetType("System.String"))
            TableCategoryScore.Columns.Add("NumberScore", Type.GetType("System.Int32"))
            TableCategoryScore.Columns.Add("CriteriaCount", Type.GetType("System.Int32"))
            TableCategoryScore.Columns.Add("TotalWeight", Type.GetType("System.Int32"))
            TableCategoryScore.Columns.Add("CriteriaPass", Type.GetType("System.Int32"))
            TableCategoryScore.Columns.Add("CriteriaFail", Type.GetType("System.Int32"))
            TableCategoryScore.Columns.Add("Category", Type.GetType("System.String"))
            DataSetSimulationResults.Tables.Add(TableCategoryScore)

            ' Governance Alerts DataTable
            TableGovernanceAlerts.Columns.Add("Index", Type.GetType("System.Int32"))
            TableGovernanceAlerts.Columns.Add("CriteriaIndex", Type.GetType("System.Int32"))
            TableGovernanceAlerts.Columns.Add("ID", Type.GetType("System.String"))
            TableGovernanceAlerts.Columns.Add("Context", Type.GetType("System.String"))
            TableGovernanceAlerts.Columns.Add("Criteria", Type.GetType("System.String"))
            TableGovernanceAlerts.Columns.Add("Expression", Type.GetType("System.String"))
            TableGovernanceAlerts.Columns.Add("Severity", Type.GetType("System.Int32"))
            ' Holds the bytes of the embedded severity icon chosen in UpdateGovernanceReports.
            TableGovernanceAlerts.Columns.Add("SeverityImage", Type.GetType("System.Byte[]"))
            TableGovernanceAlerts.Columns.Add("Summary", Type.GetType("System.String"))
            TableGovernanceAlerts.Columns.Add("Description", Type.GetType("System.String"))
            TableGovernanceAlerts.Columns.Add("Remediation", Type.GetType("System.String"))
            TableGovernanceAlerts.Columns.Add("Match", Type.GetType("System.String"))
            TableGovernanceAlerts.Columns.Add("Group", Type.GetType("System.String"))
            TableGovernanceAlerts.Columns.Add("Root", Type.GetType("System.String"))
            TableGovernanceAlerts.Columns.Add("Success", Type.GetType("System.String"))
            DataSetSimulationResults.Tables.Add(TableGovernanceAlerts)

            ' Overall score image
            TableOverallTransactions.Columns.Add("Index", Type.GetType("System.Int32"))
            TableOverallTransactions.Columns.Add("Image", Type.GetType("System.Byte[]"))
            DataSetSimulationResults.Tables.Add(TableOverallTransactions)

            ' Set report data source
            FunctionalSummaryReport.SetDataSource(DataSetSimulationResults)
            FunctionalDetailsReport.SetDataSource(DataSetSimulationResults)
            GovernanceScoreReport.SetDataSource(DataSetSimulationResults)

        Catch ex As Exception
            ShowExceptionDialog(ex)
        End Try
    End Sub

End Class
