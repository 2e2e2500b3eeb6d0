Imports MeltaNex
Imports WelsaNo.AVD
Imports Dundas.Charting.WinControl

''' <summary>
''' Draws two success/failure pies, one functional and one governance, from hashtables of Boolean
''' outcomes, and can render either pie to a bitmap for reports.
''' </summary>
Public Class StatusPanelSuccessCharts

    ''' <summary>
    ''' Raised only by SetGovernanceEnabled; the control keeps no enabled state of its own, so
    ''' subscribers own whatever that flag changes.
    ''' </summary>
    Public Event GovernanceEnabled(ByVal enabled As Boolean)


#Region " Methods "

    ''' <summary>
    ''' Each call rebuilds both pies from scratch; the two updates are independent, so a Nothing
    ''' table blanks only its own chart.
    ''' </summary>
    Public Sub UpdateData(ByVal SuccessCriteriaResults As Hashtable, _
                          ByVal GovernanceRuleResults As Hashtable, _
                          ByVal Alerts As ArrayList)

        UpdateFunctionalPie(SuccessCriteriaResults)
        UpdateGovernancePie(GovernanceRuleResults)

    End Sub

    Private Sub UpdateFunctionalPie(ByRef SuccessCriteriaResults As Hashtable)

        ' Clearing first keeps exactly one series; without it every update would stack another pie
        ' onto the chart.
        ChartFunctionalAnalysis.Series.Clear()

        Dim successcount As Integer = 0
        Dim failcount As Integer = 0

        If Not SuccessCriteriaResults Is Nothing Then

            Dim enumeratorInbound As IDictionaryEnumerator = SuccessCriteriaResults.GetEnumerator()

            Do While enumeratorInbound.MoveNext()

                ' Each entry value is converted to Boolean whatever its key, so a Nothing value
                ' counts as a failure and a value that cannot convert throws InvalidCastException.
                ' Example: {a=True, b=False, c=True} gives 2 successful and 1 failed.
                Dim result As Boolean = enumeratorInbound.Entry.Value

                If result Then
                    successcount += 1
                Else
                    failcount += 1
                End If
            Loop

            ' Reached only for a non-Nothing table; an empty table still gets a pie with two zero
            ' points. Point 0 is always Successful and point 1 Failed, which the colour lines rely
            ' on.
            Dim tempSeries As New Dundas.Charting.WinControl.Series
            tempSeries.Points.AddXY("Successful", successcount)
            tempSeries.Points.AddXY("Failed", failcount)
            tempSeries.Points.Item(0).Color = UIConstants.GreenColor
            tempSeries.Points.Item(1).Color = UIConstants.RedColor
            tempSeries.Chart2DPieLabelStyle = Dundas.Charting.WinControl.LabelStyle.Outside
            tempSeries.ShowLabelAsValue = False
            tempSeries.ShowCategoryAsLegend = True
            tempSeries.LabelStyle.Font = New System.Drawing.Font("Arial", 6.25, FontStyle.Bold)
            tempSeries.ChartType = Dundas.Charting.WinControl.SeriesChartType.Pie
            ChartFunctionalAnalysis.Series.Add(tempSeries)

        End If

    End Sub

    Private Sub UpdateGovernancePie(ByRef GovernanceCriteriaResults As Hashtable)

        ' Same counting as the functional pie, applied to governance rule results; keep the two in
        ' step if either changes.
        ChartGovernance.Series.Clear()

        Dim successcount As Integer = 0
        Dim failcount As Integer = 0

        If Not GovernanceCriteriaResults Is Nothing Then

            Dim enumeratorInbound As IDictionaryEnumerator = GovernanceCriteriaResults.GetEnumerator()

            Do While enumeratorInbound.MoveNext()

                Dim result As Boolean = enumeratorInbound.Entry.Value

                If result Then
                    successcount += 1
                Else
                    failcount += 1
                End If
            Loop

            Dim tempSeries As New Dundas.Charting.WinControl.Series
            tempSeries.Points.AddXY("Successful", successcount)
            tempSeries.Points.AddXY("Failed", failcount)
            tempSeries.Points.Item(0).Color = UIConstants.GreenColor
            tempSeries.Points.Item(1).Color = UIConstants.RedColor
            tempSeries.Chart2DPieLabelStyle = Dundas.Charting.WinControl.LabelStyle.Outside
            tempSeries.ShowLabelAsValue = False
            tempSeries.ShowCategoryAsLegend = True
            tempSeries.LabelStyle.Font = New System.Drawing.Font("Arial", 6.25, FontStyle.Bold)
            tempSeries.ChartType = Dundas.Charting.WinControl.SeriesChartType.Pie
            ChartGovernance.Series.Add(tempSeries)

        End If

    End Sub

    ''' <summary>
    ''' Gets Success and Failure Pie Chart Bitmap
    ''' </summary>
    ''' <returns>Bitmap of chart</returns>
    Public Function GetSuccessChartBitmap() As System.Drawing.Bitmap

        Try

            ' Any failure while creating or painting returns Nothing instead of throwing, so
            ' callers must check for Nothing. The image is always 300 by 300 pixels, whatever the
            ' on-screen chart size.
            Dim bmp As New System.Drawing.Bitmap(300, 300)
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
                ChartFunctionalAnalysis.Paint(g)
            End Using

            GetSuccessChartBitmap = bmp

        Catch ex As Exception

            GetSuccessChartBitmap = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Gets Governance breakdown pie chart bitmap
    ''' </summary>
    ''' <returns>Bitmap of chart</returns>
    Public Function GetGovernamceBreakdownBitmap() As System.Drawing.Bitmap

        Try

            ' Same as GetSuccessChartBitmap but for the governance pie, with Nothing returned on
            ' any exception.
            Dim bmp As New System.Drawing.Bitmap(300, 300)
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
                ChartGovernance.Paint(g)
            End Using

            GetGovernamceBreakdownBitmap = bmp

        Catch ex As Exception

            GetGovernamceBreakdownBitmap = Nothing

        End Try

    End Function

    Private Sub UpdateAVDGraph(ByRef Alerts As ArrayList)

        Dim GroupIndex As Integer = 0
        Dim Counter As Integer = 0

        ' Each element of Alerts is cast to TestResultCollection, so any other element type throws
        ' InvalidCastException; alerts are counted only for enabled results whose Alerts list is
        ' not Nothing.
        For Each result As TestResultCollection In Alerts

            For Each r As TestResult In result
                If r.Enabled = True Then
                    If Not r.Alerts Is Nothing Then
                        Counter += r.Alerts.Count
                    End If
                End If
            Next
            GroupIndex += 1
        Next

    End Sub

    Public Sub SetGovernanceEnabled(ByVal Enabled As Boolean)

        RaiseEvent GovernanceEnabled(Enabled)

    End Sub

#End Region

End Class
