Imports System.Net.NetworkInformation
''' <summary>
''' Shows one port row and checks whether the number typed in txPort appears among the machine's
''' active TCP connections or listeners, showing the matching icon and storing the result in Available. Editing
''' the text hides both icons until the next test.
''' </summary>
Public Class ConfigurePort
    Public IP As String
    Public Port As String
    Public Available As Boolean

    Public Function GetPort() As String
        Return Me.txPort.Text
    End Function

    Private Sub btnTestPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestPort.Click
        ' test port availability
        Dim ipProperties As IPGlobalProperties = IPGlobalProperties.GetIPGlobalProperties()
        Dim tcpConnections() As TcpConnectionInformation

        ' get connections
        tcpConnections = ipProperties.GetActiveTcpConnections()
        Dim connectionInfo As System.Net.NetworkInformation.TcpConnectionInformation
        Dim success As Boolean = True

        For Each connectionInfo In tcpConnections
            ' Ports are compared as text against the trimmed entry, so "080" never matches port
            ' 80; a match on either the local or the remote end marks the port as taken.
            If String.Compare(connectionInfo.LocalEndPoint.Port.ToString, txPort.Text.Trim) = 0 Then
                success = False
                Exit For
            ElseIf String.Compare(connectionInfo.RemoteEndPoint.Port.ToString, txPort.Text.Trim) = 0 Then
                success = False
                Exit For
            End If
        Next

        For Each listener As System.Net.IPEndPoint In ipProperties.GetActiveTcpListeners()
            If String.Compare(listener.Port.ToString, txPort.Text.Trim) = 0 Then
                success = False
                Exit For
            End If
        Next

        Dim portNumber As Integer
        ' An entry that is not a positive whole number leaves the icons and Available unchanged.
        If Integer.TryParse(txPort.Text.Trim, portNumber) AndAlso portNumber > 0 Then
            pbAvailable.Visible = success
            pbNotAvailable.Visible = Not success
            Me.Available = success
        End If

    End Sub

    Private Sub txPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txPort.TextChanged
        pbAvailable.Visible = False
        pbNotAvailable.Visible = False
    End Sub
End Class
