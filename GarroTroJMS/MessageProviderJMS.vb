Imports GarroTro
Imports javax.jms
Imports javax.naming
Imports Codemesh.JuggerNET
Imports System.Text
Imports GarroTro.MessageProviderPropertiesJMS
Imports System.IO

Public Class MessageProviderJMS
    Implements IMessageProvider
    ''' <summary>
    ''' Never assigned in this class, so it stays Nothing; every "Is Null" and "IsNot Null" test
    ''' below is therefore a test against Nothing.
    ''' </summary>
    Private Shared Null As DBNull
    ''' <summary>
    ''' Private copy of the settings that Connect fills through Clone; every other method reads its
    ''' settings from here, so Connect has to run before any of them.
    ''' </summary>
    Private Props As MessageProviderPropertiesJMS
    ''' <summary>
    ''' Reused by SendMessage and PublishMessage, so it only ever holds the last map message built;
    ''' JmsTextMsg below works the same way for text messages.
    ''' </summary>
    Private JmsMapMsg As MapMessage
    Private JmsTextMsg As TextMessage
    Private JmsQueueConnectionFactory As QueueConnectionFactory
    Private JmsQueueConnection As QueueConnection
    ''' <summary>
    ''' One session is shared by the sender and the receiver, and both are created from it in
    ''' OpenPutQueue and OpenGetQueue.
    ''' </summary>
    Private JmsQueueSession As QueueSession
    Private JmsPutQueue As Queue
    Private JmsGetQueue As Queue
    Private JmsQueueSender As QueueSender
    ''' <summary>
    ''' Set only by OpenGetQueue; Connect calls that only when JmsGetQueueEnabled is on.
    ''' </summary>
    Private JmsQueueReceiver As QueueReceiver

    ''' <summary>
    ''' Starts the JVM, looks up the factory and both queues, then opens the connection and session,
    ''' starts delivery and opens the sender and, if enabled, the receiver; True comes back only
    ''' when every step succeeded, otherwise ErrorText carries the reason.
    ''' </summary>
    Public Function Connect(ByVal Properties As MessageProviderProperties, ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.Connect
        ' The settings are cloned before anything else so that InitJvm and all later calls work
        ' from this one snapshot.
        Properties.PropertiesJMS.Clone(Props)
        Dim IsOK As Boolean
        Dim JndiCtxt As InitialContext = Nothing
        Dim NewConnection As QueueConnection = Nothing
        Try
            ' IsOK starts as False, so any branch that does not set it to True ends in a False
            ' return.
            ErrorText = ""
            ' When InitJvm fails, the empty Then branch leaves IsOK False and keeps the ErrorText
            ' that InitJvm wrote.
            If Not InitJvm(ErrorText, Props) Then
            Else
                ' An InitialContext built without an environment takes the naming factory and
                ' provider URL from the JVM's -D system properties, which is why InitJvm must have
                ' loaded the JVM first.
                JndiCtxt = New InitialContext
                JmsQueueConnectionFactory = JndiCtxt.lookup(Props.JmsConnectionFactory)
                If JmsQueueConnectionFactory Is Nothing Then
                    ErrorText = "CF not found for lookup name '" + (Props.JmsConnectionFactory) + "'"
                    IsOK = False
                Else
                    ' Both queues are looked up even when the get queue is disabled, so an unknown
                    ' get-queue name still fails the connect through the NamingException handler.
                    JmsPutQueue = CType(JndiCtxt.lookup(Props.JmsPutQueueName), Queue)
                    JmsGetQueue = CType(JndiCtxt.lookup(Props.JmsGetQueueName), Queue)
                    JmsQueueConnection = JmsQueueConnectionFactory.createQueueConnection()
                    NewConnection = JmsQueueConnection
                    ' Non-transacted with AUTO_ACKNOWLEDGE, so each message is acknowledged as
                    ' soon as receive returns it.
                    JmsQueueSession = JmsQueueConnection.createQueueSession(False, SessionImpl.AUTO_ACKNOWLEDGE)
                    ' Delivery is started before the sender and receiver exist; consumers created
                    ' later on a started connection still get messages.
                    JmsQueueConnection.start()
                    If OpenPutQueue(ErrorText) Then
                        If Props.JmsGetQueueEnabled Then
                            If OpenGetQueue(ErrorText) Then
                                IsOK = True
                            End If
                        Else
                            IsOK = True
                        End If
                    End If
                End If
            End If
            Return IsOK
        Catch RMExp As NamingException
            ErrorText = String.Format("JmsConnect::JNDI Naming Exception: {0}", RMExp.ToString())
            Return False
        Catch RMExp As Exception
            ErrorText = String.Format("JmsConnect:: Exception: {0}", RMExp.ToString())
            Return False
        Finally
            If Not IsOK AndAlso NewConnection IsNot Nothing Then
                Try
                    NewConnection.close()
                Catch
                End Try
            End If
            If JndiCtxt IsNot Nothing Then
                Try
                    JndiCtxt.close()
                Catch
                End Try
            End If
        End Try
    End Function

    ''' <summary>
    ''' Delivery is stopped first, then the session and finally the connection are closed; ErrorText
    ''' is written only when one of these calls throws.
    ''' </summary>
    Public Function DisconnectQueueManager(ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.DisconnectQueueManager
        Try
            JmsQueueConnection.stop()
            JmsQueueSession.close()
            JmsQueueConnection.close()
            Return True
        Catch RMExp As JMSException
            ErrorText = String.Format("JmsDisconnectQueueManager:: Exited with: {0}", _
                RMExp.Message)
        Catch RMExp As Exception
            ErrorText = String.Format("JmsDisconnectQueueManager:: Exception: {0}", _
                RMExp.Message)
        End Try
    End Function

    ''' <summary>
    ''' Polls the receiver and, when correlation is on, takes only a message whose correlation
    ''' ID equals the ASCII text of CorrelationID; it then fills Message and builds the
    ''' header. With the get queue disabled it returns True at once and leaves Message untouched.
    ''' </summary>
    Public Function GetMessage(ByRef Message As String, ByRef messageHeader As String, ByRef CorrelationID As Byte(), ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.GetMessage
        Dim Receiver As QueueReceiver = Nothing
        Try
            Dim JmsMsg As javax.jms.Message
            ' Starting at False means any exception caught below returns False.
            GetMessage = False

            If Not Props.JmsGetQueueEnabled Then
                GetMessage = True
                Return True
            End If

            Dim JmsWaitInterval As Integer = Props.JmsReadTimeout
            ' In JMS a receive timeout of 0 waits forever, so zero or negative settings are raised
            ' to 1; for example, a timeout of -5 becomes a 1 ms wait.
            If JmsWaitInterval <= 0 Then
                JmsWaitInterval = 1
            End If

            Receiver = JmsQueueReceiver
            If Props.UseCorrelationID Then
                ' Only a message whose correlation ID matches is delivered, so other messages stay
                ' on the queue.
                Receiver = JmsQueueSession.createReceiver(JmsGetQueue, "JMSCorrelationID = '" & Replace(byteArrayToString(CorrelationID), "'", "''") & "'")
            End If

            Do
                ' Waits up to the interval for the next message the receiver delivers.
                JmsMsg = Receiver.receive(JmsWaitInterval)
                If JmsMsg Is Null Then
                    ' The configured timeout is reported here, not the adjusted interval.
                    ErrorText = String.Format("JMSQueue::GetMessage ended with timeout after waiting {0} for message.", Props.JmsReadTimeout)
                    Return False
                End If
                If Props.UseCorrelationID Then
                    ' CorrelationID normally holds the bytes SendMessage stored from the sent
                    ' message's ID; if it held the bytes of "ID:42", only a message whose
                    ' correlation ID is "ID:42" would end the loop.
                    If JmsMsg.getJMSCorrelationID() <> byteArrayToString(CorrelationID) Then
                    Else
                        Exit Do
                    End If
                Else
                    Exit Do
                End If
            Loop
            ErrorText = ""
            GetMessage = True
            ' The header starts with the connection lines from GetHeader, and the format and ID
            ' lines are appended after them.
            messageHeader = GetHeader()
            Dim MsgBody As String = ""
            ' The branch is picked by the message's type; a map body is read from the "Body"
            ' entry that SendMessage and PublishMessage write, and any other message is cast to
            ' TextMessage.
            If TypeOf JmsMsg Is MapMessage Then
                Message = CType(JmsMsg, MapMessage).getString("Body")
                messageHeader &= "JmsMsgFormat: Map" & vbCrLf
                messageHeader &= "JmsMsgId: " & CType(JmsMsg, MapMessage).getJMSMessageID() & vbCrLf
                If Props.UseCorrelationID Then
                    messageHeader &= "JmsCorrelationId: " & CType(JmsMsg, MapMessage).getJMSCorrelationID() & vbCrLf
                End If
            Else
                Message = CType(JmsMsg, TextMessage).getText()
                messageHeader &= "JmsMsgFormat: Text" & vbCrLf
                messageHeader &= "JmsMsgId: " & CType(JmsMsg, TextMessage).getJMSMessageID() & vbCrLf
                If Props.UseCorrelationID Then
                    messageHeader &= "JmsCorrelationId: " & CType(JmsMsg, TextMessage).getJMSCorrelationID() & vbCrLf
                End If
            End If
        Catch RMExp As JMSException
            ErrorText = String.Format("JMSQueue::GetMessage ended with {0}", RMExp.Message)
        Catch RMExp As Exception
            ErrorText = String.Format("JMSQueue::GetMessage ended with {0}", RMExp.Message)
        Finally
            If Receiver IsNot Nothing AndAlso Receiver IsNot JmsQueueReceiver Then
                Try
                    Receiver.close()
                Catch
                End Try
            End If
        End Try
    End Function

    ''' <summary>
    ''' Waits once, for up to 5000 ms, with no correlation filter, and returns the received
    ''' message's ID as ASCII bytes in CorrelationID, in the form PublishMessage accepts for setting
    ''' a reply's correlation ID.
    ''' </summary>
    Public Function ReceiveMessage(ByRef Message As String, ByRef messageHeader As String, ByRef CorrelationID As Byte(), ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.ReceiveMessage
        Try
            Dim JmsMsg As javax.jms.Message
            ReceiveMessage = False
            JmsMsg = JmsQueueReceiver.receive(5000)
            If JmsMsg Is Null Then
                ErrorText = String.Format("JMSQueue::ReceiveMessage ended with timeout after waiting {0} for message.", Props.JmsMsgExpiry)
                Return False
            End If
            ErrorText = ""
            messageHeader = GetHeader()
            ReceiveMessage = True
            Dim MsgBody As String = ""
            ' ASCII encoding turns any character above 127 in the ID into '?'.
            CorrelationID = stringToByteArray(JmsMsg.getJMSMessageID())
            messageHeader &= "JmsCorrelationId: " & JmsMsg.getJMSMessageID & vbCrLf
            ' The same type test as in GetMessage chooses between the map and text bodies.
            If TypeOf JmsMsg Is MapMessage Then
                Message = CType(JmsMsg, MapMessage).getString("Body")
                messageHeader &= "JmsMsgFormat: Map" & vbCrLf
                messageHeader &= "JmsMsgId: " & CType(JmsMsg, MapMessage).getJMSMessageID() & vbCrLf
            Else
                Message = CType(JmsMsg, TextMessage).getText()
                messageHeader &= "JmsMsgFormat: Text" & vbCrLf
                messageHeader &= "JmsMsgId: " & CType(JmsMsg, TextMessage).getJMSMessageID() & vbCrLf
            End If
        Catch RMExp As JMSException
            ErrorText = String.Format("JMSQueue::ReceiveMessage ended with {0}", RMExp.Message)
        Catch RMExp As Exception
            ErrorText = String.Format("JMSQueue::ReceiveMessage ended with {0}", RMExp.Message)
        End Try
    End Function

    ''' <summary>
    ''' The provider always reports itself as enabled.
    ''' </summary>
    Public Function IsEnabled() As Boolean Implements GarroTro.IMessageProvider.IsEnabled
        Return True
    End Function

    ''' <summary>
    ''' Builds four CRLF-terminated lines from the settings; every send and receive method starts
    ''' its header with this text and appends more lines to it.
    ''' </summary>
    Public Function GetHeader() As String Implements GarroTro.IMessageProvider.GetHeader
        Dim header As String
        header = "JmsNamingProvider: " & Props.JmsNamingProviderUrl & vbCrLf & _
                  "JmsFactoryType: " & Props.JmsFactoryType.ToString() & vbCrLf & _
                  "JmsPutQueue: " & Props.JmsPutQueueName & vbCrLf & _
                        "JmsGetQueue: " & Props.JmsGetQueueName & vbCrLf
        Return header
    End Function

    ''' <summary>
    ''' Builds a map or text message according to JmsMsgFormat and sends it; the message ID is read
    ''' only after send, because the provider assigns the ID during send.
    ''' </summary>
    Public Function SendMessage(ByVal message As String, ByRef messageHeader As String, ByRef CorrelationID As Byte(), ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.SendMessage
        Try
            messageHeader = GetHeader()
            If Props.JmsMsgFormat = MPPropertiesJmsMsgFormat.Map Then
                JmsMapMsg = JmsQueueSession.createMapMessage()
                ' The "Body" key is the one GetMessage and ReceiveMessage read back.
                JmsMapMsg.setString("Body", message)
                messageHeader &= "JmsMsgFormat: Map" & vbCrLf
                If Props.UseMsgExpiry Then
                    ' The expiry value is divided by 10 and rounded by CInt, which rounds halves
                    ' to even: 3000 gives 300 and 25 gives 2.
                    JmsMapMsg.setJMSExpiration(CInt(Props.JmsMsgExpiry / 10))
                End If
                JmsQueueSender.send(JmsMapMsg)
                messageHeader &= "JmsMsgId: " & JmsMapMsg.getJMSMessageID() & vbCrLf
                If Props.UseCorrelationID Then
                    ' The ID bytes handed back here let GetMessage select the reply whose
                    ' correlation ID matches.
                    CorrelationID = stringToByteArray(JmsMapMsg.getJMSMessageID())
                    messageHeader &= "JmsCorrelationId: " & JmsMapMsg.getJMSMessageID & vbCrLf
                End If
            Else
                JmsTextMsg = JmsQueueSession.createTextMessage()
                JmsTextMsg.setText(message)
                messageHeader &= "JmsMsgFormat: Text" & vbCrLf
                If Props.UseMsgExpiry Then
                    JmsTextMsg.setJMSExpiration(CInt(Props.JmsMsgExpiry / 10))
                End If
                JmsQueueSender.send(JmsTextMsg)
                messageHeader &= "JmsMsgId: " & JmsTextMsg.getJMSMessageID() & vbCrLf
                If Props.UseCorrelationID Then
                    CorrelationID = stringToByteArray(JmsTextMsg.getJMSMessageID())
                    messageHeader &= "JmsCorrelationId: " & JmsTextMsg.getJMSMessageID & vbCrLf
                End If
            End If
            ' True is returned only after the send and the header lines succeed; if anything
            ' throws, a handler runs and the function returns its default of False.
            Return True
        Catch RMExp As JMSException
            ErrorText = String.Format("JmsSendMessage: Exited with {0}", _
                RMExp.Message)
        Catch RMExp As Exception
            ErrorText = String.Format("JmsSendMessage: Exception {0}", _
                RMExp.Message)
        End Try
    End Function

    ''' <summary>
    ''' Works like SendMessage, but when a CorrelationID is passed it becomes both the correlation
    ''' ID and the message ID of the outgoing message; its message ID is never handed back.
    ''' </summary>
    Public Function PublishMessage(ByVal message As String, ByRef messageHeader As String, ByRef CorrelationID As Byte(), ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.PublishMessage
        Try
            PublishMessage = False
            messageHeader = GetHeader()
            If Props.JmsMsgFormat = MPPropertiesJmsMsgFormat.Map Then
                JmsMapMsg = JmsQueueSession.createMapMessage()
                JmsMapMsg.setString("Body", message)
                messageHeader &= "JmsMsgFormat: Map" & vbCrLf
                ' The bytes are usually those that ReceiveMessage returned, so the outgoing
                ' message carries the received message's ID as its correlation ID.
                If CorrelationID IsNot Null Then
                    JmsMapMsg.setJMSCorrelationID(byteArrayToString(CorrelationID))
                    JmsMapMsg.setJMSMessageID(JmsMapMsg.getJMSCorrelationID())
                    messageHeader &= "JmsCorrelationId: " & JmsMapMsg.getJMSCorrelationID() & vbCrLf
                Else
                    messageHeader &= "JmsCorrelationId: (Not Set)" & vbCrLf
                End If
                If Props.UseMsgExpiry Then
                    JmsMapMsg.setJMSExpiration(CInt(Props.JmsMsgExpiry / 10))
                End If
                JmsQueueSender.send(JmsMapMsg)
                ' The ID line is read back from the message after send, so it shows whatever ID
                ' the message holds once the send is done.
                messageHeader &= "JmsMsgId: " & JmsMapMsg.getJMSMessageID() & vbCrLf
                PublishMessage = True
            Else
                JmsTextMsg = JmsQueueSession.createTextMessage()
                JmsTextMsg.setText(message)
                messageHeader &= "JmsMsgFormat: Text" & vbCrLf
                If CorrelationID IsNot Null Then
                    JmsTextMsg.setJMSCorrelationID(byteArrayToString(CorrelationID))
                    JmsTextMsg.setJMSMessageID(JmsTextMsg.getJMSCorrelationID())
                    messageHeader &= "JmsCorrelationId: " & JmsTextMsg.getJMSCorrelationID() & vbCrLf
                Else
                    messageHeader &= "JmsCorrelationId: (Not Set)" & vbCrLf
                End If
                If Props.UseMsgExpiry Then
                    JmsTextMsg.setJMSExpiration(CInt(Props.JmsMsgExpiry / 10))
                End If
                JmsQueueSender.send(JmsTextMsg)
                messageHeader &= "JmsMsgId: " & JmsTextMsg.getJMSMessageID() & vbCrLf
                PublishMessage = True
            End If
        Catch RMExp As Exception
            ErrorText = RMExp.ToString()
        End Try
    End Function

    ''' <summary>
    ''' Needs the session that Connect created; the receiver reads from the get queue found by the
    ''' lookup.
    ''' </summary>
    Public Function OpenGetQueue(ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.OpenGetQueue
        Try
            OpenGetQueue = False
            JmsQueueReceiver = JmsQueueSession.createReceiver(JmsGetQueue)
            OpenGetQueue = True
        Catch RMExp As Exception
            ErrorText = RMExp.ToString()
        End Try
    End Function

    Public Function OpenPutQueue(ByRef ErrorText As String) As Boolean Implements GarroTro.IMessageProvider.OpenPutQueue
        Try
            OpenPutQueue = False
            JmsQueueSender = JmsQueueSession.createSender(JmsPutQueue)
            ' Any persistence setting other than Persistent falls through to NON_PERSISTENT.
            If Props.JmsMsgPersistence = MPPropertiesJmsMsgPersistence.Persistent Then
                JmsQueueSender.setDeliveryMode(DeliveryModeImpl.PERSISTENT)
            Else
                JmsQueueSender.setDeliveryMode(DeliveryModeImpl.NON_PERSISTENT)
            End If
            OpenPutQueue = True
        Catch RMExp As Exception
            ErrorText = RMExp.ToString()
        End Try
    End Function

    Public Shared Sub InitJvmOld()
        Dim JvmLoader As IJvmLoader
        JvmLoader = Codemesh.JuggerNET.JvmLoader.GetJvmLoader()
        JvmLoader.MaximumHeapSize = 64
        JvmLoader.AppendToClassPath(".")
        JvmLoader.AppendToClassPath("..")
        JvmLoader.AppendToClassPath("..\..")
        JvmLoader.AppendToClassPath("c:\openjms-0.7.7-beta-1\lib\openjms-0.7.7-beta-1.jar")
        JvmLoader.JvmPath = "C:\jdk1.5.0_10\jre\bin\client\jvm.dll"
        JvmLoader.SetTraceLevel(TraceFacility.AllFacilities, Codemesh.JuggerNET.TraceLevel.Debug)
        JvmLoader.DashDOption("java.naming.factory.initial") = "org.exolab.jms.jndi.InitialContextFactory"
        JvmLoader.DashDOption("java.naming.provider.url") = "tcp://127.0.0.1:3035"
        JvmLoader.DashXOption("QCF") = "ConnectionFactory"
        JvmLoader.DashXOption("QUEUE") = "queue1"
        java.lang.Class.forName("javax.jms.Message")
    End Sub

    ''' <summary>
    ''' Sets up the JVM loader with a 64 heap size, a class path of three relative folders plus the
    ''' configured one, the JVM location and tracing, and the naming properties; it then loads the
    ''' JVM and loads a JMS class as a check. All settings are made before Load, which starts the
    ''' JVM with them.
    ''' </summary>
    Public Shared Function InitJvm(ByRef ErrorText As String, ByVal Props As MessageProviderPropertiesJMS)
        Try
            Dim JvmLoader As IJvmLoader
            InitJvm = False
            JvmLoader = Codemesh.JuggerNET.JvmLoader.GetJvmLoader()
            JvmLoader.MaximumHeapSize = 64
            JvmLoader.AppendToClassPath(".")
            JvmLoader.AppendToClassPath("..")
            JvmLoader.AppendToClassPath("..\..")
            JvmLoader.AppendToClassPath(Props.JmsJvmClasspath)
            ' In Default mode the JVM is found by searching JAVA_HOME and all its subfolders for
            ' jvm.dll and taking the first entry returned; otherwise the configured path is used
            ' as given.
            If Props.JmsJvmSetting = MPPropertiesJmsJvmSetting.Default Then
                ' Find it with java_home
                Dim JavaHomePath As String = Environment.GetEnvironmentVariable("JAVA_HOME")
                If JavaHomePath Is Null OrElse JavaHomePath.Length = 0 Then
                    ErrorText = "Unable to find JAVA_HOME parameter in environment settings to select for default JVM"
                    InitJvm = False
                    Exit Function
                Else
                    ' If the search fails, FindFiles passes the error on, and the handler below
                    ' stores that exception text.
                    Dim FileOnPath As ArrayList = FindFiles(JavaHomePath, "jvm.dll")
                    If FileOnPath.Count > 0 Then
                        JvmLoader.JvmPath = FileOnPath.Item(0)
                    Else
                        ErrorText = "Unable to find jvm.dll under JAVA_HOME " + JavaHomePath
                        InitJvm = False
                        Exit Function
                    End If
                End If
            Else
                JvmLoader.JvmPath = Props.JmsJvmPath
            End If
            ' With debug off, all trace facilities are switched off; with it on, full debug
            ' tracing goes to the configured file.
            If Props.JmsUseDebug Then
                JvmLoader.SetTraceLevel(TraceFacility.AllFacilities, Codemesh.JuggerNET.TraceLevel.Debug)
                JvmLoader.TraceFile = Props.JmsDebugFile
            Else
                JvmLoader.SetTraceLevel(TraceFacility.Off, Codemesh.JuggerNET.TraceLevel.None)
            End If
            ' These -D values are the ones the InitialContext in Connect reads to reach the naming
            ' service.
            JvmLoader.DashDOption("java.naming.factory.initial") = Props.JmsNamingFactoryInitial
            JvmLoader.DashDOption("java.naming.provider.url") = Props.JmsNamingProviderUrl
            JvmLoader.DashXOption("QCF") = Props.JmsConnectionFactory
            JvmLoader.DashXOption("QUEUE") = Props.JmsPutQueueName
            JvmLoader.Load()
            ' Loading javax.jms.Message throws when the JMS classes are missing from the class
            ' path, so that problem shows up here instead of at the first lookup.
            java.lang.Class.forName("javax.jms.Message")
            Return True
        Catch RMExp As Exception
            ErrorText = RMExp.ToString()
        End Try
    End Function

    ''' <summary>
    ''' Encodes as ASCII, so any character above 127 becomes '?'; GetMessage reverses this through
    ''' byteArrayToString.
    ''' </summary>
    Public Shared Function stringToByteArray(ByVal str As String) As Byte()
        Dim enc As New ASCIIEncoding()
        Return enc.GetBytes(str)
    End Function

    ''' <summary>
    ''' Decodes the bytes as ASCII; bytes above 127 become '?', and a Nothing array makes GetString
    ''' throw, so the empty Catch returns Nothing.
    ''' </summary>
    Private Shared Function byteArrayToString(ByVal b As Byte()) As String
        Try
            Dim enc As New ASCIIEncoding
            Dim str As String = enc.GetString(b)
            Return str.ToString
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Searches the folder and every subfolder for the pattern and returns full paths; any error,
    ''' such as a missing or unreadable folder, is passed on to the caller.
    ''' </summary>
    Private Shared Function FindFiles(ByVal FolderPath As String, ByVal Pattern As String) As ArrayList
        Try
            Dim Location As ArrayList = New ArrayList()
            Dim FileDir As New DirectoryInfo(FolderPath)
            Dim FileList As FileInfo() = FileDir.GetFiles(Pattern, SearchOption.AllDirectories)
            Dim File As FileInfo
            For Each File In FileList
                Location.Add(File.FullName)
            Next
            Return Location
        Catch RMExp As Exception
            Throw
        End Try
    End Function

End Class
