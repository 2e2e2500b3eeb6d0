' Does the host's part for the JMS provider: gets it from MessageProviderManager as the simulator does, connects it, and
' either answers requests (simulator side: ReceiveMessage, PublishMessage) or sends one request and prints the correlated
' reply (client side: SendMessage, GetMessage). Run "JmsProvider answer [count]" in one process and
' "JmsProvider send [text] [map]" in another; both use the queues REQUEST and REPLY under the stand-in's data folder.
Imports System.IO
Imports GarroTro
Imports GarroTro.MessageProviderPropertiesJMS

Module Program
    Function Main(ByVal args As String()) As Integer
        Dim mode As String = If(args.Length > 0, args(0).ToLower, "")
        If mode <> "answer" AndAlso mode <> "send" Then Console.WriteLine("usage: JmsProvider answer [count] | send [text] [map]") : Return 2
        Dim err As String = ""
        Dim provider As IMessageProvider = MessageProviderManager.GetInterfaceClassInstance(AppDomain.CurrentDomain.BaseDirectory, MessageProviderManager.MessageProviderType.JMS, err)
        If provider Is Nothing Then Console.WriteLine("No JMS provider: " & err) : Return 1

        ' The broker's two queues, as an administrator defines them (on the stand-in: folders under its data folder).
        Dim data As String = Codemesh.JuggerNET.JavaSide.Broker.DataFolder(Nothing)
        For Each q As String In {"REQUEST", "REPLY"}
            Directory.CreateDirectory(Path.Combine(data, q))
        Next
        Dim props As New MessageProviderProperties With {.NameAlias = "Orders", .ProviderType = MessageProviderProperties.MessageProviderPropertyType.JMS}
        With props.PropertiesJMS
            .JmsJvmSetting = MPPropertiesJmsJvmSetting.Specify : .JmsJvmPath = "/usr/lib/jvm/default-java/lib/server/libjvm.so"
            .JmsNamingFactoryInitial = "com.sun.jndi.fscontext.RefFSContextFactory" : .JmsNamingProviderUrl = New Uri(data).AbsoluteUri
            .JmsConnectionFactory = "ConnectionFactory" : .JmsReadTimeout = 10000
            .JmsMsgFormat = If(args.Length > 2 AndAlso args(2) = "map", MPPropertiesJmsMsgFormat.Map, MPPropertiesJmsMsgFormat.Text)
            .JmsPutQueueName = If(mode = "answer", "REPLY", "REQUEST") : .JmsGetQueueName = If(mode = "answer", "REQUEST", "REPLY")
        End With
        If Not provider.Connect(props, err) Then Console.WriteLine(err) : Return 1

        Dim message As String = "", header As String = "", correlationID As Byte() = Nothing
        If mode = "answer" Then
            Dim count As Integer = If(args.Length > 1, CInt(args(1)), 1)
            Dim polls As Integer = 0
            Do While count > 0 AndAlso polls < 60
                If provider.ReceiveMessage(message, header, correlationID, err) Then
                    Console.WriteLine("Request: " & message)
                    Console.Write(header)
                    If Not provider.PublishMessage("<reply>" & message & "</reply>", header, correlationID, err) Then Console.WriteLine(err)
                    Console.Write(header)
                    count -= 1
                Else
                    polls += 1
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
