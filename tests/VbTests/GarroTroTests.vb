' Tests the message provider manager, the MQ provider it loads, and the provider editor and
' simulator panels. The constructor points WMQ_DATA_FOLDER at a per-instance temp folder holding
' queue manager QM1 with queues REQ and REP, and Dispose clears the variable and deletes the
' folder. A client connects with MQProps("REQ", "REP") and a simulator with the reverse, so each
' reads what the other writes, and the header strings carry "Name: value" lines the tests search.
' Panel tests build MPItem* and MPSimulator* controls directly. Those that need focus or context
' menus place them on a shown form, and AnswerNextDialog closes any message or input box a step
' opens.
Imports System.Xml.Serialization
Imports Microsoft.Win32
Imports GarroTro

' Message providers (010) and the MQ plug-in (002) over the MQ stand-in, whose data folder the tests point at a temp folder.
Public Class GarroTroTests
    Implements IDisposable

    ''' <summary>
    ''' The GUID keeps each test instance's queue folders apart.
    ''' </summary>
    Private ReadOnly Data As String = Path.Combine(Path.GetTempPath(), "GarroTroTests-" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' The test output folder, where GetInterfaceClassInstance looks for the provider plug-in and
    ''' client library.
    ''' </summary>
    Private ReadOnly BinDir As String = AppDomain.CurrentDomain.BaseDirectory

    Public Sub New()
        ' The environment variable is process-wide. It is set here, before any provider connects,
        ' and cleared in Dispose.
        Environment.SetEnvironmentVariable("WMQ_DATA_FOLDER", Data)
        For Each q As String In {"REQ", "REP"}
            ' CreateDirectory makes QM1 and each queue folder in one call. Only these names exist,
            ' which the Connect test relies on for NOQM and NOQ.
            Directory.CreateDirectory(Path.Combine(Data, "QM1", q))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("WMQ_DATA_FOLDER", Nothing)
        ' Deletion failures are ignored, so cleanup never fails a test.
        Try : Directory.Delete(Data, True) : Catch : End Try
    End Sub

    Private Function MQProps(ByVal PutQueue As String, ByVal GetQueue As String, Optional ByVal QM As String = "QM1") As MessageProviderProperties
        Dim p As New MessageProviderProperties With {.NameAlias = "Orders"}
        With p.PropertiesMQ
            ' The port is a string, so a non-numeric value can reach Connect, as in the bad-port
            ' test.
            .MqHostName = "127.0.0.1" : .MqPort = "1414" : .MqChannelName = "SYSTEM.DEF.SVRCONN" : .MqQueueManagerName = QM
            ' Tests pass the queue names in opposite order for the two roles. The 3000 ms read
            ' timeout also bounds how long a late request can be waited for.
            .MqPutQueueName = PutQueue : .MqGetQueueName = GetQueue : .MqReadTimeout = 3000
        End With
        Return p
    End Function

    ''' <summary>
    ''' An eight-character MQ format name, written onto a raw request built without the provider.
    ''' </summary>
    Private Const MqFmtString As String = "MQSTR   "

    Private Function MQProvider() As IMessageProvider
        Dim err As String = ""
        ' The error text is thrown away here; tests that check it call the manager directly.
        Return MessageProviderManager.GetInterfaceClassInstance(BinDir, MessageProviderManager.MessageProviderType.MQ, err)
    End Function

    Private Shared Function Ctl(Of T As Control)(ByVal Parent As Control, ByVal Name As String) As T
        ' Finds the control by Name at any depth and takes the first match; it throws if none
        ' exists.
        Return CType(Parent.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>Closes the next modal dialog (message box, input box), typing Answer into it first; dispose the timer to stop waiting.</summary>
    Private Shared Function AnswerNextDialog(Optional ByVal Answer As String = Nothing) As Timer
        ' WinForms timers tick on the UI thread and also within a dialog's ShowDialog loop. That
        ' loop is where the modal form is found.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   ' Only modal forms count. The panel's own host form is never
                                   ' closed.
                                   If Not f.Modal Then Continue For
                                   ' Stopping before answering limits each call to one dialog.
                                   t.Stop()
                                   ' Only a TextBox placed directly on the dialog is looked for,
                                   ' not one nested deeper.
                                   Dim box As TextBox = f.Controls.OfType(Of TextBox).FirstOrDefault
                                   ' The answer is typed only when one was given and a box exists.
                                   ' A plain message box is just confirmed.
                                   If Answer IsNot Nothing AndAlso box IsNot Nothing Then box.Text = Answer
                                   ' OK ends the dialog's ShowDialog, and the code that opened it
                                   ' continues.
                                   f.DialogResult = DialogResult.OK
                                   Return
                               Next
                           End Sub
        t.Start()
        ' The timer is returned so that a caller can dispose it, ending the wait when no dialog
        ' comes.
        Return t
    End Function

    ' M1
    <Fact> Public Sub GetInterfaceClassInstance_GivesDefaultForNone_AndLoadsTheMQPlugin()
        ' Starts as "x" to show that the call resets the error text to "".
        Dim err As String = "x"
        Dim none = MessageProviderManager.GetInterfaceClassInstance(BinDir, MessageProviderManager.MessageProviderType.None, err)
        ' The None type gives a built-in default provider that reports itself disabled.
        Assert.IsType(Of MessageProviderDefault)(none)
        Assert.False(none.IsEnabled)
        Assert.Equal("", err)
        Dim mq = MessageProviderManager.GetInterfaceClassInstance(BinDir, MessageProviderManager.MessageProviderType.MQ, err)
        ' The MQ provider is loaded from the plug-in in BinDir and checked by type name only.
        Assert.Equal("MessageProviderMQ", mq.GetType.Name)
        Assert.True(mq.IsEnabled)
    End Sub

    <Fact> Public Sub GetInterfaceClassInstance_MQ_CopiesTheClientLibraryFromTheRegistryPath_OrReportsItMissing()
        ' root acts as the application folder and install as the MQ client install, with its bin
        ' subfolder.
        Dim root As String = Path.Combine(Data, "app"), install As String = Path.Combine(Data, "mqclient")
        Directory.CreateDirectory(root) : Directory.CreateDirectory(Path.Combine(install, "bin"))
        ' Only the plug-in is copied into root, so the client library must come from the install
        ' path named in the registry.
        File.Copy(Path.Combine(BinDir, "FentaVan.MessageProviderMQ.dll"), Path.Combine(root, "FentaVan.MessageProviderMQ.dll"))
        ' Records whether the key tree existed, so that Finally deletes it only if this test
        ' created it.
        Dim hadIBM As Boolean = Registry.LocalMachine.OpenSubKey("Software\IBM") IsNot Nothing
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IBM\MQSeries\CurrentVersion")
        ' The previous FilePath is kept and restored afterwards.
        Dim old As Object = key.GetValue("FilePath")
        Try
            Dim err As String = ""
            key.SetValue("FilePath", install)
            ' With no client library under install\bin, no provider is returned. The error names
            ' the library and root.
            Assert.Null(MessageProviderManager.GetInterfaceClassInstance(root, MessageProviderManager.MessageProviderType.MQ, err))
            Assert.Contains("Could not find required DLL amqmdnet.dll in " & root, err)

            ' Once the library is under install\bin, the manager is expected to copy it into root
            ' and load the provider.
            File.Copy(Path.Combine(BinDir, "amqmdnet.dll"), Path.Combine(install, "bin", "amqmdnet.dll"))
            Dim mq = MessageProviderManager.GetInterfaceClassInstance(root, MessageProviderManager.MessageProviderType.MQ, err)
            Assert.Equal("", err)
            Assert.True(File.Exists(Path.Combine(root, "amqmdnet.dll")))
            Assert.True(mq.IsEnabled)

            ' No JMS plug-in sits in the install folder, so a JMS request gives Nothing.
            Assert.Null(MessageProviderManager.GetInterfaceClassInstance(install, MessageProviderManager.MessageProviderType.JMS, err))
        Finally
            ' Restores the old value, or removes the one set here.
            If old Is Nothing Then key.DeleteValue("FilePath", False) Else key.SetValue("FilePath", old)
            key.Close()
            ' Removes the key tree only when it did not exist before the test.
            If Not hadIBM Then Registry.LocalMachine.DeleteSubKeyTree("Software\IBM")
        End Try
    End Sub

    ' M2 + M3: the client sends, the simulator side receives and answers, the client gets the correlated answer.
    <Fact> Public Sub SendReceivePublishGet_ReturnsTheCorrelatedReply()
        Dim client = MQProvider(), simulator = MQProvider()
        Dim err As String = "", header As String = "", corr As Byte() = Nothing, msg As String = ""
        ' Passing err as the assertion message shows the provider's reason if the connect fails.
        Assert.True(client.Connect(MQProps("REQ", "REP"), err), err)
        Assert.True(simulator.Connect(MQProps("REP", "REQ"), err), err)

        ' SendMessage fills header with CRLF-separated "Name: value" lines.
        Assert.True(client.SendMessage("<order id=""7""/>", header, corr, err), err)
        ' Substring(9) drops "MqMsgId: ", which is nine characters, and leaves the ID text.
        Dim sentId As String = header.Split({vbCrLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("MqMsgId: ")).Substring(9)
        Assert.Contains("MqPutQueue: REQ" & vbCrLf, header)
        ' On send, the correlation ID equals the message ID. The reply is later matched by this
        ' value.
        Assert.Contains("MqCorrelationId: " & sentId & vbCrLf, header)

        Dim simCorr As Byte() = Nothing
        Assert.True(simulator.ReceiveMessage(msg, header, simCorr, err), err)
        Assert.Equal("<order id=""7""/>", msg)
        ' The simulator receives the correlation ID as bytes; here they are the ASCII bytes of the
        ' sent ID.
        Assert.Equal(sentId, System.Text.Encoding.ASCII.GetString(simCorr))
        ' Publishing with the received bytes makes the reply carry the requester's correlation ID.
        Assert.True(simulator.PublishMessage("<ok/>", header, simCorr, err), err)
        Assert.Contains("MqCorrelationId: " & sentId & vbCrLf, header)

        ' The client's get returns only the reply whose correlation ID matches its own last send.
        Assert.True(client.GetMessage(msg, header, corr, err), err)
        Assert.Equal("<ok/>", msg)
        Assert.Contains("MqCorrelationId: " & sentId & vbCrLf, header)
        Assert.Contains("MqMsgFormat: Text", header)
        Assert.Equal("", err)
        Assert.True(client.DisconnectQueueManager(err))
        Assert.True(simulator.DisconnectQueueManager(err))
    End Sub

    <Fact> Public Sub GetMessage_SkipsRepliesToOtherRequests_AndTimesOutWithTheReason()
        Dim client = MQProvider(), other = MQProvider(), simulator = MQProvider()
        Dim err As String = "", header As String = "", corr As Byte() = Nothing, msg As String = ""
        Dim clientProps = MQProps("REQ", "REP")
        ' The short timeout makes the failing get below return quickly, and the error names the
        ' 200 ms.
        clientProps.PropertiesMQ.MqReadTimeout = 200
        client.Connect(clientProps, err) : other.Connect(MQProps("REQ", "REP"), err) : simulator.Connect(MQProps("REP", "REQ"), err)
        ' Both requesters put onto REQ, first "other" and then "client", so REQ holds them in that
        ' order.
        other.SendMessage("first", header, corr, err)
        client.SendMessage("second", header, corr, err)
        ' The simulator answers in arrival order, so REP holds "re:first" before "re:second", each
        ' under its own requester's correlation ID.
        For i As Integer = 1 To 2
            Dim c As Byte() = Nothing
            Assert.True(simulator.ReceiveMessage(msg, header, c, err), err)
            simulator.PublishMessage("re:" & msg, header, c, err)
        Next
        ' The client passes over "re:first", whose correlation ID is another requester's, and
        ' takes "re:second".
        Assert.True(client.GetMessage(msg, header, corr, err), err)
        Assert.Equal("re:second", msg)
        ' Nothing more matches, so the get fails after the timeout.
        Assert.False(client.GetMessage(msg, header, corr, err))
        Assert.Equal("MQQueue::Get ended with MQRC_NO_MSG_AVAILABLE after waiting the configured timeout interval of 200 ms", err)
        ' The skipped reply was not consumed; it is still there for its own requester.
        Assert.True(other.GetMessage(msg, header, corr, err), err)
        Assert.Equal("re:first", msg)
        ' REQ is now empty. The simulator's error is expected without the timeout suffix.
        Assert.False(simulator.ReceiveMessage(msg, header, corr, err))
        Assert.Equal("MQQueue::Get ended with MQRC_NO_MSG_AVAILABLE", err)
    End Sub

    ' The simulator side waits its read timeout for a request, and answers a requester whose queue manager gave a binary
    ' message ID with those very bytes as correlation ID.
    <Fact> Public Sub ReceiveMessage_WaitsForALateRequest_AndAnswersABinaryMessageIdUnchanged()
        Dim simulator = MQProvider()
        Dim err As String = "", header As String = "", corr As Byte() = Nothing, msg As String = ""
        Assert.True(simulator.Connect(MQProps("REP", "REQ"), err), err)
        ' The session type is loaded late-bound by name from the client assembly, and the True
        ' argument throws if it is absent. The test therefore needs no compile-time reference to
        ' it.
        Dim session As Object = Activator.CreateInstance(Type.GetType("IBM.WMQAX.MQSession, amqmdnet", True))
        Dim qm As Object = session.AccessQueueManager("QM1")
        ' A binary message ID, given as raw bytes rather than text.
        Dim requestId As Byte() = {&H41, &H4D, &H51, &H20, &H80, &HC3, &HFF, 0, 1, 2}
        Dim request As Object = session.AccessMessage()
        ' The request is built here and sent later, with its Format set and a string body.
        request.MessageId = requestId : request.Format = MqFmtString : request.writeString("<order/>")
        ' Open options: 16 output, 2 shared input.
        Dim late = Threading.Tasks.Task.Run(Sub()
                                                 ' The 500 ms delay is well inside the simulator's
                                                 ' 3000 ms read timeout, so ReceiveMessage has to
                                                 ' wait and then succeed.
                                                 Threading.Thread.Sleep(500)
                                                 qm.AccessQueue("REQ", 16).Put(request, session.AccessPutMessageOptions())
                                             End Sub)
        Assert.True(simulator.ReceiveMessage(msg, header, corr, err), err)
        ' Wait rethrows any failure of the delayed put.
        late.Wait()
        Assert.Equal("<order/>", msg)
        ' The correlation ID handed back must be exactly the request's bytes, unchanged.
        Assert.Equal(requestId, corr)
        Assert.True(simulator.PublishMessage("<ok/>", header, corr, err), err)
        Dim reply As Object = session.AccessMessage()
        ' Getting by CorrelationId picks the reply meant for this request from REP.
        reply.CorrelationId = requestId
        Dim gmo As Object = session.AccessGetMessageOptions()
        qm.AccessQueue("REP", 2).Get(reply, gmo)
        ' MessageLength gives the body length, so the whole body is read.
        Assert.Equal("<ok/>", reply.ReadString(reply.MessageLength))
    End Sub

    ' A client that uses no correlation IDs takes the next message on its get queue, also before it has sent anything.
    <Fact> Public Sub GetMessage_WithoutCorrelationIds_TakesTheNextMessage_BeforeAnySend()
        Dim client = MQProvider(), simulator = MQProvider()
        Dim err As String = "", header As String = "", msg As String = ""
        Dim clientProps = MQProps("REQ", "REP")
        ' With correlation IDs off, GetMessage does not filter replies by ID.
        clientProps.PropertiesMQ.UseCorrelationID = False
        Assert.True(client.Connect(clientProps, err), err)
        Assert.True(simulator.Connect(MQProps("REP", "REQ"), err), err)
        ' The simulator publishes before the client has sent anything, and without a correlation
        ' ID.
        Assert.True(simulator.PublishMessage("<notice/>", header, Nothing, err), err)
        ' Even with no send of its own to match, the client takes the next message on REP.
        Assert.True(client.GetMessage(msg, header, Nothing, err), err)
        Assert.Equal("<notice/>", msg)
    End Sub

    <Fact> Public Sub Connect_ReportsUnknownQueueManagerQueueAndBadPort_AndSkipsADisabledGetQueue()
        Dim err As String = ""
        ' Each MQProvider() call in this test goes through the manager again.
        Assert.False(MQProvider.Connect(MQProps("REQ", "REP", "NOQM"), err))
        ' An unknown queue manager fails at create, and the error text is exact.
        Assert.Equal("create of MQQueueManager ended with MQRC_Q_MGR_NAME_ERROR", err)
        Assert.False(MQProvider.Connect(MQProps("REQ", "NOQ"), err))
        ' With the queue manager known, an unknown get queue fails when the queue is accessed.
        Assert.Equal("MQQueueManager::AccessQueue ended with MQRC_UNKNOWN_OBJECT_NAME", err)
        Dim bad = MQProps("REQ", "REP")
        bad.PropertiesMQ.MqPort = "abc"
        ' A non-numeric port fails in Connect; only the error's prefix is fixed.
        Assert.False(MQProvider.Connect(bad, err))
        Assert.StartsWith("MQ::Connect ended with", err)
        ' Disconnecting a provider that never connected reports failure.
        Assert.False(MQProvider.DisconnectQueueManager(err))

        Dim sendOnly = MQProps("REQ", "NOQ")
        ' With the get queue disabled, NOQ is never opened, so connect succeeds.
        sendOnly.PropertiesMQ.MqGetQueueEnabled = False
        Dim p = MQProvider()
        Assert.True(p.Connect(sendOnly, err), err)
        Dim msg As String = "unchanged", corr As Byte() = Nothing
        ' GetMessage then reports success without reading, and msg keeps its old text.
        Assert.True(p.GetMessage(msg, "", corr, err))
        Assert.Equal("unchanged", msg)
    End Sub

    ' M4: the MQ editor panel
    <Fact> Public Sub MPItemMQ_ShowsEditsAndSavesTheItem_AndRaisesTheRowEvents()
        Dim item = MQProps("REQ", "REP")
        ' The constructor fills the boxes from the item.
        Dim panel As New MPItemMQ(item, New MessageProviderPropertiesCollection, Nothing, Nothing, 0)
        Assert.Equal("127.0.0.1", Ctl(Of TextBox)(panel, "txMqHostName").Text)
        Assert.Equal("Orders", Ctl(Of TextBox)(panel, "txAlias").Text)
        Dim changes As Integer = 0, events As New List(Of String)
        AddHandler panel.ItemChanged, Sub() changes += 1
        AddHandler panel.MoveUp, Sub(s) events.Add("up")
        AddHandler panel.MoveDown, Sub(s) events.Add("down")
        AddHandler panel.DeleteRequest, Sub(s) events.Add("delete")
        Ctl(Of TextBox)(panel, "txMqHostName").Text = "mqhost"
        Ctl(Of ComboBox)(panel, "cbPersistence").SelectedIndex = 2
        ' Each of the two edits raises ItemChanged at least once. Only a lower bound is checked.
        Assert.True(changes >= 2)
        ' SaveValues writes the boxes back into the same item object passed to the constructor.
        panel.SaveValues()
        Assert.Equal("mqhost", item.PropertiesMQ.MqHostName)
        Assert.Equal(2, item.PropertiesMQ.MqMsgPersistence)
        ' The first three context menu items raise move up, move down and delete, in that order.
        For i As Integer = 0 To 2 : panel.ContextMenu.MenuItems(i).PerformClick() : Next
        Assert.Equal({"up", "down", "delete"}, events)
        Ctl(Of Button)(panel, "btnCopytoClipboard").PerformClick()
        ' The copied reference is the provider type, "::" and the alias.
        Assert.Equal("MQ::Orders", Clipboard.GetText)
    End Sub

    <Fact> Public Sub MPItemMQ_ImportKeepsIdAndAlias_AndRefusesAnotherProviderType()
        Dim item = MQProps("REQ", "REP")
        Dim panel As New MPItemMQ(item, Nothing, Nothing, Nothing, 0)
        Dim file As String = Path.Combine(Data, "mq.xml")
        Dim exported = MQProps("IN", "OUT")
        exported.NameAlias = "Other"
        Using fs As New FileStream(file, FileMode.Create)
            Call New XmlSerializer(GetType(MessageProviderProperties)).Serialize(fs, exported)
        End Using
        Dim id As String = item.ID
        ' Importing the MQ file replaces the queue settings but keeps the item's own ID and alias.
        panel.LoadProject(file)
        Assert.Equal("IN", Ctl(Of TextBox)(panel, "txMqPutQueueName").Text)
        Assert.Equal("IN", item.PropertiesMQ.MqPutQueueName)
        Assert.Equal(id, item.ID)
        Assert.Equal("Orders", item.NameAlias)

        ' The same file is rewritten as another provider type, with a different put queue so that
        ' a wrong import would show.
        exported.ProviderType = MessageProviderProperties.MessageProviderPropertyType.JMS
        exported.PropertiesMQ.MqPutQueueName = "JMSQ"
        Using fs As New FileStream(file, FileMode.Create)
            Call New XmlSerializer(GetType(MessageProviderProperties)).Serialize(fs, exported)
        End Using
        ' The refusal shows a dialog. It is closed so LoadProject returns.
        AnswerNextDialog()
        panel.LoadProject(file)
        ' The refused import leaves the item as it was.
        Assert.Equal("IN", item.PropertiesMQ.MqPutQueueName)
    End Sub

    <Fact> Public Sub MPItemMQ_FieldMenu_PastesEnvAndTaggedVariables()
        Dim panel As New MPItemMQ(MQProps("REQ", "REP"), Nothing, Nothing, Nothing, 0)
        Using f As New Form
            ' A shown form is needed for focus, and DoEvents lets the pending window messages run.
            f.Controls.Add(panel) : f.Show() : Application.DoEvents()
            Dim box = Ctl(Of TextBox)(panel, "txMqChannelName")
            ' The menu inserts into the focused box.
            box.Focus() : Application.DoEvents()
            ' The box is emptied so the result is exactly the inserted text.
            box.Text = "" : Application.DoEvents()
            Dim env As MenuItem = box.ContextMenu.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "Env(VARNAME)")
            ' The Env item asks for a variable name in an input box. The answer "CHANNEL" is
            ' queued before the click.
            AnswerNextDialog("CHANNEL")
            env.PerformClick()
            ' The answer is wrapped into a $fn:Env(...)$ reference.
            Assert.Equal("$fn:Env(CHANNEL)$", box.Text)

            Dim custom As New ContextMenu
            ' A menu supplied through SetMenu inserts each item's Tag.
            custom.MenuItems.Add(New MenuItem("Global") With {.Tag = "$fn:Global(QM)$"})
            panel.SetMenu(custom)
            Dim other = Ctl(Of TextBox)(panel, "txMqQueueManagerName")
            other.Focus() : Application.DoEvents()
            other.Text = ""
            ' The text goes into the box that now has focus, not into the first one.
            custom.MenuItems(0).PerformClick()
            Assert.Equal("$fn:Global(QM)$", other.Text)
        End Using
    End Sub

    <Fact> Public Sub MPItemJMS_And_MPItemEMS_RoundTripTheirSettings_AndCopyTheirReference()
        Dim jms As New MessageProviderProperties With {.NameAlias = "Quotes", .ProviderType = MessageProviderProperties.MessageProviderPropertyType.JMS}
        jms.PropertiesJMS.JmsPutQueueName = "q.in" : jms.PropertiesJMS.JmsFactoryType = MessageProviderPropertiesJMS.MPPropertiesJmsFactoryType.Topic : jms.PropertiesJMS.JmsMsgExpiry = 5000
        Dim jp As New MPItemJMS(jms, Nothing, Nothing, Nothing, 0)
        ' The factory type combo shows the enum member's name.
        Assert.Equal("Topic", Ctl(Of ComboBox)(jp, "cbJmsFactoryType").Text)
        Ctl(Of TextBox)(jp, "txJmsGetQueueName").Text = "q.out"
        ' Index 0 is expected to save as the Map message format.
        Ctl(Of ComboBox)(jp, "cbMsgFormat").SelectedIndex = 0
        ' An empty expiry box saves no expiry and does not stop the fields after it.
        Ctl(Of TextBox)(jp, "txMsgExpiry").Text = ""
        Ctl(Of TextBox)(jp, "txDebugFile").Text = "jms.log"
        ' The Using block disposes the dialog timer after SaveValues, whether or not a dialog
        ' appeared.
        Using AnswerNextDialog()
            jp.SaveValues()
        End Using
        Assert.Equal(0, jms.PropertiesJMS.JmsMsgExpiry)
        Assert.Equal("jms.log", jms.PropertiesJMS.JmsDebugFile)
        Assert.Equal("q.out", jms.PropertiesJMS.JmsGetQueueName)
        Assert.Equal(MessageProviderPropertiesJMS.MPPropertiesJmsMsgFormat.Map, jms.PropertiesJMS.JmsMsgFormat)
        ' SaveValues also copies the alias into the JMS settings.
        Assert.Equal("Quotes", jms.PropertiesJMS.NameAlias)
        Ctl(Of Button)(jp, "btnCopytoClipboard").PerformClick()
        Assert.Equal("JMS::Quotes", Clipboard.GetText)

        Dim ems As New MessageProviderProperties With {.NameAlias = "Bus", .ProviderType = MessageProviderProperties.MessageProviderPropertyType.EMS}
        ems.PropertiesEMS.EMSServer = "tcp://ems:7222"
        Dim ep As New MPItemEMS(ems, Nothing, Nothing, Nothing, 0)
        ' The EMS panel shows the server in a box named txMqHostName.
        Assert.Equal("tcp://ems:7222", Ctl(Of TextBox)(ep, "txMqHostName").Text)
        Ctl(Of TextBox)(ep, "txEmsPutQueueName").Text = "bus.in"
        ep.SaveValues()
        Assert.Equal("bus.in", ems.PropertiesEMS.EMSPutQueueName)
        Ctl(Of Button)(ep, "btnCopytoClipboard").PerformClick()
        ' The EMS prefix is written "Ems", unlike "MQ" and "JMS".
        Assert.Equal("Ems::Bus", Clipboard.GetText)
    End Sub

    <Fact> Public Sub MPItemMQ_MenuDeleteLeavesTheClipboard_AndTheReceiveQueueBoxRaisesOneChange()
        Dim panel As New MPItemMQ(MQProps("REQ", "REP"), Nothing, Nothing, Nothing, 0)
        Using f As New Form
            f.Controls.Add(panel) : f.Show() : Application.DoEvents()
            Dim box = Ctl(Of TextBox)(panel, "txMqChannelName")
            box.Focus() : Application.DoEvents()
            ' The clipboard is filled first, so the test can see that Delete neither copies to it
            ' nor clears it.
            Clipboard.SetText("copied before")
            box.SelectAll()
            ' Delete removes the selection, here the whole text.
            box.ContextMenu.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "Delete").PerformClick()
            Assert.Equal("", box.Text)
            Assert.Equal("copied before", Clipboard.GetText)

            Dim changes As Integer = 0
            AddHandler panel.ItemChanged, Sub() changes += 1
            ' Unchecking the get queue box raises exactly one change.
            Ctl(Of CheckBox)(panel, "cbGetQueueEnabled").Checked = False
            Assert.Equal(1, changes)
        End Using
    End Sub

    <Fact> Public Sub MPSimulatorPanels_BoundAgain_KeepOneMenuAndRaiseOneChangePerEdit()
        Dim mq As New MPSimulatorMQ, jms As New MPSimulatorJMS
        Using f As New Form
            f.Controls.Add(mq) : f.Controls.Add(jms) : f.Show() : Application.DoEvents()
            ' Binding each panel twice checks that a repeated UpdateSource neither adds handlers
            ' nor adds menu items a second time.
            For i As Integer = 1 To 2
                mq.UpdateSource(MQProps("REQ", "REP"))
                jms.UpdateSource(New MessageProviderProperties With {.ProviderType = MessageProviderProperties.MessageProviderPropertyType.JMS})
            Next
            Dim changes As Integer = 0
            AddHandler mq.ItemChanged, Sub() changes += 1
            AddHandler jms.ItemChanged, Sub() changes += 1
            For Each box As TextBox In {mq.txQMPort, Ctl(Of TextBox)(jms, "txJmsGetQueueName")}
                box.Focus() : Application.DoEvents()
                ' The count is reset after focusing, so only the text edit is counted.
                changes = 0
                box.Text = "1415"
                Assert.Equal(1, changes)
                ' A single "Undo" item shows the field menu was built once, despite the two
                ' bindings.
                Assert.Equal(1, box.ContextMenu.MenuItems.Cast(Of MenuItem).Count(Function(m) m.Text = "Undo"))
            Next
        End Using
    End Sub

    ' M5: the simulator panels as the server's listener settings panel drives them
    <Fact> Public Sub MPSimulatorPanels_LoadEditAndReturnListenerSettings()
        Dim mq As New MPSimulatorMQ
        Dim changed As Integer = 0
        AddHandler mq.ItemChanged, Sub() changed += 1
        Dim settings = MQProps("REQ", "REP").PropertiesMQ
        settings.NameAlias = "Listener"
        ' LoadSettings fills the boxes without raising ItemChanged, which the zero count confirms.
        mq.LoadSettings(settings)
        Assert.Equal("127.0.0.1", mq.txQMIP.Text)
        Assert.Equal("1414", mq.txQMPort.Text)
        Assert.Equal(0, changed)
        mq.txQMPort.Text = "1415"
        Assert.True(changed > 0)
        ' GetPanelSettings builds settings from the boxes and keeps the alias given to
        ' LoadSettings.
        Dim back = mq.GetPanelSettings
        Assert.Equal("1415", back.MqPort)
        Assert.Equal("Listener", back.NameAlias)
        mq.DisableEdit()
        ' DisableEdit and EnableEdit switch PanelSettings off and on.
        Assert.False(Ctl(Of Panel)(mq, "PanelSettings").Enabled)
        mq.EnableEdit()
        Assert.True(Ctl(Of Panel)(mq, "PanelSettings").Enabled)

        Dim jms As New MPSimulatorJMS
        Dim js As New MessageProviderPropertiesJMS With {.NameAlias = "JmsListener", .JmsPutQueueName = "out"}
        jms.LoadSettings(js)
        Assert.Equal("JmsListener", Ctl(Of TextBox)(jms, "txAlias").Text)
        Ctl(Of TextBox)(jms, "txJmsGetQueueName").Text = "in"
        Dim jback = jms.GetPanelSettings
        Assert.Equal("in", jback.JmsGetQueueName)
        ' The put queue is not edited and comes back as loaded.
        Assert.Equal("out", jback.JmsPutQueueName)
        Assert.Equal("JmsListener", jback.NameAlias)
    End Sub

    ' M6: the list row and the collection behind it
    <Fact> Public Sub MPItemPanel_ShowsTheItem_AndRaisesItsActions()
        Dim item = MQProps("REQ", "REP")
        Dim row As New MPItemPanel(item, Nothing, Nothing, Nothing, 0)
        Assert.Equal("MQ::Orders", Ctl(Of Label)(row, "lbName").Text)
        Dim actions As New List(Of String)
        ' A "?" is appended when the event passes another object than the row's item. The expected
        ' list has none, so each action passes the item itself.
        AddHandler row.ActionInitiated, Sub(s, i, a) actions.Add(a.ToString & If(i Is item, "", "?"))
        AddHandler row.DeleteRequest, Sub(s) actions.Add("Delete")
        Dim menu = Ctl(Of PictureBox)(row, "pbAction").ContextMenuStrip
        For Each name As String In {"MIEditSettings", "MIMoveUp", "MIMoveDown", "MIDelete", "MICopyName"}
            ' Five clicks give four entries: MICopyName records none and puts the reference on the
            ' clipboard instead.
            menu.Items(name).PerformClick()
        Next
        Assert.Equal({"Edit", "MoveUp", "MoveDown", "Delete"}, actions)
        Assert.Equal("MQ::Orders", Clipboard.GetText)
    End Sub

    <Fact> Public Sub MessageProviderPropertiesCollection_ClonesMovesRemovesFindsAndBuildsTheMenu()
        Dim c As New MessageProviderPropertiesCollection
        Dim a = MQProps("A", "A"), b = MQProps("B", "B"), j As New MessageProviderProperties With {.NameAlias = "Jay", .ProviderType = MessageProviderProperties.MessageProviderPropertyType.JMS}
        a.NameAlias = "Alpha" : b.NameAlias = "Beta"
        c.Add(a) : c.Add(b) : c.Add(j)

        Dim copy As MessageProviderPropertiesCollection = Nothing
        ' Clone fills copy through its ByRef argument. Changing the copy's MQ settings leaves a's
        ' untouched, so they are new objects.
        c.Clone(copy)
        copy(0).PropertiesMQ.MqPutQueueName = "changed"
        Assert.Equal("A", a.PropertiesMQ.MqPutQueueName)
        Assert.Equal(3, copy.Count)

        ' From a, b, j, moving j up gives a, j, b.
        c.MoveItemUp(j) : Assert.Same(j, c(1))
        ' a is already first, so it stays at index 0.
        c.MoveItemUp(a) : Assert.Same(a, c(0))
        ' Moving a down gives j, a, b.
        c.MoveItemDown(a) : Assert.Same(a, c(1))
        ' b is last, so moving it down keeps it at index 2.
        c.MoveItemDown(b) : Assert.Same(b, c(2))
        ' The lookup is by alias and ignores case.
        Assert.Same(b, c.GetByName("BETA"))
        Assert.Null(c.GetByName("none"))

        Dim menu As New ContextMenu
        c.BuildContextMenu(menu.MenuItems, MessageProviderProperties.MessageProviderPropertyType.MQ, Nothing)
        ' The menu has a "go to" item, a separator, and then only the MQ entries in collection
        ' order; the JMS item is left out.
        Assert.Equal({"[Go to Message Providers]", "-", "MQ::Alpha", "MQ::Beta"}, menu.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text))
        ' Tooltips are looked up by "type::alias", ignoring case, and list the settings.
        Assert.Contains("MQ Put Queue: B", c.GetTooltip("mq::beta"))
        ' An unknown reference gives an empty tooltip.
        Assert.Equal("", c.GetTooltip("MQ::none"))

        Assert.True(c.RemoveItem(a))
        ' Removing an item no longer present returns False and leaves the count at two.
        Assert.False(c.RemoveItem(a))
        Assert.Equal(2, c.Count)
    End Sub
End Class
