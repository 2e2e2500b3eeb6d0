Option Strict On
Option Explicit On 

Imports System
Imports System.IO
Imports System.Net
Imports System.Text.Encoding
Imports System.Threading

''' <summary>
''' All listener state is Shared, so every instance drives one HttpListener and the same run flag.
''' </summary>
Public Class SOAPServer

    Inherits System.Object

    ''' <summary>
    ''' Milliseconds between background passes, so one pass every 100 seconds.
    ''' </summary>
    Private Const BACKGROUND_SLEEP As Integer = 100000
    Private Shared Null As System.DBNull

    ''' <summary>
    ''' Shared run flag read by the listening and background loops; InitialiseListener sets it and
    ''' RunQARequests clears it.
    ''' </summary>
    Private Shared _keepAppRunning As Boolean
    Private Shared _listener As HttpListener
    Private Shared _listeningThread As Thread
    Private Shared _backgroundThread As Thread
    Private Shared _startThread As Thread
    Public Shared Tests As RenbeTor.WSDL.TestCaseCollection

    Protected Sub StartServer()

        'Start server services

    End Sub

    Protected Sub StopServer()

        'Stop server services

    End Sub

    ''' <summary>
    ''' Start Listening for incoming messages.
    ''' </summary>
    Public Sub StartListener()

        ' Both threads wait 4 seconds before acting; the background loop then waits for
        ' InitialiseListener to finish, so it sees the _keepAppRunning that the start has set.
        _backgroundThread = New Thread(AddressOf BackgroundThread)
        _backgroundThread.Start()

        _startThread = New Thread(AddressOf InitialiseListener)
        _startThread.Start()

    End Sub

    ''' <summary>
    ''' Initialise listener
    ''' </summary>
    Private Shared Sub InitialiseListener()

        ' Server status is reported as running even when the check below then returns early.
        Thread.Sleep(4000)
        _ServerStatus.SetServerStatus(True)

        ' A second initialisation while the flag is set returns without creating another listener,
        ' so the prefixes are registered once.
        If _keepAppRunning = True Then
            Exit Sub
        End If

        _keepAppRunning = True
        _listener = New HttpListener

        ' The * host matches any host name on the port; only requests under these eight paths on
        ' ports 3333 and 3334 reach GetContext.
        _listener.Prefixes.Add("http://*:3333/simulator/v1/wsdl/service1/webmethod1/")
        _listener.Prefixes.Add("http://*:3333/simulator/v1/wsdl/service1/webmethod2/")
        _listener.Prefixes.Add("http://*:3333/simulator/v1/wsdl/service2/webmethod1/")
        _listener.Prefixes.Add("http://*:3333/simulator/v1/wsdl/service2/webmethod2/")

        _listener.Prefixes.Add("http://*:3334/simulator/v2/wsdl/service1/webmethod1/")
        _listener.Prefixes.Add("http://*:3334/simulator/v2/wsdl/service1/webmethod2/")
        _listener.Prefixes.Add("http://*:3334/simulator/v2/wsdl/service2/webmethod1/")
        _listener.Prefixes.Add("http://*:3334/simulator/v2/wsdl/service2/webmethod2/")

        _listeningThread = New Thread(AddressOf ListeningThread)
        _listeningThread.Start()

    End Sub

    ''' <summary>
    ''' Listening thread for incoming requests
    ''' </summary>
    Private Shared Sub ListeningThread()

        Try

            ' Binding wildcard prefixes may need elevated rights or a URL reservation; if Start
            ' throws, the catch below traces the message and listening ends.
            _listener.Start()
            Trace.WriteLine("Listening...0")

            While _keepAppRunning

                If Not _listener Is Nothing Then

                    ' GetContext blocks until a request arrives, so a cleared _keepAppRunning is
                    ' only noticed after the next request.
                    Dim ctxt As HttpListenerContext = _listener.GetContext

                    ' Each request gets its own new thread running SOAPEngine.ProcessRequest with
                    ' the context as its argument; nothing limits how many run at once.
                    Dim v As New Thread(AddressOf SOAPEngine.ProcessRequest)
                    Dim var As Object = ctxt
                    v.Start(var)

                End If

            End While

        Catch ex As Exception

            ' Any exception, from Start or from GetContext, leaves the loop for good; nothing
            ' restarts listening.
            Trace.WriteLine(ex.Message)
            _ServerStatus.SetServerStatus(False)

        End Try

        _listener.Close()

    End Sub

    ''' <summary>
    ''' Background thread for performing maintenance
    ''' </summary>
    Private Shared Sub BackgroundThread()

        Thread.Sleep(4000)
        If Not _startThread Is Nothing Then _startThread.Join()

        While _keepAppRunning

            ' Forces a full garbage collection on each pass, then sleeps; a cleared flag is seen
            ' within one 100-second sleep.
            System.GC.Collect()

            Thread.Sleep(BACKGROUND_SLEEP)

            If _keepAppRunning = False Then
                Exit Sub
            End If

        End While

    End Sub

    ''' <summary>
    ''' Creates Response document based on operation
    ''' </summary>
    Private Shared Sub CreateResponseDocument(ByRef ctxt As System.Net.HttpListenerContext)

        ' RawUrl includes any query string, so only this exact path without one passes.
        If ctxt.Request.RawUrl <> "/wsdl/service1/method1" Then
            Trace.WriteLine("WebService Error 3453453")
            GoTo Skip
        End If

        'Get length of bytes
        Dim bytesTotal As Integer = CInt(ctxt.Request.ContentLength64)
        Dim bytesCurrent As Integer = 0

        'Create Byt array
        Dim bytes As Byte() = New Byte(bytesTotal - 1) {}

skip:

    End Sub

#Region "Test Runner (Test Server to client method)"

    ''' <summary>
    ''' Run test request from this server to a client listener - Client Runner
    ''' </summary>
    Public Sub RunQARequests()

        Dim testCaseGroup As TestCaseGroup
        Dim i As Integer

        'HttpWebRequest specific variables
        Dim request As HttpWebRequest
        Dim ResponseStream As StreamReader
        Dim ResponseHeaderWriter As StringWriter
        Dim RawResponseWriter As StringWriter

        ' Clearing the shared flag here also makes ListeningThread and BackgroundThread stop at
        ' their next check.
        _ServerStatus.SetServerStatus(False)
        _ServerStatus.SetClientStatus(True)
        _keepAppRunning = False

        Thread.Sleep(2000)

SkipThread:

        Dim ID As Integer = 0

        'Start iterating
        While _keepAppRunning

            'Iterate through test cases

            For i = 0 To 2

                Dim responseStripped As String = ""
                Dim XHash As String = ""
                Dim XHeaderHash As String = ""
                Dim RequestHash As String = ""
                Dim RequestHeaderHash As String = ""
                Dim ResponseCode As String = ""
                Dim ResponseSize As Long = 0
                Dim timer As New StopWatch
                Dim RequestTime As DateTime = System.DateTime.Now
                ' Milliseconds, so 25 seconds.
                Dim timeOut As Integer = 25000
                Dim requestResult As Boolean = True
                Dim AutoItemIndex As Integer = 0

                'Get Index of current Test Case
                Dim Index As Integer = 0

                'Set target for all AAF DSs
                Dim Target As String = ""

                'Calculate Duration
                timer.Reset()
                RequestTime = System.DateTime.Now()

SKIP2:
            Next
        End While

        'Flag that this thread has stopped
        _ServerStatus.SetClientStatus(False)

    End Sub

#End Region

End Class
