Imports System.IO
Imports System.Text
Imports System.Xml

''' <summary>
''' Keeps one session, queue manager, put and get queue and the last message across calls. Connect
''' must succeed first, because every other method uses the objects it sets. The mqMsg field is
''' shared between calls: SendMessage leaves the sent message there, and GetMessage reads its
''' correlation ID before replacing it.
''' </summary>
Public Class MessageProviderMQ
    Implements GarroTro.IMessageProvider

    ''' <summary>
    ''' Null is never assigned, so it holds Nothing. A test such as "mqMsg Is Null = False"
    ''' therefore evaluates as (mqMsg Is Nothing) = False, which means "mqMsg is set".
    ''' </summary>
    Dim Null As DBNull
    ''' <summary>
    ''' Connect fills this field from the properties it is given, and all other methods read their
    ''' settings from it.
    ''' </summary>
    Dim Props As GarroTro.MessageProviderPropertiesMQ

    ''' <summary>
    ''' These IBM.WMQAX objects are created by Connect and reused by every later send, get and
    ''' publish until DisconnectQueueManager.
    ''' </summary>
    Dim mqSession As IBM.WMQAX.MQSession
    Dim mqQMgr As IBM.WMQAX.MQQueueManager
    Dim mqPutQueue As IBM.WMQAX.MQQueue
    Dim mqGetQueue As IBM.WMQAX.MQQueue
    Dim mqMsg As IBM.WMQAX.MQMessage
    Dim mqPutMsgOpts As IBM.WMQAX.MQPutMessageOptions
    Dim mqGetMsgOpts As IBM.WMQAX.MQGetMessageOptions

    ''' <summary>
    ''' Text written to writer goes through sw into sb. These three objects are shared by all
    ''' instances, which is why WriteXMLString locks on the type.
    ''' </summary>
    Private Shared sb As StringBuilder = New StringBuilder()
    Private Shared sw As StringWriter = New StringWriter(sb)
    Private Shared writer As XmlTextWriter = New XmlTextWriter(sw)


    ''' <summary>
    ''' Always returns True; this provider reports no other state.
    ''' </summary>
    Public Function IsEnabled() As Boolean Implements GarroTro.IMessageProvider.IsEnabled
        Return True
    End Function

    ''' <summary>
    ''' Returns True only when the queue manager is reached, the put queue opens and, if enabled,
    ''' the get queue opens. Otherwise ErrorText holds the first failure: queue errors come from
    ''' OpenPutQueue or OpenGetQueue, manager errors from the inner Catch and anything else from the
    ''' outer one.
    ''' </summary>
    Public Function Connect(ByVal Properties As GarroTro.MessageProviderProperties, ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.Connect
        Try
            Properties.PropertiesMQ.Clone(Props)
            ' This is set to False before any work, so every exception path leaves Connect
            ' returning False.
            Connect = False
            ErrorText = ""
            mqSession = New IBM.WMQAX.MQSession
            Try
                ' MQEnvironment members are shared across the whole process, so these values apply
                ' to every connection the process makes after this point.
                IBM.WMQ.MQEnvironment.Hostname = Props.mqHostName
                IBM.WMQ.MQEnvironment.Channel = Props.mqChannelName
                ' A non-numeric mqPort makes CInt throw an InvalidCastException. That is not an
                ' MQException, so it reaches the outer Catch and is reported as "MQ::Connect ended
                ' with".
                IBM.WMQ.MQEnvironment.Port = CInt(Props.mqPort)

                'Set settings for managed version
                Dim envProps As New Hashtable
                envProps.Add("hostname", Props.mqHostName)
                envProps.Add("channel", Props.mqChannelName)
                ' The userID entry is only added when a user name is configured.
                If Props.MqUser.Length > 0 Then
                    envProps.Add("userID", Props.MqUser)
                End If
                If Props.MqPassword.Length > 0 Then
                    envProps.Add("password", Props.MqPassword)
                Else
                    If Props.MqUser.Length > 0 Then
                        envProps.Add("password", "password")
                    End If
                End If
                ' This replaces the whole properties table on each Connect, so entries from an
                ' earlier connection do not carry over.
                IBM.WMQ.MQEnvironment.properties = envProps


                mqQMgr = mqSession.AccessQueueManager(Props.mqQueueManagerName)
                mqPutMsgOpts = mqSession.AccessPutMessageOptions
                ' The put queue is opened first. The get queue is tried only if the put queue
                ' opened and MqGetQueueEnabled is set. The two helpers share ErrorText, so only
                ' the failing step's message remains.
                If OpenPutQueue(ErrorText) Then
                    If Props.MqGetQueueEnabled Then
                        If OpenGetQueue(ErrorText) Then
                            Connect = True
                        End If
                    Else
                        Connect = True
                    End If
                End If
            Catch e As IBM.WMQ.MQException
                ErrorText = "create of MQQueueManager ended with " & e.Message
            End Try
        Catch e As System.Exception
            ErrorText = "MQ::Connect ended with " & e.Message
        End Try
    End Function

    ''' <summary>
    ''' Opens MqPutQueueName for shared input, output and inquire. It returns False with ErrorText
    ''' set only on MQException; any other exception goes to the caller, which in Connect is the
    ''' outer Catch.
    ''' </summary>
    Public Function OpenPutQueue(ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.OpenPutQueue
        Dim ok As Boolean = False
        Try
            ' Access the MQPutQueue
            mqPutQueue = mqQMgr.AccessQueue(Props.MqPutQueueName, IBM.WMQ.MQC.MQOO_INPUT_SHARED Or IBM.WMQ.MQC.MQOO_OUTPUT Or IBM.WMQ.MQC.MQOO_INQUIRE)
            ok = True
        Catch e As IBM.WMQ.MQException
            ErrorText = "MQQueueManager::AccessQueue ended with " & e.Message
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Opens MqGetQueueName with the same option set as the put queue and the same error handling.
    ''' </summary>
    Public Function OpenGetQueue(ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.OpenGetQueue
        Dim ok As Boolean = False
        Try
            ' Access the MQGetQueue
            mqGetQueue = mqQMgr.AccessQueue(Props.MqGetQueueName, IBM.WMQ.MQC.MQOO_INPUT_SHARED Or IBM.WMQ.MQC.MQOO_OUTPUT Or IBM.WMQ.MQC.MQOO_INQUIRE)
            ok = True
        Catch e As IBM.WMQ.MQException
            ErrorText = "MQQueueManager::AccessQueue ended with " & e.Message
        End Try
        Return ok
    End Function


    ''' <summary>
    ''' Builds six "Label: value" lines, each ending in CRLF. The send, get and publish methods
    ''' append further lines to this. The MqFactoryType label shows mqTransactionType.
    ''' </summary>
    Public Function GetHeader() As String Implements GarroTro.IMessageProvider.GetHeader
        GetHeader = "MqChannel: " & Props.mqChannelName & vbCrLf &
            "MqFactoryType: " & Props.mqTransactionType & vbCrLf &
            "mqHost: " & Props.mqHostName & vbCrLf &
            "mqQueueManager: " & Props.mqQueueManagerName & vbCrLf &
            "MqPutQueue: " & Props.mqPutQueueName & vbCrLf &
            "MqGetQueue: " & Props.mqGetQueueName & vbCrLf
    End Function

    ''' <summary>
    ''' Builds a new text message, puts it on the put queue and extends messageHeader with the sent
    ''' IDs. It returns False with ErrorText set when any step throws.
    ''' </summary>
    Public Function SendMessage(ByVal message As String,
                                ByRef messageHeader As String,
                                ByRef CorrelationID As Byte(),
                                ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.SendMessage
        Try
            SendMessage = False
            ErrorText = ""
            ' mqMsg is replaced on every send, and this new message stays in the field after the
            ' method returns, for GetMessage to use.
            mqMsg = Nothing
            mqMsg = mqSession.AccessMessage

            ' The message ID is set from the string form of a new GUID, so each send starts with a
            ' distinct ID.
            mqMsg.MessageIdString = System.Guid.NewGuid.ToString()

            messageHeader = GetHeader()

            messageHeader = messageHeader & "JmsMsgFormat: Text" & vbCrLf

            mqMsg.ReplyToQueueName = Props.mqGetQueueName
            mqMsg.Persistence = CInt(Props.MqMsgPersistence)
            If Props.UseMsgExpiry = True Then
                ' MQ counts expiry in tenths of a second. The value is divided by 10 and CInt
                ' rounds half to even, so 25 gives 2 and 35 gives 4.
                mqMsg.Expiry = CInt(Props.MqMsgExpiry / 10)
            End If
            If Props.UseMsgCCSID = True Then
                ' The CCSID is set before writeString, so the text is written in that character
                ' set.
                mqMsg.CharacterSet = Props.MqMsgCCSID
            End If
            mqMsg.writeString(message)
            ' MQFMT_STRING marks the body as text. GetMessage and ReceiveMessage check this format
            ' to choose ReadString over ReadBytes.
            mqMsg.Format = IBM.WMQ.MQC.MQFMT_STRING

            'puts the message on the queue
            Try
                ' If Put throws, the inner Catch sets ErrorText and SendMessage stays False.
                ' messageHeader still holds the header lines built before the put.
                mqPutQueue.Put(mqMsg, mqPutMsgOpts)
                messageHeader = messageHeader & "MqMsgId: " & mqMsg.MessageIdString & vbCrLf
                'For convienience set the messageheader CorrelationId to be that used to put
                ' Although in some usages, the Mq Server generates a CorrelationId which is necessarily returned on the Get
                If Props.UseCorrelationID Then
                    ' This runs after Put, so it changes only the message held in mqMsg.
                    ' GetMessage then copies this value into the message it reads into.
                    mqMsg.CorrelationId = mqMsg.MessageId
                    messageHeader = messageHeader & "MqCorrelationId: " & mqMsg.CorrelationIdString & vbCrLf
                End If
                SendMessage = True
            Catch e As IBM.WMQ.MQException
                ErrorText = "MQQueue::Send ended with " & e.Message
            End Try
        Catch e As System.Exception
            ErrorText = "MQQueue::Send exception " & e.Message
        End Try
    End Function

    ''' <summary>
    ''' Waits on the get queue for one message and fills Message and messageHeader. When the get
    ''' queue is disabled, it returns True at once and leaves every output untouched.
    ''' </summary>
    Public Function GetMessage(ByRef Message As String,
                               ByRef messageHeader As String,
                               ByRef CorrelationID As Byte(),
                               ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.GetMessage

        If Props.MqGetQueueEnabled = False Then
            Return True
        End If

        GetMessage = False
        Dim msg As String

        Try
            mqGetMsgOpts = mqSession.AccessGetMessageOptions
            'Wait as read timeout and convert to string
            mqGetMsgOpts.Options = IBM.WMQ.MQC.MQGMO_WAIT Or IBM.WMQ.MQC.MQGMO_FAIL_IF_QUIESCING
            'Reset the message
            Dim myCorrelationID As Byte()
            myCorrelationID = Nothing
            If mqMsg Is Null = False Then
                myCorrelationID = mqMsg.CorrelationId
            End If
            ' The get uses a fresh message. With correlation IDs on, it carries the correlation
            ' ID saved from the previous mqMsg, normally the one SendMessage left.
            mqMsg = Nothing
            mqMsg = mqSession.AccessMessage
            If Props.UseCorrelationID Then
                mqMsg.CorrelationId = myCorrelationID
            End If
            mqGetMsgOpts.WaitInterval = Props.MqReadTimeout
            ' WaitInterval is in milliseconds. A negative timeout such as -1 is replaced by 60000;
            ' zero or more is used as given.
            If Props.MqReadTimeout >= 0 Then
                mqGetMsgOpts.WaitInterval = Props.MqReadTimeout
            Else
                mqGetMsgOpts.WaitInterval = 60000   '1 minute default
            End If

            ' Get fills mqMsg in place. It throws an MQException when no message arrives within
            ' the wait interval.
            mqGetQueue.Get(mqMsg, mqGetMsgOpts)
            ErrorText = ""
            messageHeader = GetHeader()
            If Props.UseCorrelationID Then
                ' The correlation ID bytes are shown as ASCII text through byteArrayToString.
                messageHeader = messageHeader & "MqCorrelationId: " & byteArrayToString(mqMsg.CorrelationId) & vbCrLf
            End If
            messageHeader = messageHeader & "MqMsgFormat: Text" & vbCrLf
            messageHeader = messageHeader & "MqMsgId: " & mqMsg.MessageIdString & vbCrLf
            msg = String.Format("Message of length {0} bytes received, ", mqMsg.MessageLength)
            ' A text message is read with ReadString. Any other format is read as raw bytes and
            ' decoded as ASCII.
            If mqMsg.Format.CompareTo(IBM.WMQ.MQC.MQFMT_STRING) = 0 Then 'MQFMT_STRING
                Message = mqMsg.ReadString(mqMsg.MessageLength)
            Else
                Dim msgBytes As Byte()
                msgBytes = mqMsg.ReadBytes(mqMsg.MessageLength)
                Message = byteArrayToString(msgBytes)
            End If
            GetMessage = True
        Catch e As IBM.WMQ.MQException
            ' This branch matches the reason name in the exception text. The interval quoted is
            ' Props.MqReadTimeout as configured, not the 60000 used when it is negative.
            If e.Message = "MQRC_NO_MSG_AVAILABLE" Then
                ErrorText = String.Format("MQQueue::Get ended with {0} after waiting the configured timeout interval of {1} ms", e.Message, Props.MqReadTimeout)
            Else
                ErrorText = String.Format("MQQueue::Get ended with {0}", e.Message)
            End If
        Catch e As System.Exception
            ErrorText = String.Format("MQQueue::Get ended with {0}", e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads one message into a fresh message object. It returns that message's MessageId through
    ''' CorrelationID, so a caller can pass it to PublishMessage, which stamps it on the reply.
    ''' </summary>
    Public Function ReceiveMessage(ByRef Message As String,
                                   ByRef messageHeader As String,
                                   ByRef CorrelationID As Byte(),
                                   ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.ReceiveMessage
        ReceiveMessage = False
        Dim msg As String

        Try
            mqGetMsgOpts = mqSession.AccessGetMessageOptions
            mqGetMsgOpts.Options = IBM.WMQ.MQC.MQGMO_WAIT Or IBM.WMQ.MQC.MQGMO_FAIL_IF_QUIESCING
            'Reset the message  Save the CorrelationId to use
            Dim myCorrelationID As Byte()
            If mqMsg Is Null = False Then
                myCorrelationID = Nothing
                myCorrelationID = mqMsg.CorrelationId
            End If
            mqMsg = mqSession.AccessMessage
            mqGetMsgOpts.WaitInterval = Props.MqReadTimeout

            If Props.MqReadTimeout >= 0 Then
                mqGetMsgOpts.WaitInterval = Props.MqReadTimeout
            Else
                mqGetMsgOpts.WaitInterval = 60000   '1 minute default
            End If

            mqGetQueue.Get(mqMsg, mqGetMsgOpts)
            ' The incoming MessageId, not its correlation ID, becomes the CorrelationID output.
            CorrelationID = mqMsg.MessageId
            messageHeader = GetHeader()
            messageHeader = messageHeader & "MqCorrelationId: " & byteArrayToString(mqMsg.CorrelationId) & vbCrLf
            messageHeader = messageHeader & "MqMsgFormat: Text" & vbCrLf
            messageHeader = messageHeader & "MqMsgId: " & mqMsg.MessageIdString & vbCrLf
            msg = String.Format("Message of length {0} bytes received, ", mqMsg.MessageLength)
            If mqMsg.Format.CompareTo(IBM.WMQ.MQC.MQFMT_STRING) = 0 Then 'MQFMT_STRING
                Message = mqMsg.ReadString(mqMsg.MessageLength)
            Else
                Dim msgBytes As Byte()
                msgBytes = mqMsg.ReadBytes(mqMsg.MessageLength)
                ' Unlike GetMessage, a non-text body is XML-escaped after ASCII decoding, so
                ' reserved characters appear as entities.
                Message = WriteXMLString(byteArrayToString(msgBytes))
            End If
            ReceiveMessage = True
        Catch e As IBM.WMQ.MQException
            ErrorText = String.Format("MQQueue::Get ended with {0}", e.Message)
        Catch e As System.Exception
            ErrorText = String.Format("MQQueue::Get ended with {0}", e.Message)
        End Try
    End Function


    ''' <summary>
    ''' Builds and puts a text message like SendMessage, but sets no reply-to queue. It takes
    ''' CorrelationID as input, typically the ID that ReceiveMessage returned.
    ''' </summary>
    Public Function PublishMessage(ByVal message As String,
                                    ByRef messageHeader As String,
                                    ByRef CorrelationID As Byte(),
                                    ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.PublishMessage
        Try
            PublishMessage = False
            ErrorText = ""
            mqMsg = Nothing
            mqMsg = mqSession.AccessMessage

            mqMsg.MessageIdString = System.Guid.NewGuid.ToString()

            messageHeader = GetHeader()

            messageHeader = messageHeader & "JmsMsgFormat: Text" & vbCrLf
            mqMsg.Persistence = CInt(Props.MqMsgPersistence)
            If Props.UseMsgExpiry = True Then
                mqMsg.Expiry = CInt(Props.MqMsgExpiry / 10)
            End If
            If Props.UseMsgCCSID = True Then
                mqMsg.CharacterSet = Props.MqMsgCCSID
            End If

            mqMsg.writeString(message)
            mqMsg.Format = IBM.WMQ.MQC.MQFMT_STRING

            'puts the message on the queue
            ' While some servers process messages in order, with one message id as a handle
            ' other systems, or systems using multiple threads, just don't appear to adhere to this
            ' using Correlation ID as a distinct identifier gives a much greater chance of immediately matching requests and responses


            Dim myCorrelationID As Byte()
            myCorrelationID = CorrelationID
            ' A given CorrelationID is used as both correlation ID and
            ' message ID, replacing the GUID set earlier. With none given, the header records
            ' "(Not Set)".
            If myCorrelationID Is Null = False Then
                mqMsg.CorrelationId = myCorrelationID
                mqMsg.MessageId = myCorrelationID
                messageHeader = messageHeader & "MqCorrelationId: " & mqMsg.CorrelationIdString & vbCrLf
            Else
                messageHeader = messageHeader & "MqCorrelationId: " & "(Not Set)" & vbCrLf
            End If
            Try
                mqPutQueue.Put(mqMsg, mqPutMsgOpts)
                messageHeader = messageHeader & "MqMsgId: " & mqMsg.MessageIdString & vbCrLf
                PublishMessage = True
            Catch e As IBM.WMQ.MQException
                ErrorText = "MQQueue::Send ended with " & e.Message
            End Try
        Catch e As System.Exception
            ErrorText = "MQQueue::Send exception " & e.Message
        End Try
    End Function

    ''' <summary>
    ''' Returns True only if Disconnect completes. Any exception, including one raised when Connect
    ''' never set mqQMgr, is caught and its message is placed in ErrorText.
    ''' </summary>
    Public Function DisconnectQueueManager(ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.DisconnectQueueManager
        DisconnectQueueManager = False
        Try
            mqQMgr.Disconnect()
            DisconnectQueueManager = True
        Catch e As System.Exception
            ErrorText = e.Message
        End Try
    End Function

    ''' <summary>
    ''' Decodes bytes with ASCIIEncoding, so {72, 105} gives "Hi" and any byte above 127 becomes
    ''' "?". A failure such as a null array returns "Exception: " followed by the error text instead
    ''' of throwing.
    ''' </summary>
    Public Shared Function byteArrayToString(ByVal b As Byte()) As String
        Try
            Dim enc As System.Text.ASCIIEncoding
            enc = New System.Text.ASCIIEncoding()
            Dim data As String = enc.GetString(b)
            Dim s As String = data.ToString()
            Return s
        Catch e As Exception
            Return "Exception: " + e.ToString()
        End Try
    End Function


    ' Save a valid XML Message as a XML String
    ' With escape sequences replacing reserved symbols so cell will display SQL
    Public Shared Function WriteXMLString(ByVal Value As String) As String
        ' Only one thread at once can do the escaping
        SyncLock GetType(MessageProviderMQ)
            Try
                ' sb is cleared before writing, so the result holds only this call's output.
                ' WriteString escapes &, < and >, so "a<b" becomes "a&lt;b".
                sb.Remove(0, sb.Length)
                writer.WriteString(Value)
                Return sb.ToString
            Catch e As Exception
                ' If the writer throws, the input is returned unescaped rather than failing the
                ' caller.
                Return Value
            End Try
        End SyncLock
    End Function

End Class
