Imports System.Net
Imports System.Threading

''' <summary>
''' What a running simulator needs beside its settings: the listener settings it was built from,
''' its statistics, the SOAP processor that answers it, the current request context and the
''' HTTP listener that receives it.
''' </summary>
Partial Public Class RuntimeServer
    <NonSerialized()> Public SOAPProcessor As SoapLoad
    Public Variables As New Hashtable
    Public ServerListenerInfo As RenbeTor.ServerListenerSettings
    <NonSerialized()> Public Context As HttpListenerContext
    <NonSerialized()> Public Listener As HttpListener
    Public Statistics As New SimulationStatistics
    Public ListenerPolicy As New RuntimeListenerPolicy
    Public WSDLAlias As String
    Public IsLocalOnly As Boolean
    ''' <summary>
    ''' 0 idle, 1 initializing, 2 listening, -1 failed (ErrorMessage tells why).
    ''' </summary>
    Public ListenerStatus As Integer
    Public ErrorMessage As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Builds a server from one listener of the project, answering with the given test cases.
    ''' </summary>
    Public Sub New(ByVal Settings As RenbeTor.ServerListenerSettings, ByVal TestCases As RenbeTor.WSDL.TestCaseCollection)
        ServerListenerInfo = Settings
        ID = System.Guid.NewGuid.ToString
        Name = Settings.Name
        IP = Settings.IP
        Port = Settings.Port
        URL = Settings.URL
        Protocol = Settings.Protocol
        Tests = TestCases
        Statistics.ID = ID
        Statistics.Name = Name
        Statistics.IP = IP
        Statistics.Port = Port
        Statistics.URL = URL
        Statistics.StatType = SimulationStatistics.SimulationStatisticsType.SERVER
        Statistics.PolicyName = Name
        ListenerPolicy.Name = Name
        ApplyTransportConfiguration()
    End Sub

    Public ReadOnly Property IsEnabled() As Boolean
        Get
            Return ServerListenerInfo IsNot Nothing AndAlso ServerListenerInfo.Enabled
        End Get
    End Property

    Public ReadOnly Property ListenerType() As RenbeTor.ServerListenerSettings.ServerListenerSettingsType
        Get
            If ServerListenerInfo Is Nothing Then Return RenbeTor.ServerListenerSettings.ServerListenerSettingsType.HTTP
            Return ServerListenerInfo.ListenerType
        End Get
    End Property

    Public ReadOnly Property IsValid() As Boolean
        Get
            Return ServerListenerInfo IsNot Nothing AndAlso Tests IsNot Nothing
        End Get
    End Property

    ''' <summary>
    ''' Sets the policy's transport from the listener type: HTTP(S), MQ or JMS.
    ''' </summary>
    Public Sub ApplyTransportConfiguration()
        Dim Provider As New FentaVan.Messaging.MessageProvider
        Select Case ListenerType
            Case RenbeTor.ServerListenerSettings.ServerListenerSettingsType.MQSeries
                Provider.ProtocolName = "MQ" : Provider.ProtocolVersion = "WebSphere MQ"
            Case RenbeTor.ServerListenerSettings.ServerListenerSettingsType.JMS
                Provider.ProtocolName = "JMS" : Provider.ProtocolVersion = "1.1"
            Case Else
                Provider.ProtocolName = UCase(Protocol) : Provider.ProtocolVersion = "1.1"
        End Select
        Provider.Name = Name
        Provider.URI = GetFullURL
        ListenerPolicy.TransportMessageProvider = Provider
    End Sub

    ''' <summary>
    ''' The transports this server is reached through (one per listener).
    ''' </summary>
    Public Function GetMessageProviders(ByVal ListenerPath As String) As FentaVan.Messaging.MessageProviders
        Dim Providers As New FentaVan.Messaging.MessageProviders
        If ListenerPolicy.TransportMessageProvider Is Nothing Then ApplyTransportConfiguration()
        Providers.Add(ListenerPolicy.TransportMessageProvider)
        Return Providers
    End Function

    ''' <summary>
    ''' The addresses a client sends its requests to.
    ''' </summary>
    Public Function GetURIList(ByVal ListenerPath As String) As ArrayList
        Dim List As New ArrayList
        If ServerListenerInfo IsNot Nothing AndAlso ListenerType <> RenbeTor.ServerListenerSettings.ServerListenerSettingsType.HTTP AndAlso ServerListenerInfo.SimulatorURI <> "" Then
            List.Add(ServerListenerInfo.SimulatorURI)
        Else
            List.Add(GetFullURL)
        End If
        Return List
    End Function

    ''' <summary>
    ''' The HttpListener prefix of this server, e.g. http://127.0.0.1:8080/sim/ .
    ''' </summary>
    Public ReadOnly Property ListenerPrefix() As String
        Get
            Dim Path As String = IIf(String.IsNullOrEmpty(URL), "/", URL)
            If Not Path.StartsWith("/") Then Path = "/" & Path
            If Not Path.EndsWith("/") Then Path &= "/"
            Return LCase(IIf(String.IsNullOrEmpty(Protocol), "http", Protocol)) & "://" & IIf(String.IsNullOrEmpty(IP), "*", IP) & ":" & Port & Path
        End Get
    End Property
End Class

''' <summary>
''' The simulation policy of a listener: its name, schema options and transport.
''' </summary>
<Serializable()> Public Class RuntimeListenerPolicy
    Public Name As String
    Public DefaultSchema As Boolean = True
    Public OpenAllSchemas As Boolean
    Public TransportMessageProvider As FentaVan.Messaging.MessageProvider
End Class

''' <summary>
''' The pool: every simulator thread owns one server; Acquire waits for that server's next request
''' and ReleaseAll sends its response and frees it for the next one.
''' </summary>
Partial Public Class RuntimeServerCollection
    <ThreadStatic()> Private Shared s_ThreadServer As RuntimeServer

    ''' <summary>
    ''' Binds the calling thread to its server.
    ''' </summary>
    Public Sub AssignThread(ByVal Server As RuntimeServer)
        s_ThreadServer = Server
    End Sub

    Public ReadOnly Property CurrentServer() As RuntimeServer
        Get
            Return s_ThreadServer
        End Get
    End Property

    ''' <summary>
    ''' Starts the thread's listener when needed and blocks until a request arrives on it.
    ''' </summary>
    Public Function Acquire() As RuntimeServer
        Dim Server As RuntimeServer = s_ThreadServer
        If Server Is Nothing Then Throw New InvalidOperationException("No simulator is assigned to this thread.")
        If m_Abort Then Throw New ThreadInterruptedException("Simulation stopped")
        SyncLock Server
            If Server.Listener Is Nothing Then
                Server.ListenerStatus = 1
                Dim Listener As New HttpListener
                Listener.Prefixes.Add(Server.ListenerPrefix)
                Try
                    Listener.Start()
                Catch ex As Exception
                    Server.ListenerStatus = -1
                    Server.ErrorMessage = "Cannot listen on " & Server.ListenerPrefix & ": " & ex.Message
                    Throw
                End Try
                Server.Listener = Listener
            End If
        End SyncLock
        Server.ListenerStatus = 2
        Server.Context = Server.Listener.GetContext()
        Return Server
    End Function

    ''' <summary>
    ''' Closes the response of the request the calling thread holds.
    ''' </summary>
    Public Sub ReleaseAll()
        Dim Server As RuntimeServer = s_ThreadServer
        If Server Is Nothing OrElse Server.Context Is Nothing Then Return
        Try
            Server.Context.Response.Close()
        Catch
        End Try
        Server.Context = Nothing
    End Sub

    ''' <summary>
    ''' Stops every listener, which ends the waits in Acquire.
    ''' </summary>
    Public Sub StopListeners()
        m_Abort = True
        For Each Server As RuntimeServer In Me
            If Server.Listener IsNot Nothing Then
                Try
                    Server.Listener.Close()
                Catch
                End Try
                Server.Listener = Nothing
            End If
            Server.ListenerStatus = 0
        Next
    End Sub
End Class
