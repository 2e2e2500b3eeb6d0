''' <summary>
''' Opens SimulationControl on simulations/StockQuote.xml (or the project given as first argument),
''' which starts its listener; then posts a GetQuote request for ABC and one for MSFT (no rule
''' matches: a SOAP fault) to the listener, prints the answers and closes, unless --stay is given.
''' </summary>
Module Program

    Sub Main(ByVal Args() As String)
        Dim Sample As String = Path.GetFullPath(Path.Combine(Application.StartupPath, "..", "examples", "SimulationServer", "simulations", "StockQuote.xml"))
        If Args.Length > 0 AndAlso Not Args(0).StartsWith("--") Then Sample = Args(0)
        Dim Stay As Boolean = Array.IndexOf(Args, "--stay") >= 0
        Dim Window As New SOAPSimulatorServer.SimulationControl With {.ProjectFile = Sample}
        AddHandler Window.Shown, Sub()
                                     Dim Url As String = Window.Servers(0).ListenerPrefix
                                     Dim Client As New Threading.Thread(Sub()
                                                                            For Each Symbol As String In New String() {"ABC", "MSFT"}
                                                                                Console.WriteLine(Send(Url, Symbol))
                                                                            Next
                                                                            If Not Stay Then Window.BeginInvoke(New Action(AddressOf Window.Close))
                                                                        End Sub)
                                     Client.Start()
                                 End Sub
        Application.Run(Window)
    End Sub

    Private Function Send(ByVal Url As String, ByVal Symbol As String) As String
        Dim Request As HttpWebRequest = CType(WebRequest.Create(Url), HttpWebRequest)
        Request.Method = "POST"
        Request.ContentType = "text/xml; charset=utf-8"
        Request.Headers("SOAPAction") = """urn:stockquote#GetQuote"""
        Dim Body() As Byte = Text.Encoding.UTF8.GetBytes("<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><m:GetQuote xmlns:m=""urn:stockquote""><symbol>" & Symbol & "</symbol></m:GetQuote></soap:Body></soap:Envelope>")
        Using s As Stream = Request.GetRequestStream() : s.Write(Body, 0, Body.Length) : End Using
        Dim Response As HttpWebResponse
        Try
            Response = CType(Request.GetResponse(), HttpWebResponse)
        Catch ex As WebException When ex.Response IsNot Nothing
            Response = CType(ex.Response, HttpWebResponse)
        End Try
        Using r As New StreamReader(Response.GetResponseStream())
            Return "POST " & Url & " (" & Symbol & ") -> " & CInt(Response.StatusCode) & " " & Response.ContentType & vbCrLf & r.ReadToEnd()
        End Using
    End Function

End Module
