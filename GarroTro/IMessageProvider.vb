''' <summary>
''' The transport behind every message provider: MessageProviderDefault, the MQ plug-in and the JMS plug-in.
''' </summary>
Public Interface IMessageProvider
    Function IsEnabled() As Boolean
    ''' <summary>
    ''' Each operation returns a Boolean and hands failure detail back through the ByRef ErrorText
    ''' parameter; Connect takes a whole MessageProviderProperties entry.
    ''' </summary>
    Function Connect(ByVal Properties As MessageProviderProperties, ByRef ErrorText As String) As Boolean
    Function OpenPutQueue(ByRef ErrorText As String) As Boolean
    Function OpenGetQueue(ByRef ErrorText As String) As Boolean
    ''' <summary>
    ''' The outgoing message is passed ByVal, but the header and correlation ID are ByRef, so an
    ''' implementation can write values back to the caller.
    ''' </summary>
    Function SendMessage(ByVal message As String, ByRef messageHeader As String, ByRef CorrelationID() As Byte, ByRef ErrorText As String) As Boolean
    Function GetMessage(ByRef Message As String, ByRef messageHeader As String, ByRef CorrelationID() As Byte, ByRef ErrorText As String) As Boolean
    Function DisconnectQueueManager(ByRef ErrorText As String) As Boolean
    Function PublishMessage(ByVal message As String, ByRef MessageHeader As String, ByRef CorrelationID() As Byte, ByRef ErrorText As String) As Boolean
    Function ReceiveMessage(ByRef Message As String, ByRef MessageHeader As String, ByRef CorrelationID() As Byte, ByRef ErrorText As String) As Boolean
    Function GetHeader() As String
End Interface
