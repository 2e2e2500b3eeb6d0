Imports System
Imports System.Drawing
Imports System.Windows.Forms
''' <summary>
''' Rebuilds a stack of alert rows from a statistics collection on every update. UpdateData first
''' empties the panel through Initialize, then adds an "-ALL-" row for the collection's totals and
''' one row per address. Rows are matched by the address shown in their label, not by control name,
''' so each distinct address gets exactly one row.
''' </summary>
Public Class XGraphicAlerts

    Public Sub Initialize()
        Dim ctrl As Control

        PanelFill.Visible = False
        Dim ctrls(PanelFill.Controls.Count - 1) As Control
        PanelFill.Controls.CopyTo(ctrls, 0)

        For Each ctrl In ctrls
            ctrl.Dispose()
            PanelFill.Controls.Remove(ctrl)
        Next
        PanelFill.Controls.Clear()
        PanelFill.Visible = True
    End Sub

    Public Sub UpdateData(ByRef Stats As SimulationStatisticsCollection)
        Dim ipx As XGraphicAlertItem, ip As XGraphicAlertItem

        ' Initialize has just emptied the panel, so every row is created fresh in this call and
        ' this first search finds nothing.
        Initialize()
        For Each ipx In Me.PanelFill.Controls
            ' A stat whose IP is literally "-ALL-" would match this totals row and overwrite it.
            If ipx.lbIP.Text = "-ALL-" Then ip = ipx
        Next

        If ip Is Nothing Then
            ip = New XGraphicAlertItem()
            'This determine the layout setup
            ip.Dock = System.Windows.Forms.DockStyle.Top
            ip.Location = New System.Drawing.Point(0, 0)
            ' Name is "-ALL-" here and "vichart" for every address row, so Name is not unique and
            ' lookups rely on lbIP.Text instead.
            ip.Name = "-ALL-"
            ip.Size = New System.Drawing.Size(1000, 30)
            ip.TabIndex = 0
            ' Setting Parent adds the row to PanelFill.Controls, which is what lets later lookups
            ' in this call find it.
            ip.Parent = PanelFill
        End If
        ip.UpdateData("-ALL-", Stats.TotalPolicyPassKeys, Stats.TotalPolicyFailKeys, Stats.TotalPolicyMessageKey)

        For Each stat As SimulationStatistics In Stats
            ip = Nothing
            For Each ipx In Me.PanelFill.Controls
                ' When two stats share an IP, the second finds the first one's row and overwrites
                ' its counts rather than adding to them.
                If ipx.lbIP.Text = stat.IP Then ip = ipx
            Next

            If ip Is Nothing Then
                ip = New XGraphicAlertItem()
                'This determine the layout setup
                ip.Dock = System.Windows.Forms.DockStyle.Top
                ip.Location = New System.Drawing.Point(0, 0)
                ip.Name = "vichart"
                ip.Size = New System.Drawing.Size(1000, 30)
                ip.TabIndex = 0
                ip.Parent = PanelFill
            End If
            ip.UpdateData(stat.IP, stat.TotalPolicyPassKeys, stat.TotalPolicyFailKeys, stat.TotalPolicyMessageKey)
        Next
    End Sub


End Class
