Imports System
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>
''' Shows one row of pass, fail and alert counts for an address, with hits worked out as pass plus
''' fail; UpdateData overwrites every label on each call and keeps nothing between calls.
''' </summary>
Public Class XGraphicAlertItem


    Private m_Previous As Single
    Private m_Min As Single
    Private m_Max As Single
    Private m_Total As Integer

    Public Sub UpdateData(ByVal IP As String, ByVal Pass As Integer, ByVal Fail As Integer, ByVal Alerts As Integer)
        lbIP.Text = IP
        lbPass.Text = Pass
        lbFail.Text = Fail
        lbAlerts.Text = Alerts
        ' Hits is derived here rather than passed in, so with Pass 7 and Fail 3 the label reads
        ' 10.
        lbHits.Text = Pass + Fail
    End Sub

    Private Sub XGraphicIPItem_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        e.Graphics.DrawRectangle(Pens.LightBlue, New Rectangle(0, 0, Me.Width - 1, Me.Height - 1))
    End Sub


End Class
