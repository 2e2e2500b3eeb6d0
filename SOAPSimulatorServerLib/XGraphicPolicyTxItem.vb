Imports System
Imports System.Drawing
Imports System.Windows.Forms
''' <summary>
''' Formats one policy's hits and bytes as whole numbers; bytes arrive as Single, so 1234.6 shows as
''' 1235, plus the locale's digit grouping.
''' </summary>
Public Class XGraphicPolicyTxItem


    Private m_Previous As Single
    Private m_Min As Single
    Private m_Max As Single
    Private m_Total As Integer

    Public Sub UpdateData(ByVal PolicyName As String, ByVal Hits As Integer, ByVal Bytes As Single)
        lbName.Text = PolicyName
        lbBytes.Text = FormatNumber(Bytes, 0)
        lbHits.Text = FormatNumber(Hits, 0)
    End Sub


    Private Sub XGraphicIPItem_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        e.Graphics.DrawRectangle(Pens.LightBlue, New Rectangle(0, 0, Me.Width - 1, Me.Height - 1))
    End Sub


End Class
