Namespace Utils

    Public Class Utilities

        Public Class IPUtils
            ''' <summary>
            ''' The first IPv4 address of this machine that is not a loopback one, else 127.0.0.1.
            ''' </summary>
            Public Shared Function GetIP() As String
                Try
                    For Each Address As Net.IPAddress In Net.Dns.GetHostAddresses(Net.Dns.GetHostName())
                        If Address.AddressFamily = Net.Sockets.AddressFamily.InterNetwork AndAlso Not Net.IPAddress.IsLoopback(Address) Then Return Address.ToString
                    Next
                Catch
                End Try
                Return "127.0.0.1"
            End Function
        End Class

    End Class

End Namespace
