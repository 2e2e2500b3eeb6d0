Imports System
Imports System.Drawing
Imports System.Windows.Forms
''' <summary>
''' Shows the latest value for one address alongside its change, minimum, maximum and running
''' average, all kept across calls to UpdateData on the same instance.
''' </summary>
Public Class XGraphicIPItem


    Private m_Previous As Single
    Private m_Min As Single
    Private m_Max As Single
    Private m_Total As Integer

    Public Sub UpdateData(ByVal IP As String, ByVal Last As Single)
        Dim change As Single
        ' On the first call m_Previous is 0, so the change equals Last.
        change = Last - m_Previous

        ' m_Total counts samples, and zero means none yet, so the first sample seeds the minimum,
        ' maximum and average.
        If m_Total = 0 Then
            m_Min = Last
            m_Max = Last
            lbAve.Text = FormatNumber(Last, 2)
            m_Total = 1
        Else
            If Last < m_Min Then m_Min = Last
            If Last > m_Max Then m_Max = Last
            m_Total += 1
            ' The new average is rebuilt from the rounded label text: after one sample of 10 the
            ' label is 10.00, and a next value of 20 gives (10*1+20)/2 = 15.00.
            lbAve.Text = FormatNumber((lbAve.Text * (m_Total - 1) + Last) / m_Total, 2)
        End If

        lbIP.Text = IP
        ' A drop is shown as 0, so going from 12 to 9 displays 0, not -3.
        lbChange.Text = IIf(change < 0, 0, FormatNumber(change, 2))
        lbLast.Text = FormatNumber(Last, 2)
        lbMin.Text = FormatNumber(m_Min, 2)
        lbMax.Text = FormatNumber(m_Max, 2)

        m_Previous = Last
    End Sub


    Private Sub XGraphicIPItem_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        e.Graphics.DrawRectangle(Pens.LightBlue, New Rectangle(0, 0, Me.Width - 1, Me.Height - 1))
    End Sub


End Class
