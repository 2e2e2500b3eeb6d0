Imports System
Imports System.Drawing
Imports System.Windows.Forms
''' <summary>
''' Rebuilds a stack of message-rate rows, one "-SYSTEM-" row for the collection's total and one per
''' address, each time UpdateData runs. Initialize clears the panel first, so every row is created
''' fresh; as a result each XGraphicIPItem sees a single sample, and its minimum, maximum and
''' average all equal that call's value.
''' </summary>
Public Class XGraphicIP

    Public Sub Initialize()
        Dim ctrl As Control

        PanelFill.Visible = False

        For i As Integer = PanelFill.Controls.Count - 1 To 0 Step -1
            ctrl = PanelFill.Controls(i)
            ctrl.Dispose()
            PanelFill.Controls.Remove(ctrl)
        Next
        PanelFill.Controls.Clear()
        PanelFill.Visible = True
    End Sub

    Public Sub UpdateData(ByRef Stats As SimulationStatisticsCollection)
        Dim ipx As XGraphicIPItem, ip As XGraphicIPItem

        Initialize()
        For Each ipx In Me.PanelFill.Controls
            ' The panel is empty after Initialize, so this search finds nothing and the system row
            ' is always created below.
            If ipx.lbIP.Text = "-SYSTEM-" Then ip = ipx
        Next

        If ip Is Nothing Then
            ip = New XGraphicIPItem()
            'This determine the layout setup
            ip.Dock = System.Windows.Forms.DockStyle.Top
            ip.Location = New System.Drawing.Point(0, 0)
            ip.Name = "-SYSTEM-"
            ip.Size = New System.Drawing.Size(1000, 30)
            ip.TabIndex = 0
            ip.Parent = PanelFill
        End If
        ip.UpdateData("-SYSTEM-", Stats.TotalMessages)

        For Each stat As SimulationStatistics In Stats
            ip = Nothing
            For Each ipx In Me.PanelFill.Controls
                ' Rows are keyed by the address text, so duplicate IPs in the collection share one
                ' row and the later value wins.
                If ipx.lbIP.Text = stat.IP Then ip = ipx
            Next

            If ip Is Nothing Then
                ip = New XGraphicIPItem()
                'This determine the layout setup
                ip.Dock = System.Windows.Forms.DockStyle.Top
                ip.Location = New System.Drawing.Point(0, 0)
                ip.Name = "vichart"
                ip.Size = New System.Drawing.Size(1000, 30)
                ip.TabIndex = 0
                ' Setting Parent adds the row to PanelFill, making it visible to the lookup for
                ' later stats in this call.
                ip.Parent = PanelFill
            End If
            ip.UpdateData(stat.IP, stat.TotalMessages)
        Next

    End Sub

End Class
