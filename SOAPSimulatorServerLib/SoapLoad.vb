Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports MeltaNex
Imports WelsaNo
Imports GalreVo
Imports LorbeDor
Imports System.Text
Imports SOAPSimulator.ShellTraceListener

''' <summary>
''' Drives the simulators. StartSimulation walks the RuntimeServers pool, makes this object each
''' server's SOAP processor, and starts a per-protocol run loop on the server's own thread. That
''' loop acquires the server's next request, asks RunStats for a TestResult and answers the request,
''' repeating until Abort ends it.
''' Progress and errors are reported through StatusMessage.
''' </summary>
<Serializable()> Public Class SoapLoad

#Region "Declarations"

    ' Let our class layer handle the nulls
    Dim Null As System.DBNull

    Private RequestTimeout As Integer
    ''' <summary>
    ''' Set to 1 by the pool constructor; the parameterless constructor leaves it at 0.
    ''' </summary>
    Private Iterations As Long

    ''' <summary>
    ''' Matches the literal text $fn:request$. Each dollar is escaped because an unescaped $ is an
    ''' end anchor in .NET regular expressions.
    ''' </summary>
    Public Const MATCH_REQUESTFN_REGEX As String = "\$fn:request\$"
    Public Shared RegexEchoRequest As Text.RegularExpressions.Regex

    Private m_endThread As Boolean
    Private bDetailed As Boolean
    Private bRunning As Boolean
    ''' <summary>
    ''' Read only at the entry of RunSimulatorHTTP, before its loop begins.
    ''' </summary>
    Private bAborted As Boolean
    Private TestCounter1 As Integer
    Private testAAF As GalreVo.AAF
    Public testAVD As WelsaNo.AVD
    Private testWSI11 As LorbeDor.WSI11

    Private ActiveTestSuite As RenbeTor.TestSuite
    Private t As System.Threading.Thread()
    Private CurrentIteration As ProtectedCounter
    Private SimulationListener As System.Net.HttpListener
    ''' <summary>
    ''' StartSimulation iterates it, and RunSimulatorHTTP uses it as a pool: Acquire at the start of
    ''' each pass and ReleaseAll in its Finally block.
    ''' </summary>
    Private RuntimeServers As RuntimeServerCollection
    Private ProtocolVersion As String
    Private Proxy As String
    Private ProxyUsername As String
    Private ProxyPassword As String
    Private ProxyEnabled As String

    ' TestResult tables
    Private CurrentTestName As ProtectedString

    Private CurrentRequestBytes As ProtectedValue
    Private CurrentResponseBytes As ProtectedValue
    Private CurrentTransferErrors As ProtectedCounter
    Private CurrentNetworkErrors As ProtectedCounter
    Private CurrentTimeRange As ProtectedRangeValue
    Private CurrentHTTPErrors As ProtectedCounter
    Private CurrentPass As ProtectedCounter
    Private CurrentFail As ProtectedCounter
    Private CurrentResponseTimes As ProtectedArrayList
    Private CurrentAlerts As ProtectedArrayList
    Private SHash As Hash
    Private XHash As Hashtable
    Private XHashSync As Hashtable
    Private XHeaderHash As Hashtable
    Private XHeaderHashSync As Hashtable
    Private RVHash As Hashtable
    Public RVHashSync As Hashtable
    Private GlobalHash As Hashtable
    Private GlobalHashSync As Hashtable
    Private ErrorTrace As TraceDebug
    Private TestArray As ArrayList
    Public ResultFile As String
    Public TestGroups As RenbeTor.WSDL.TestGroupCollection
    ''' <summary>
    ''' Replaced with an empty collection for every server StartSimulation starts. RunSimulatorHTTP
    ''' asks it for one new TestResult per pass.
    ''' </summary>
    Public RunStats As TestResultCollection
    Public Results As TestResults
    ''' <summary>
    ''' Also replaced per server, so this field no longer points at the previous server's counts.
    ''' </summary>
    Public RuntimeStatistics As SimulationStatisticsCollection
    Public ClientStatistics As SimulationStatisticsCollection
    ''' <summary>
    ''' Cleared to False before each server is started.
    ''' </summary>
    Public ListenerBindError As Boolean

    Public ResultTracing As ProtectedBoolean
    Public AVDTracing As ProtectedBoolean
    Private License As MeltaNex.ComponentLicenseSimulator

    ''' <summary>
    ''' Level is "INFO" or "ERROR" in this class. When a simulator starts, the message includes the
    ''' server name, port and managed thread ID.
    ''' </summary>
    Public Event StatusMessage(ByVal Level As String, ByVal Message As String)
    Public Event RequestProcessed(ByVal TestInfo As TestResult, ByVal SimulatorName As String)
    Public Event SimulationAborted()

#End Region

    ''' <summary>
    ''' Leaves RuntimeServers as Nothing, so StartSimulation's For Each would throw
    ''' NullReferenceException. Use the pool constructor before starting.
    ''' </summary>
    Public Sub New()

        ' Nothing here
    End Sub

    Public Sub New(ByVal RuntimeServers As RuntimeServerCollection)
        Me.RuntimeServers = RuntimeServers
        Iterations = 1    ' initialize
    End Sub

    Shared Sub New()
        RegexEchoRequest = New Text.RegularExpressions.Regex(MATCH_REQUESTFN_REGEX, Text.RegularExpressions.RegexOptions.IgnoreCase)
    End Sub

    ''' <summary>
    ''' Starts each server's run loop on a thread of its own (kept in t) and returns. An exception
    ''' while starting is logged through StatusMessage and rethrown, which stops the loop so later
    ''' servers are not started. Disabled and local-only servers are skipped.
    ''' </summary>
    Public Sub StartSimulation()
        Dim ReplacementTable As VariableTable
        Dim RuntimeServer As RuntimeServer

        m_endThread = False
        bAborted = False
        CurrentTestName = New ProtectedString
        CurrentTestName.Update("[Runtime Request]")
        If ActiveTestSuite Is Nothing Then ActiveTestSuite = New RenbeTor.TestSuite With {.Name = "Simulation"}
        If Results Is Nothing Then
            Results = New TestResults
            Results.Clear()
            Results.TC = New TestCaseGroupCollection
            Results.TestCaseStats = New TestCaseStatisticsCollection
            Results.RunDate = DateTime.Now
            Results.SuiteName = ActiveTestSuite.Name
        End If
        ReDim t(-1)

        ' Start thru simulator list and run the tests against each simulator
        For Each RuntimeServer In RuntimeServers
            ' Do not process disabled OR local-only simulators
            If Not RuntimeServer.IsEnabled OrElse _
               RuntimeServer.IsLocalOnly Then Continue For

            ' Initialize statistic counters
            Me.RunStats = New TestResultCollection
            ' Fresh collections per server, created before the server's SOAP processor is set, so
            ' the run loop below starts from zero counts.
            Me.RuntimeStatistics = New SimulationStatisticsCollection
            Me.RuntimeStatistics.Add(RuntimeServer.Statistics)
            Me.ListenerBindError = False

            ' Set our object on the processor
            RuntimeServer.SOAPProcessor = Me

            ' Reset the replacement hash table
            RuntimeServer.Variables.Clear()
            ' The server's Variables were emptied just above, before this table is built from its
            ' listener settings.
            ReplacementTable = New VariableTable(RuntimeServer.ServerListenerInfo)
            License = New MeltaNex.ComponentLicenseSimulator(0)

            ' WEBSPHERE_MQ and JMS get their own branches. Every other type runs the HTTP loop.
            Select Case RuntimeServer.ListenerType
                Case RenbeTor.ServerListenerSettings.ServerListenerSettingsType.WEBSPHERE_MQ

                    Try
                        StartServerThread(RuntimeServer, AddressOf RunSimulatorMQ)
                        RaiseEvent StatusMessage("INFO", "Starting MQ simulator " & RuntimeServer.Name & " on port " & RuntimeServer.Port & ", Thread ID:" & CStr(t(t.Length - 1).ManagedThreadId))
                    Catch ex As Exception
                        ' Log the exception
                        RaiseEvent StatusMessage("ERROR", "Unexpected error while simulating : " & ex.ToString)

                        ' Re-throw the error
                        Throw (ex)
                    End Try

                Case RenbeTor.ServerListenerSettings.ServerListenerSettingsType.JMS

                    Try
                        StartServerThread(RuntimeServer, AddressOf RunSimulatorJMS)
                        RaiseEvent StatusMessage("INFO", "Starting JMS simulator " & RuntimeServer.Name & ", Thread ID:" & CStr(t(t.Length - 1).ManagedThreadId))
                    Catch ex As Exception
                        RaiseEvent StatusMessage("ERROR", "Unexpected error while simulating : " & ex.ToString)
                        Throw (ex)
                    End Try

                Case Else
                    ' For all other types, assume HTTP
                    Try
                        ' Show debuggin message in GUI
                        StartServerThread(RuntimeServer, AddressOf RunSimulatorHTTP)
                        RaiseEvent StatusMessage("INFO", "Starting HTTP simulator " & RuntimeServer.Name & " on port " & RuntimeServer.Port & ", Thread ID:" & CStr(t(t.Length - 1).ManagedThreadId))
                    Catch ex As Exception
                        ' Log the exception
                        RaiseEvent StatusMessage("ERROR", "Unexpected error while simulating : " & ex.ToString)

                        ' Re-throw the error
                        Throw (ex)
                    End Try

            End Select

        Next

    End Sub


    ''' <summary>
    ''' Runs a server's loop on a new background thread bound to that server in the pool, and waits
    ''' until its listener is up or has failed.
    ''' </summary>
    Private Sub StartServerThread(ByVal Server As RuntimeServer, ByVal RunLoop As Action)
        Dim Worker As New Thread(Sub()
                                     Me.RuntimeServers.AssignThread(Server)
                                     RunLoop()
                                 End Sub)
        Worker.IsBackground = True
        Worker.Name = "Simulator " & Server.Name
        ReDim Preserve t(t.Length)
        t(t.Length - 1) = Worker
        Server.ListenerStatus = 1
        Worker.Start()
        ' Return once the server listens (or has failed), so clients can connect at once
        Dim Until As Date = Date.Now.AddSeconds(10)
        Do While Server.ListenerStatus = 1 AndAlso Worker.IsAlive AndAlso Date.Now < Until
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' TestHashes is ByRef, so a Nothing argument is replaced by a new collection that the caller
    ''' then holds, and the pair is added to it.
    ''' </summary>
    Private Sub UpdateResultHashes(ByRef TestHashes As TestCaseXMLCollection, ByVal Key As String, ByVal Value As String)

        ' Update the request hash
        If TestHashes Is Nothing Then
            TestHashes = New TestCaseXMLCollection
        End If

        ' Add Key value pair to the has
        TestHashes.Add(Key, Value)

    End Sub

    Public Sub RunSimulatorMQ()
        ' Declarations
        Dim Trace As TraceDebug = TraceDebug.GetTraceObject()
        Dim Properties As New GarroTro.MessageProviderProperties
        Properties.ProviderType = GarroTro.MessageProviderProperties.MessageProviderPropertyType.MQ
        Me.RuntimeServers.CurrentServer.ServerListenerInfo.MqSeriesSettings.Clone(Properties.PropertiesMQ)
        RunSimulatorProvider(GarroTro.MessageProviderManager.MessageProviderType.MQ, Properties)
    End Sub

    Public Sub RunSimulatorJMS()
        ' Declarations
        Dim Trace As TraceDebug = TraceDebug.GetTraceObject()

        Dim ResponseBytes As Byte()
        Dim Properties As New GarroTro.MessageProviderProperties
        Properties.ProviderType = GarroTro.MessageProviderProperties.MessageProviderPropertyType.JMS
        Me.RuntimeServers.CurrentServer.ServerListenerInfo.JmsSettings.Clone(Properties.PropertiesJMS)
        RunSimulatorProvider(GarroTro.MessageProviderManager.MessageProviderType.JMS, Properties)
    End Sub

    ''' <summary>
    ''' Receives requests from the provider's get queue and publishes each answer, correlated to
    ''' its request, on the put queue, as the HTTP loop answers over HTTP, until Abort.
    ''' </summary>
    Private Sub RunSimulatorProvider(ByVal ProviderType As GarroTro.MessageProviderManager.MessageProviderType, ByVal Properties As GarroTro.MessageProviderProperties)
        Dim Trace As TraceDebug = TraceDebug.GetTraceObject()
        Dim Server As RuntimeServer = Me.RuntimeServers.CurrentServer
        Dim ErrorText As String = ""
        Server.ListenerStatus = 1
        Properties.NameAlias = Server.Name
        Dim Provider As GarroTro.IMessageProvider = GarroTro.MessageProviderManager.GetInterfaceClassInstance(AppDomain.CurrentDomain.BaseDirectory, ProviderType, ErrorText)
        If Provider Is Nothing OrElse Not Provider.Connect(Properties, ErrorText) Then
            Server.ListenerStatus = -1
            Server.ErrorMessage = "Cannot connect " & Server.Name & ": " & ErrorText
            Me.ListenerBindError = True
            RaiseEvent StatusMessage("ERROR", Server.ErrorMessage)
            Exit Sub
        End If
        Server.ListenerStatus = 2
        Try
            While Not m_endThread
                Dim CurrentRequest As String = "", CurrentRequestHeader As String = ""
                Dim CorrelationID As Byte() = Nothing
                If Not Provider.ReceiveMessage(CurrentRequest, CurrentRequestHeader, CorrelationID, ErrorText) Then
                    Thread.Sleep(100)
                    Continue While
                End If
                Try
                    Dim TestResult As TestResult = Me.RunStats.CreateTestResult(CurrentTestName.Value)
                    TestResult.InitTestHashes()
                    TestResult.TestID = "[Runtime Request]"
                    TestResult.TimeStamp = Date.Now
                    Dim TestCase As RenbeTor.WSDL.TestCase = Nothing
                    Dim CurrentResponse As String = "", CurrentResponseHeader As String = ""
                    Dim ActiveSOAPVersion As String = IIf(CurrentRequest.Contains("http://www.w3.org/2003/05/soap-envelope"), "1.2", "1.1")
                    Dim XPathSelector As XPathCriteriaCollection = Nothing
                    Dim ReplaceTable As New VariableTable(Server.ServerListenerInfo)
                    ErrorText = ""
                    Dim StatusCode As Integer = BuildResponse(TestCase, TestResult, CurrentRequest, CurrentRequestHeader, CurrentResponse, CurrentResponseHeader, ActiveSOAPVersion, XPathSelector, ReplaceTable, ErrorText)
                    Dim PublishHeader As String = CurrentRequestHeader
                    If Not Provider.PublishMessage(CurrentResponse, PublishHeader, CorrelationID, ErrorText) Then RaiseEvent StatusMessage("ERROR", Server.Name & ": " & ErrorText)
                    UpdateTestResult(TestCase, TestResult, CurrentRequest, CurrentRequestHeader, CurrentResponse, PublishHeader, "", 0, "", 0, ReplaceTable, StatusCode, ErrorText)
                    StoreResultHashes(TestResult, CurrentRequest, CurrentRequestHeader, CurrentResponse, PublishHeader)
                Catch ex As Exception When Not TypeOf ex Is ThreadAbortException
                    RaiseEvent StatusMessage("ERROR", Server.Name & ": " & ex.Message)
                End Try
            End While
        Finally
            Provider.DisconnectQueueManager(ErrorText)
            Server.ListenerStatus = 0
        End Try
    End Sub

    ' Sets up the HTTP Simulation and performs initial authentication
    Public Sub RunSimulatorHTTP()

        ' If simulation is aborted, exit
        If Me.bAborted = True Then
            ' Returning here ends this server's thread.
            Exit Sub
        End If

        Dim Trace As TraceDebug = TraceDebug.GetTraceObject()
        Dim ConstructHTTPResponseCode As Integer
        Dim ReceivedMessageHTTPResponseCode As Integer
        Dim ReceivedMessageMimeType As String

        ' Each pass serves one request: acquire a server from the pool, add the Server header,
        ' build a fresh TestResult and VariableTable, process the message, then release in
        ' Finally. Ordinary exceptions are swallowed and the loop repeats. It ends when Abort
        ' stops the simulation, when the listener cannot start, or when a thread abort or an
        ' exception inside Finally propagates.
        While True

            Try
                Trace.WriteMethodTrace("RunSimulator", Me.ActiveTestSuite.Name & ": Log State = " & Trace.CurrentLogState.ToString & vbCrLf)

                ' Acquire a connection from the pool
                Dim RuntimeServer As RuntimeServer = Me.RuntimeServers.Acquire()
                ' Logging the thread ID lets each pass in the trace be matched to the thread that
                ' ran it.
                Trace.WriteDebugTrace("RunSimulatorHTTP", "Acquired simulator " & RuntimeServer.Name & " / Port " & RuntimeServer.Port & ", Thread ID: " & Thread.CurrentThread.ManagedThreadId)

                ' Or, construct new response
                ' Note that we should always construct a response before returning from a function
                Trace.WriteMethodTrace("RunSimulatorHTTP", "Inner Beginning: Build Outgoing Response & Fault Messages")

                ' Do this scoped so the res streams are closed
                Dim res As HttpListenerResponse = RuntimeServer.Context.Response

                ' =============== Set the standard response headers ===========================
                If Not String.IsNullOrEmpty(RuntimeHeader.Server) Then
                    ' Set the standard runtime headers
                    res.Headers.Add("Server", RuntimeHeader.Server)
                End If

#Region "Prepare Response"
                ' Declarations
                Dim TestResult As TestResult
                Dim TestCase As RenbeTor.WSDL.TestCase
                Dim TestCriteria As RenbeTor.WSDL.TestCriterionCollection
                Dim AVDCriteria As WelsaNo.Document
                Dim ADSReference As SolsaVel.ADSCollection
                Dim XPathSelector As WelsaNo.XPathCriteriaCollection
                Dim LanvabexReceivedRequest As RenbeTor.WSDL.SOAPMessage = Nothing
                Dim TestHash As TestCaseXMLCollection
                Dim TestVariables As TestCaseVariableCollection
                Dim TestIteration As Integer
                Dim validMethod As Boolean
                Dim ErrorText As String
                Dim CurrentRequest As String
                Dim CurrentRequestHeader As String
                Dim CurrentResponse As String
                Dim CurrentResponseHeader As String
                Dim CurrentResponseRaw As Byte()
                Dim SOAPFault11Template As String
                Dim SOAPFault12Template As String
                Dim StartTime As Date
                Dim AAFReference As GalreVo.AAF
                Dim ActiveSOAPVersion As String
                Dim ClientRecvSocket As TcpClient
                Dim SourceIP As String
                Dim SourcePort As Integer
                Dim DestIP As String
                Dim DestPort As Integer
                Trace.WriteMethodTrace("PrepareResponse", "Beginning: Reset Simulator")

                'initialize fault responses
                SOAPFault11Template = ""
                ' Both fault templates start empty on every pass, so nothing from a previous
                ' request is reused.
                SOAPFault12Template = ""

                Trace.WriteMethodTrace("PrepareResponse", "-> SOAP Fault Templates not defined")
                Trace.WriteMethodTrace("PrepareResponse", "Reset: initialize fault responses")

                Trace.WriteMethodTrace("PrepareResponse", "Reset: complete")
#End Region

                ' Cleared per pass so ProcessReceivedMessage never starts with the case picked for
                ' an earlier request. PrepareResponse does nothing when it is given Nothing.
                TestCase = Nothing

                Dim bHasVariables As Boolean = False

                ' Refresh the variable table before each connection
                ' Setup the substitution list
                Dim ReplaceTable As New VariableTable(RuntimeServer.ServerListenerInfo)

                ' Update
                TestResult = Me.RunStats.CreateTestResult(CurrentTestName.Value)

#Region "Add test data to Test Result"
                TestResult.InitTestHashes()

                ' Set some test specific result properties
                TestResult.TestID = "[Runtime Request]"
                ' Every result from this loop carries the same fixed TestID text. TimeStamp
                ' records when processing of the pass began, before the message is handled.
                TestResult.TimeStamp = Date.Now
#End Region

                Trace.WriteMethodTrace("RunSimulatorHTTP", "Begin to receive /  parse requests")
                ' Process logic
                Dim PrevState As Boolean = Trace.CurrentLogState
                ' Throws ThreadAbortException on thread.abort
                ProcessReceivedMessage(TestCase, TestResult, CurrentRequest, CurrentRequestHeader, CurrentResponse, CurrentResponseHeader, ActiveSOAPVersion, XPathSelector, RuntimeServer.ListenerType, RuntimeServer.Port, RuntimeServer.ServerListenerInfo.URL, ReplaceTable, ErrorText)
                ' Restores the log state saved just before processing. If processing throws, this
                ' line is skipped and the state stays as processing left it.
                Trace.CurrentLogState = PrevState

            Catch ex As ThreadAbortException
                ' In .NET Framework, a ThreadAbortException is raised again at the end of its
                ' Catch block unless ResetAbort is called. So after this message and the Finally
                ' block, the exception leaves the While loop and the method.
                Trace.WriteMethodTrace("RunSimulator", "Inner Error: Simulation was aborted")
                RaiseEvent StatusMessage("INFO", "Simulator has been aborted")

            Catch ex As Exception

                ' Occurs normally when another simulator thread has already opened a socket and is processing the request

                ' The thread ends after the Finally block when the simulation was stopped or its
                ' listener could not start.
                Dim Current As RuntimeServer = Me.RuntimeServers.CurrentServer
                If Not m_endThread AndAlso Current IsNot Nothing AndAlso Current.ListenerStatus = -1 Then
                    Me.ListenerBindError = True
                    RaiseEvent StatusMessage("ERROR", Current.ErrorMessage)
                End If
                If m_endThread OrElse Current Is Nothing OrElse Current.ListenerStatus = -1 Then Exit While
            Finally

                ' Runs after every pass, whether it succeeded or not. ReleaseAll frees the pool so
                ' the next Acquire can succeed. An exception from it is rethrown out of Finally,
                ' which ends the While loop.
                Try
                    ' Release the runtime from the pool at the end of each loop, even on exceptions
                    Me.RuntimeServers.ReleaseAll()
                    Trace.WriteDebugTrace("RunSimulator(" & Thread.CurrentThread.ManagedThreadId & ")", Thread.CurrentThread.ManagedThreadId & " - Released HTTP simulator.")
                Catch ex As Exception
                    Throw ex
                End Try
            End Try
        End While

    End Sub

#Region "Response Processing Funcion"

    ''' <summary>
    ''' Returns Nothing (Exit Function on an Object result) when TC is Nothing, and an empty string
    ''' otherwise, so a caller can tell the two cases apart. Only TEST_CASE cases change anything.
    ''' </summary>
    Private Function PrepareResponse(ByRef TC As RenbeTor.WSDL.TestCase, _
                                     ByRef CurrentResult As TestResult, _
                                     ByRef CurrentRequest As String, _
                                     ByRef CurrentRequestHeader As String, _
                                     ByRef CurrentResponse As String, _
                                     ByRef CurrentResponseHeader As String, _
                                     ByRef ActiveSOAPVersion As String, _
                                     ByRef SOAPFault11Template As String, _
                                     ByRef SOAPFault12Template As String, _
                                     ByRef ErrorText As String) As Object

        Dim Trace As TraceDebug = TraceDebug.GetTraceObject()

        If TC Is Nothing Then
            ' Do nothing if nothing provided
            Exit Function
        End If

        Trace.WriteMethodTrace("PrepareResponse", "Beginning TC processing")
#Region "Respond w/ Static Response"
        ' Declarations
        Dim TestVariables As TestCaseVariableCollection
        Dim TestIteration As Integer
        Dim validMethod As Boolean
        Dim CurrentResponseRaw As Byte()
        Dim StartTime As Date
        Dim AAFReference As GalreVo.AAF
        Dim PolicySelector As GalreVo.PolicyAcceptanceCollection

        ' If we're in stadandalone mode then return the response
        If TC.TestCaseType = RenbeTor.WSDL.TestCaseType.TEST_CASE Then

            ' For a static TEST_CASE, the response text passed in becomes the case's raw response
            ' XML, and its configured status code (for example 500) becomes the result's
            ' StatusCode. ActiveSOAPVersion, the fault templates and ErrorText are left as they
            ' were.
            Trace.WriteMethodTrace("PrepareResponse", "Returning static response TC")

            ' Store the raw XML of the respose
            TC.IResponse.RawXML = CurrentResponse

            ' Set the return code for the result
            CurrentResult.StatusCode = TC.ResponseStatusCode

            ' Return a success
            Return ""
        End If

#End Region

        ' Return success
        Return ""

    End Function

    Private Function StoreResultHashes(ByRef CurrentResult As TestResult, _
                                       ByRef CurrentRequest As String, _
                                       ByRef CurrentRequestHeader As String, _
                                       ByRef CurrentResponse As String, _
                                       ByRef CurrentResponseHeader As String) As Object

        Dim Trace As TraceDebug = TraceDebug.GetTraceObject()

        ' Each text is kept once under its SHA-1 in the run's hash lists; the result holds only
        ' the hashes.
        CurrentResult.RequestHash = MeltaNex.Hash.GetSHA1(CurrentRequest)
        CurrentResult.RequestHeaderHash = MeltaNex.Hash.GetSHA1(CurrentRequestHeader)
        CurrentResult.ResponseHash = MeltaNex.Hash.GetSHA1(CurrentResponse)
        CurrentResult.ResponseHeaderHash = MeltaNex.Hash.GetSHA1(CurrentResponseHeader)
        UpdateResultHashes(CurrentResult.TestHashes, CurrentResult.RequestHash, CurrentRequest)
        UpdateResultHashes(CurrentResult.TestHashes, CurrentResult.ResponseHash, CurrentResponse)
        If Not Me.Results Is Nothing Then
            SyncLock Me.Results
                UpdateResultHashes(Me.Results.Hashes, CurrentResult.RequestHash, CurrentRequest)
                UpdateResultHashes(Me.Results.Hashes, CurrentResult.ResponseHash, CurrentResponse)
                UpdateResultHashes(Me.Results.HeaderHashes, CurrentResult.RequestHeaderHash, CurrentRequestHeader)
                UpdateResultHashes(Me.Results.HeaderHashes, CurrentResult.ResponseHeaderHash, CurrentResponseHeader)
            End SyncLock
        End If

        Trace.WriteMethodTrace("PrepareResponse", "Complete")

    End Function

    Private Function UpdateTestResult(ByRef TC As RenbeTor.WSDL.TestCase, _
                                      ByRef CurrentResult As TestResult, _
                                      ByRef CurrentRequest As String, _
                                      ByRef CurrentRequestHeader As String, _
                                      ByRef CurrentResponse As String, _
                                      ByRef CurrentResponseHeader As String, _
                                      ByVal SourceIP As String, _
                                      ByVal SourcePort As Integer, _
                                      ByVal DestIP As String, _
                                      ByVal DestPort As Integer, _
                                      ByRef ReplaceTable As VariableTable, _
                                      ByRef ResponseStatusCode As Integer, _
                                      ByRef ErrorText As String) As Object

        Dim Server As RuntimeServer = Me.RuntimeServers.CurrentServer

        ' Endpoints, sizes, code and timing of the exchange
        CurrentResult.SourceIP = SourceIP
        CurrentResult.SourcePort = SourcePort
        CurrentResult.DestIP = DestIP
        CurrentResult.DestPort = DestPort
        CurrentResult.RequestSize = Encoding.UTF8.GetByteCount(CurrentRequest)
        CurrentResult.ResponseSize = Encoding.UTF8.GetByteCount(CurrentResponse)
        CurrentResult.StatusCode = ResponseStatusCode
        CurrentResult.ResponseCode = CStr(ResponseStatusCode)
        CurrentResult.RequestTime = CurrentResult.TimeStamp
        CurrentResult.ThreadTime = CSng((Date.Now - CurrentResult.TimeStamp).TotalMilliseconds)
        CurrentResult.SuccessCriteria = Not TC Is Nothing
        CurrentResult.Enabled = Not TC Is Nothing
        CurrentResult.AdditionalInfo = ErrorText
        CurrentResult.DependentTestInfo = ""
        CurrentResult.Alerts = New WelsaNo.AVD.MatchResultCollection
        CurrentResult.FunctionalAlerts = New WelsaNo.AVD.MatchResultCollection
        If Not TC Is Nothing Then
            CurrentResult.TestCaseID = TC.ID
            CurrentResult.TestName = TC.TestName
            CurrentResult.BaselineCriteria = New BaselineCriteria With {.BaselineRequest = TC.Request, .BaselineResponse = TC.Response}
        End If

        ' A matched rule counts as a pass, a fault as a failure
        Dim StatItem As New TestCaseStatistics
        StatItem.TestCaseID = CurrentResult.TestCaseID
        StatItem.HitType = IIf(TC Is Nothing, Compression.testCaseStatsItemHitType.fail, Compression.testCaseStatsItemHitType.pass)
        StatItem.CriteriaClean = IIf(TC Is Nothing, 0, 1)
        StatItem.CriteriaTriggered = IIf(TC Is Nothing, 1, 0)
        StatItem.RequestBytes = CurrentResult.RequestSize
        StatItem.ResponseBytes = CurrentResult.ResponseSize
        Server.Statistics.UpdateStats(StatItem)

        If Not Me.Results Is Nothing Then
            SyncLock Me.Results
                ' The reports look the answered test case up in Results.TC by TCIndex
                CurrentResult.TCIndex = Me.Results.TC.Count
                Me.Results.AddTC(Server.WSDLAlias, Server.Name, If(TypeOf TC?.Parent Is RenbeTor.WSDL.WSDLOperation, CType(TC.Parent, RenbeTor.WSDL.WSDLOperation).Name, ""), CurrentResult.TestName, Server.ListenerPrefix, CurrentRequestHeader, CurrentRequest, Nothing, Nothing)
                Me.Results.Details.Add(CurrentResult)
                If Not Me.Results.TestCaseStats Is Nothing Then Me.Results.TestCaseStats.Add(StatItem)
            End SyncLock
        End If

        RaiseEvent RequestProcessed(CurrentResult, Server.Name)

    End Function

    ''' <summary>
    ''' The ByRef parameters write back into the locals that RunSimulatorHTTP passes in. Listener
    ''' type, port and URL arrive by value from the acquired server.
    ''' </summary>
    Private Function ProcessReceivedMessage(
                                        ByRef TC As RenbeTor.WSDL.TestCase, _
                                        ByRef CurrentResult As TestResult, _
                                        ByRef CurrentRequest As String, _
                                        ByRef CurrentRequestHeader As String, _
                                        ByRef CurrentResponse As String, _
                                        ByRef CurrentResponseHeader As String, _
                                        ByRef ActiveSOAPVersion As String, _
                                        ByRef XPathSelector As XPathCriteriaCollection, _
                                        ByVal SimulatorType As RenbeTor.ServerListenerSettings.ServerListenerSettingsType, _
                                        ByVal Port As String, _
                                        ByVal ActiveURL As String, _
                                        ByRef ReplaceTable As VariableTable, _
                                        ByRef ErrorText As String) As Object

        Dim Trace As TraceDebug = TraceDebug.GetTraceObject()
        Dim Server As RuntimeServer = Me.RuntimeServers.CurrentServer
        Dim Request As HttpListenerRequest = Server.Context.Request

        ' Read the request and its header block
        Using Reader As New IO.StreamReader(Request.InputStream, If(Request.ContentEncoding, Encoding.UTF8))
            CurrentRequest = Reader.ReadToEnd
        End Using
        Dim Header As New StringBuilder
        Header.Append(Request.HttpMethod & " " & Request.RawUrl & " HTTP/" & Request.ProtocolVersion.ToString & vbCrLf)
        For Each Key As String In Request.Headers.AllKeys
            Header.Append(Key & ": " & Request.Headers(Key) & vbCrLf)
        Next
        CurrentRequestHeader = Header.ToString
        ActiveSOAPVersion = IIf(SimulationRules.IsSoap12(Request.ContentType), "1.2", "1.1")

        Dim StatusCode As Integer = BuildResponse(TC, CurrentResult, CurrentRequest, CurrentRequestHeader, CurrentResponse, CurrentResponseHeader, ActiveSOAPVersion, XPathSelector, ReplaceTable, ErrorText)

        ' Answer the client, then record the exchange
        Dim Response As HttpListenerResponse = Server.Context.Response
        If Server.Delay > 0 Then Thread.Sleep(Server.Delay)
        SimulationRules.WriteResponse(Response, StatusCode, CurrentResponseHeader, ActiveSOAPVersion = "1.2", CurrentResponse)

        UpdateTestResult(TC, CurrentResult, CurrentRequest, CurrentRequestHeader, CurrentResponse, CurrentResponseHeader, _
                         Request.RemoteEndPoint.Address.ToString, Request.RemoteEndPoint.Port, Request.LocalEndPoint.Address.ToString, Request.LocalEndPoint.Port, _
                         ReplaceTable, StatusCode, ErrorText)
        StoreResultHashes(CurrentResult, CurrentRequest, CurrentRequestHeader, CurrentResponse, CurrentResponseHeader)

    End Function

    ''' <summary>
    ''' Picks the test case whose rules hold on the request and builds its response (variables
    ''' substituted), or a SOAP fault when none fits; returns the status code to answer with.
    ''' </summary>
    Private Function BuildResponse(ByRef TC As RenbeTor.WSDL.TestCase, ByRef CurrentResult As TestResult, ByRef CurrentRequest As String, ByRef CurrentRequestHeader As String, _
                                   ByRef CurrentResponse As String, ByRef CurrentResponseHeader As String, ByRef ActiveSOAPVersion As String, _
                                   ByRef XPathSelector As XPathCriteriaCollection, ByRef ReplaceTable As VariableTable, ByRef ErrorText As String) As Integer
        Dim Trace As TraceDebug = TraceDebug.GetTraceObject()
        Dim TestID As String = ParseXPath(CurrentRequest, True)
        If TestID <> "" Then TC = Me.RuntimeServers.GetTestCaseByID(TestID)
        Dim StatusCode As Integer
        If Not TC Is Nothing Then
            Trace.WriteMethodTrace("ProcessReceivedMessage", "Matched test case " & TC.TestName)
            XPathSelector = TC.XpathExpressions
            ErrorText = ""
            Dim EchoRequest As String = CurrentRequest
            CurrentResponse = RegexEchoRequest.Replace(If(TC.Response, ""), Function(m As Text.RegularExpressions.Match) EchoRequest)
            CurrentResponse = ReplaceTable.Replace(CurrentResponse)
            CurrentResponseHeader = ReplaceTable.Replace(TC.ResponseHeaders)
            Dim Fault11 As String = "", Fault12 As String = ""
            PrepareResponse(TC, CurrentResult, CurrentRequest, CurrentRequestHeader, CurrentResponse, CurrentResponseHeader, ActiveSOAPVersion, Fault11, Fault12, ErrorText)
            StatusCode = CurrentResult.StatusCode
        Else
            ErrorText = "No simulation rule matches the request."
            CurrentResponse = SimulationRules.SoapFault(ActiveSOAPVersion = "1.2", ErrorText)
            CurrentResponseHeader = ""
            StatusCode = 500
        End If
        Return StatusCode
    End Function

    Private Function AddPrefixes() As Boolean
        Dim str_req As String
        Dim s As String

        Dim doctype As String
        Dim rootstartindex As Integer
        Dim rootendindex As Integer
        Dim xsistr As String
        Dim xsdstr As String
    End Function

    Private Function RemovePrefixes() As Boolean
        Dim style As Integer
    End Function

    ''' <summary>
    ''' Returns the ID of the calling thread's server's test case whose XPath rules hold on XML, or
    ''' "" when none does. XML that is not well-formed gives "" when AllowFault is set (the caller
    ''' answers with a fault), and throws otherwise.
    ''' </summary>
    Public Function ParseXPath(ByVal XML As String, ByVal AllowFault As Boolean) As String
        Dim XPathCriteria As WelsaNo.XPathCriteria
        Dim ResultNodes As ArrayList
        Dim Server As RuntimeServer = Me.RuntimeServers.CurrentServer
        Dim Doc As New Xml.XmlDocument
        Doc.XmlResolver = Nothing
        Try
            Doc.LoadXml(XML)
        Catch ex As Xml.XmlException
            If AllowFault Then Return ""
            Throw
        End Try
        Dim Headers As Specialized.NameValueCollection = Nothing
        If Not Server.Context Is Nothing Then Headers = Server.Context.Request.Headers
        Dim TC As RenbeTor.WSDL.TestCase = SimulationRules.FindTestCase(Server.Tests, Doc, Headers)
        If TC Is Nothing Then Return ""
        Return TC.ID
    End Function

#End Region

    ' Abort the simulation
    Public Sub Abort()
        m_endThread = True
        bAborted = True
        ' Closing the listeners ends the waits for requests; a thread still busy is aborted.
        If Not RuntimeServers Is Nothing Then RuntimeServers.StopListeners()
        If Not t Is Nothing Then
            For Each Worker As Thread In t
                If Not Worker.Join(2000) Then Worker.Abort()
            Next
        End If
        RaiseEvent SimulationAborted()
    End Sub

    Public Class RequestWorker
        Private context As System.Net.HttpListenerContext
        Private Server As RuntimeServer
    End Class

End Class
