' Sends one of three form posts to the activation service and reduces every outcome to an integer
' status code. Each public method packs its arguments into a NameValueCollection and hands it,
' with a service name, to Post. Post appends that name to the configured base address, encodes the
' body, sends it and reads the status back. An HTTP error reply still yields its own status code,
' while a WebException without a response becomes 503. The name is appended with no separator
' added, so the base setting must already end in one.
Imports System.Net
Imports System.Collections.Specialized

''' <summary>
''' The client of the product's activation web service (its address is the setting ActivationServiceUrl): each call
''' posts the product, version, machine fingerprint and the user's details and returns the HTTP status code
''' (201 done, 200 already activated, 400 bad request, 403 refused, 500 server error, 503 busy or unreachable).
''' </summary>
Public Class WebREST

    Public Function RemoteActivationService(ByVal Product As String, ByVal Version As String, ByVal Fingerprint As String, ByVal LicenceKey As String, ByVal Name As String, ByVal Company As String, ByVal Email As String) As Integer
        Return Post("activate", New NameValueCollection From {{"product", Product}, {"version", Version}, {"fingerprint", Fingerprint}, {"key", LicenceKey}, {"name", Name}, {"company", Company}, {"email", Email}})
    End Function

    Public Function RemoteTrialService(ByVal Product As String, ByVal Version As String, ByVal Fingerprint As String, ByVal Name As String, ByVal Company As String, ByVal Email As String) As Integer
        Return Post("trial", New NameValueCollection From {{"product", Product}, {"version", Version}, {"fingerprint", Fingerprint}, {"name", Name}, {"company", Company}, {"email", Email}})
    End Function

    Public Function RemoteCredentialService(ByVal Product As String, ByVal Version As String, ByVal Fingerprint As String, ByVal Name As String, ByVal Company As String, ByVal Email As String) As Integer
        Return Post("credentials", New NameValueCollection From {{"product", Product}, {"version", Version}, {"fingerprint", Fingerprint}, {"name", Name}, {"company", Company}, {"email", Email}})
    End Function

    Private Function Post(ByVal Service As String, ByVal Values As NameValueCollection) As Integer
        ' Only the values are percent-escaped, and a null value is sent as empty text. Keys keep
        ' their insertion order, so for product A and version 1 the body starts
        ' product=A&version=1. The body is built outside the Try, so an error here reaches the
        ' caller instead of becoming a status code.
        Dim body As Byte() = Text.Encoding.UTF8.GetBytes(String.Join("&", Values.AllKeys.Select(Function(k) k & "=" & Uri.EscapeDataString(If(Values(k), "")))))
        Try
            Dim request As HttpWebRequest = CType(WebRequest.Create(My.Settings.ActivationServiceUrl & Service), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            ' Timeout is in milliseconds, so each request waits at most 15 seconds. A timeout
            ' raises a WebException with no response, which the second Catch turns into 503.
            request.Timeout = 15000
            Using s As IO.Stream = request.GetRequestStream()
                s.Write(body, 0, body.Length)
            End Using
            Using response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                Return CInt(response.StatusCode)
            End Using
        Catch ex As WebException When TypeOf ex.Response Is HttpWebResponse
            Return CInt(CType(ex.Response, HttpWebResponse).StatusCode)
        Catch ex As WebException
            Return 503
        End Try
    End Function
End Class
