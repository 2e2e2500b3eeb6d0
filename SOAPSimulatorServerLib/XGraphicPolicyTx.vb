''' <summary>
''' Lists one row per policy name with its hits and bytes, rebuilding the rows from the statistics
''' collection each time UpdateData runs.
''' </summary>
Public Class XGraphicPolicyTx

    Public Sub Initialize()
        Dim ctrl As Control

        PanelFill.Visible = False
        While PanelFill.Controls.Count > 0
            ctrl = PanelFill.Controls(0)
            PanelFill.Controls.Remove(ctrl)
            ctrl.Dispose()
        End While

        PanelFill.Visible = True
    End Sub

    Public Sub UpdateData(ByRef Stats As SimulationStatisticsCollection)
        Dim ipx As XGraphicPolicyTxItem, item As XGraphicPolicyTxItem

        Initialize()
        ' Initialize shows the panel again when it finishes, so it is hidden once more while the
        ' rows are added, and shown at the end.
        PanelFill.Visible = False
        For Each stat As SimulationStatistics In Stats
            item = Nothing
            For Each ipx In Me.PanelFill.Controls
                ' Rows are keyed by the policy name, so when several stats share a policy, the
                ' last one's hits and bytes replace the earlier values instead of being summed.
                If ipx.lbName.Text = stat.PolicyName Then item = ipx
            Next

            If item Is Nothing Then
                item = New XGraphicPolicyTxItem()
                'This determine the layout setup
                item.Dock = System.Windows.Forms.DockStyle.Top
                item.Location = New System.Drawing.Point(0, 0)
                item.Name = "vichart"
                item.Size = New System.Drawing.Size(1000, 30)
                item.TabIndex = 0
                item.Parent = PanelFill
            End If
            item.UpdateData(stat.PolicyName, stat.PolicyHits, stat.TotalPolicyBytes)
        Next

        PanelFill.Visible = True
    End Sub
End Class
