' Does the host's part for the message providers: gets the MQ provider from MessageProviderManager as the simulator does,
' connects it, and either answers requests (simulator side: ReceiveMessage, PublishMessage) or sends one request and
' prints the correlated reply (client side: SendMessage, GetMessage). Run "MessageProviders answer [count]" in one
' process and "MessageProviders send [text]" in another.
Imports System.IO
Imports GarroTro

Module Program
    Function Main(ByVal args As String()) As Integer
        Dim mode As String = If(args.Length > 0, args(0).ToLower, "")
        If mode <> "answer" AndAlso mode <> "send" Then Console.WriteLine("usage: MessageProviders answer [count] | send [text]") : Return 2
        Dim err As String = ""
        Dim provider As IMessageProvider = MessageProviderManager.GetInterfaceClassInstance(AppDomain.CurrentDomain.BaseDirectory, MessageProviderManager.MessageProviderType.MQ, err)
        If provider Is Nothing Then Console.WriteLine("No MQ provider: " & err) : Return 1

        ' The queue manager QM1 and its two queues, as an administrator defines them (on the MQ stand-in: folders under its data folder).
        For Each q As String In {"REQUEST", "REPLY"}
            Directory.CreateDirectory(Path.Combine(IBM.WMQ.MQEnvironment.DataFolder, "QM1", q))
        Next
        Dim props As New MessageProviderProperties With {.NameAlias = "Orders"}
        With props.PropertiesMQ
            .MqHostName = "127.0.0.1" : .MqPort = "1414" : .MqChannelName = "SYSTEM.DEF.SVRCONN" : .MqQueueManagerName = "QM1" : .MqReadTimeout = 10000
            .MqPutQueueName = If(mode = "answer", "REPLY", "REQUEST") : .MqGetQueueName = If(mode = "answer", "REQUEST", "REPLY")
        End With
        If Not provider.Connect(props, err) Then Console.WriteLine(err) : Return 1

        Dim message As String = "", header As String = "", correlationID As Byte() = Nothing
        If mode = "answer" Then
            Dim count As Integer = If(args.Length > 1, CInt(args(1)), 1)
            Dim polls As Integer = 0
            Do While count > 0 AndAlso polls < 6
                If provider.ReceiveMessage(message, header, correlationID, err) Then
                    Console.WriteLine("Request: " & message)
                    Console.Write(header)
                    If Not provider.PublishMessage("<reply>" & message & "</reply>", header, correlationID, err) Then Console.WriteLine(err)
                    Console.Write(header)
                    count -= 1
                Else
                    polls += 1
                    Threading.Thread.Sleep(100)
                End If
            Loop
        Else
            If Not provider.SendMessage(If(args.Length > 1, args(1), "<order id=""1""/>"), header, correlationID, err) Then Console.WriteLine(err) : Return 1
            Console.Write(header)
            If Not provider.GetMessage(message, header, correlationID, err) Then Console.WriteLine(err) : Return 1
            Console.WriteLine("Reply: " & message)
            Console.Write(header)
        End If
        provider.DisconnectQueueManager(err)
        Return 0
    End Function
End Module
