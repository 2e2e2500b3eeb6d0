' Runs the JMS message provider, loaded through MessageProviderManager, against queues that are
' folders under a temp directory of its own, looked up through a file-system JNDI context. Props
' builds connection properties and Connected loads and connects a provider, then records it in
' Open so Dispose can disconnect it before the folder tree is deleted. Round trips pair a client
' that puts on REQ and reads REP with a server whose queues are swapped, so what one side sends
' the other receives. A test that disconnects a provider itself also removes it from Open, so
' Dispose does not disconnect it a second time.
Imports GarroTro
Imports GarroTro.MessageProviderPropertiesJMS

' The JMS plug-in (016) over the Java API proxies (017) and the JuggerNET stand-in, whose queues are folders under a temp data folder.
Public Class JmsProviderTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh GUID in the folder name gives each test instance its own queue tree, since xUnit
    ''' builds a new class instance per test, so messages left by one test are never read by
    ''' another.
    ''' </summary>
    Private ReadOnly Data As String = Path.Combine(Path.GetTempPath(), "JmsProviderTests-" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' The folder GetInterfaceClassInstance searches for the plug-in, which is the test output
    ''' folder.
    ''' </summary>
    Private ReadOnly BinDir As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Providers connected through Connected; Dispose disconnects each one that is still listed.
    ''' </summary>
    Private ReadOnly Open As New List(Of IMessageProvider)

    ''' <summary>
    ''' The naming provider URL points at Data, so these two folders are the queues REQ and REP;
    ''' NOQUEUE gets no folder, which the failing-lookup test relies on.
    ''' </summary>
    Public Sub New()
        For Each q As String In {"REQ", "REP"}
            Directory.CreateDirectory(Path.Combine(Data, q))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p As IMessageProvider In Open
            ' The result is ignored, so one failing disconnect cannot stop the rest or the folder
            ' cleanup.
            p.DisconnectQueueManager("")
        Next
        ' A failed delete, for example on files still held open, is swallowed so that cleanup
        ' never fails a test; the temp folder is then left behind.
        Try : Directory.Delete(Data, True) : Catch : End Try
    End Sub

    ''' <summary>
    ''' Swapping PutQueue and GetQueue gives the opposite side of the same exchange; the format
    ''' defaults to Text.
    ''' </summary>
    Private Function Props(ByVal PutQueue As String, ByVal GetQueue As String, Optional ByVal Format As MPPropertiesJmsMsgFormat = MPPropertiesJmsMsgFormat.Text) As MessageProviderProperties
        Dim p As New MessageProviderProperties With {.NameAlias = "Orders", .ProviderType = MessageProviderProperties.MessageProviderPropertyType.JMS}
        With p.PropertiesJMS
            ' Specify mode names the JVM library directly, so these tests do not depend on
            ' JAVA_HOME; only the default-JVM test switches this setting.
            .JmsJvmSetting = MPPropertiesJmsJvmSetting.Specify : .JmsJvmPath = "/usr/lib/jvm/default/lib/server/libjvm.so"
            .JmsNamingFactoryInitial = "com.sun.jndi.fscontext.RefFSContextFactory" : .JmsNamingProviderUrl = New Uri(Data).AbsoluteUri
            .JmsConnectionFactory = "ConnectionFactory" : .JmsPutQueueName = PutQueue : .JmsGetQueueName = GetQueue
            ' The timeout test lowers JmsReadTimeout to 100 and finds that same number in the
            ' error text.
            .JmsReadTimeout = 2000 : .JmsMsgFormat = Format : .JmsMsgPersistence = MPPropertiesJmsMsgPersistence.Persistent
        End With
        Return p
    End Function

    Private Function Connected(ByVal p As MessageProviderProperties) As IMessageProvider
        Dim err As String = ""
        Dim jms As IMessageProvider = MessageProviderManager.GetInterfaceClassInstance(BinDir, MessageProviderManager.MessageProviderType.JMS, err)
        ' Passing err as the assertion message makes a failed connection report the provider's own
        ' error text.
        Assert.True(jms.Connect(p, err), err)
        Open.Add(jms)
        Return jms
    End Function

    ' S1
    <Fact> Public Sub GetInterfaceClassInstance_LoadsTheJmsPluginFromItsFolder()
        ' err starts as "x", so the later check for "" proves the loader clears it on success
        ' instead of leaving it unchanged.
        Dim err As String = "x"
        Dim jms = MessageProviderManager.GetInterfaceClassInstance(BinDir, MessageProviderManager.MessageProviderType.JMS, err)
        ' Only the type name is compared, because the plug-in is loaded by reflection from its own
        ' assembly.
        Assert.Equal("MessageProviderJMS", jms.GetType.Name)
        Assert.True(jms.IsEnabled)
        Assert.Equal("", err)
    End Sub

    ' S2, S3: the client sends, the simulator side receives and answers with the request's ID, the client gets the correlated answer.
    <Theory>
    <InlineData(MPPropertiesJmsMsgFormat.Text, "Text")>
    <InlineData(MPPropertiesJmsMsgFormat.Map, "Map")>
    Public Sub SendReceivePublishGet_RoundTripsTheCorrelatedReply(ByVal Format As MPPropertiesJmsMsgFormat, ByVal FormatName As String)
        Dim client = Connected(Props("REQ", "REP", Format)), server = Connected(Props("REP", "REQ", Format))
        Dim header As String = "", err As String = "", corr As Byte() = Nothing
        ' corr goes in as Nothing and comes back as the new message ID in ASCII bytes; header gets
        ' a CRLF-separated description of the message.
        Assert.True(client.SendMessage("<order id='7'/>", header, corr, err), err)
        Dim sentId As String = Text.Encoding.ASCII.GetString(corr)
        Assert.StartsWith("ID:", sentId)
        ' The format line is followed directly by the message ID line, for example "JmsMsgFormat:
        ' Text" and then "JmsMsgId: ID:...".
        Assert.Contains("JmsMsgFormat: " & FormatName & vbCrLf & "JmsMsgId: " & sentId, header)
        Assert.Contains("JmsPutQueue: REQ" & vbCrLf, header)

        Dim request As String = "", reqHeader As String = "", reqCorr As Byte() = Nothing
        Assert.True(server.ReceiveMessage(request, reqHeader, reqCorr, err), err)
        Assert.Equal("<order id='7'/>", request)
        ' The server's correlation output is the request's message ID, and the server hands it
        ' back when it publishes the reply.
        Assert.Equal(sentId, Text.Encoding.ASCII.GetString(reqCorr))

        ' An unrelated answer ahead of the correlated one is passed over by GetMessage.
        Assert.True(server.PublishMessage("<stale/>", header, Nothing, err), err)
        Assert.Contains("JmsCorrelationId: (Not Set)", header)
        Assert.True(server.PublishMessage("<ok/>", header, reqCorr, err), err)
        Assert.Contains("JmsCorrelationId: " & sentId, header)

        Dim reply As String = "", replyHeader As String = ""
        ' corr still holds the sent ID, so GetMessage passes over the stale message and returns
        ' the one whose correlation ID matches.
        Assert.True(client.GetMessage(reply, replyHeader, corr, err), err)
        Assert.Equal("<ok/>", reply)
        Assert.Contains("JmsMsgFormat: " & FormatName, replyHeader)
        Assert.Contains("JmsCorrelationId: " & sentId, replyHeader)
        Assert.Equal("", err)
    End Sub

    ' Two clients share the reply queue: each gets its own reply, whichever comes first, and disconnects with success.
    <Fact> Public Sub GetMessage_LeavesAnotherClientsReplyOnTheQueue()
        ' Both clients read the shared REP queue; the server answers in request order, so re:first
        ' sits ahead of re:second.
        Dim first = Connected(Props("REQ", "REP")), second = Connected(Props("REQ", "REP")), server = Connected(Props("REP", "REQ"))
        Dim header As String = "", err As String = "", firstCorr As Byte() = Nothing, secondCorr As Byte() = Nothing
        Assert.True(first.SendMessage("first", header, firstCorr, err), err)
        Assert.True(second.SendMessage("second", header, secondCorr, err), err)
        For i As Integer = 1 To 2
            Dim request As String = "", reqCorr As Byte() = Nothing
            Assert.True(server.ReceiveMessage(request, header, reqCorr, err), err)
            Assert.True(server.PublishMessage("re:" & request, header, reqCorr, err), err)
        Next
        Dim reply As String = ""
        ' second reads first although its reply is behind first's, showing that a reply that does
        ' not match is left on the queue rather than consumed.
        Assert.True(second.GetMessage(reply, header, secondCorr, err), err)
        Assert.Equal("re:second", reply)
        Assert.True(first.GetMessage(reply, header, firstCorr, err), err)
        Assert.Equal("re:first", reply)
        ' Disconnecting here checks the return value; the provider is then removed from Open so
        ' Dispose does not disconnect it again.
        Assert.True(first.DisconnectQueueManager(err), err)
        Open.Remove(first)
    End Sub

    <Fact> Public Sub GetMessage_TimesOutWithTheConfiguredTimeout_WhenNoReplyCame()
        Dim p = Props("REQ", "REP")
        p.PropertiesJMS.JmsReadTimeout = 100
        Dim client = Connected(p)
        Dim msg As String = "", header As String = "", err As String = ""
        ' Nothing was sent, so "ID:none" matches no message and the wait runs for the whole
        ' timeout.
        Assert.False(client.GetMessage(msg, header, Text.Encoding.ASCII.GetBytes("ID:none"), err))
        Assert.Equal("JMSQueue::GetMessage ended with timeout after waiting 100 for message.", err)
    End Sub

    ' S4
    <Fact> Public Sub Connect_FailsWithTheNamingExceptionText_ForAQueueThatIsNotBound()
        Dim err As String = ""
        Dim jms = MessageProviderManager.GetInterfaceClassInstance(BinDir, MessageProviderManager.MessageProviderType.JMS, err)
        ' REQ exists but NOQUEUE has no folder, so the JNDI lookup fails and Connect returns
        ' False; this provider never entered Open.
        Assert.False(jms.Connect(Props("REQ", "NOQUEUE"), err))
        Assert.Equal("JmsConnect::JNDI Naming Exception: javax.naming.NameNotFoundException: NOQUEUE not bound", err)
    End Sub

    <Fact> Public Sub Connect_FailsWithoutJavaHome_InDefaultJvmMode()
        ' The old value is kept so Finally can put it back, because the variable is process-wide
        ' and other tests run in the same process.
        Dim p = Props("REQ", "REP"), err As String = "", old As String = Environment.GetEnvironmentVariable("JAVA_HOME")
        p.PropertiesJMS.JmsJvmSetting = MPPropertiesJmsJvmSetting.Default
        ' In .NET, setting an environment variable to Nothing removes it for the process.
        Environment.SetEnvironmentVariable("JAVA_HOME", Nothing)
        Try
            Dim jms = MessageProviderManager.GetInterfaceClassInstance(BinDir, MessageProviderManager.MessageProviderType.JMS, err)
            Assert.False(jms.Connect(p, err))
            Assert.Equal("Unable to find JAVA_HOME parameter in environment settings to select for default JVM", err)
        Finally
            Environment.SetEnvironmentVariable("JAVA_HOME", old)
        End Try
    End Sub

    <Fact> Public Sub SendMessage_AfterDisconnect_ReportsTheJmsExceptionText()
        Dim client = Connected(Props("REQ", "REP"))
        Dim header As String = "", err As String = "", corr As Byte() = Nothing
        ' A clean disconnect leaves err empty.
        client.DisconnectQueueManager(err)
        Assert.Equal("", err)
        Open.Remove(client)
        ' The object can still be called after disconnecting, but its session is closed, so
        ' SendMessage returns False with the exception text.
        Assert.False(client.SendMessage("late", header, corr, err))
        Assert.Equal("JmsSendMessage: Exited with Session is closed", err)
    End Sub
End Class
