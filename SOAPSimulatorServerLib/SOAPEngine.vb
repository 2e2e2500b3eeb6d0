' Answers one HTTP request on its own: reads the body, parses it as XML and picks a test case from
' SOAPServer.Tests with SimulationRules. The client gets that test case's status, headers and
' body, or a SOAP 1.1 or 1.2 fault with status 500. Every path closes the response in Finally.
Imports System.IO
Imports System.Net
Imports System.Xml

''' <summary>
''' Answers one request of the fixed-prefix SOAPServer listener from SOAPServer.Tests: the
''' response of the test case whose rules hold, or a SOAP fault with status 500.
''' </summary>
Public Class SOAPEngine

    Public Shared Sub ProcessRequest(ByVal State As Object)
        ' State must be an HttpListenerContext; the cast sits outside the Try, so any other value
        ' throws to the caller.
        Dim ctxt As HttpListenerContext = CType(State, HttpListenerContext)
        Try
            Dim RequestText As String
            ' Without a declared content encoding, the body is read as UTF-8.
            Using Reader As New StreamReader(ctxt.Request.InputStream, If(ctxt.Request.ContentEncoding, Text.Encoding.UTF8))
                RequestText = Reader.ReadToEnd
            End Using
            Dim Soap12 As Boolean = SimulationRules.IsSoap12(ctxt.Request.ContentType)
            Dim Doc As New XmlDocument
            ' With no resolver, references to external DTDs or entities are not fetched while
            ' parsing.
            Doc.XmlResolver = Nothing
            Try
                Doc.LoadXml(RequestText)
            Catch ex As XmlException
                ' The Return still passes through Finally, so the response is closed.
                SimulationRules.WriteResponse(ctxt.Response, 500, "", Soap12, SimulationRules.SoapFault(Soap12, "The request is not well-formed XML: " & ex.Message))
                Return
            End Try
            ' Rules can match on the request headers as well as the parsed body.
            Dim TC As RenbeTor.WSDL.TestCase = SimulationRules.FindTestCase(SOAPServer.Tests, Doc, ctxt.Request.Headers)
            If TC Is Nothing Then
                SimulationRules.WriteResponse(ctxt.Response, 500, "", Soap12, SimulationRules.SoapFault(Soap12, "No simulation rule matches the request."))
            Else
                SimulationRules.WriteResponse(ctxt.Response, TC.ResponseStatusCode, TC.ResponseHeaders, Soap12, TC.Response)
            End If
        Catch ex As Exception
            Trace.WriteLine(ex.Message)
        Finally
            Try
                ' Closes the response on every path, including failures; an error while closing is
                ' ignored.
                ctxt.Response.Close()
            Catch
            End Try
        End Try
    End Sub

End Class
