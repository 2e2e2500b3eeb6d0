''' <summary>
''' Connection settings of an IBM MQ queue manager and its put and get queues.
''' </summary>
<Serializable()> Public Class MessageProviderPropertiesMQ
    ''' <summary>
    ''' Holds the settings of one MQ connection as public serializable fields with defaults, and
    ''' Clone copies each field into another instance, creating it when Nothing is passed.
    ''' </summary>
    Public NameAlias As String = ""
    Public MqHostName As String = ""
    ''' <summary>
    ''' The port is kept as text, and nothing here checks that it is a number.
    ''' </summary>
    Public MqPort As String = "1414"
    Public MqChannelName As String = ""
    Public MqQueueManagerName As String = ""
    Public MqPutQueueName As String = ""
    Public MqGetQueueName As String = ""
    Public MqGetQueueEnabled As Boolean = True
    Public MqUser As String = ""
    Public MqPassword As String = ""
    ''' <summary>Milliseconds; a negative value waits one minute.</summary>
    Public MqReadTimeout As Integer = 5000
    Public UseMsgExpiry As Boolean = False
    Public MqMsgExpiry As Integer = 0
    ''' <summary>
    ''' Like UseMsgExpiry, this flag starts False and sits beside its value, which starts at 0.
    ''' </summary>
    Public UseMsgCCSID As Boolean = False
    Public MqMsgCCSID As Integer = 0
    Public UseCorrelationID As Boolean = True
    ''' <summary>0 not persistent, 1 persistent, 2 as the queue defines.</summary>
    Public MqMsgPersistence As Integer = 0
    ''' <summary>
    ''' The lower-case name is the same member to the language wherever it is written with another
    ''' case.
    ''' </summary>
    Public mqTransactionType As String = "Queue"

    ''' <summary>
    ''' The ByRef target is replaced when it is Nothing and otherwise overwritten, password
    ''' included.
    ''' </summary>
    Public Sub Clone(ByRef Item As MessageProviderPropertiesMQ)
        If Item Is Nothing Then Item = New MessageProviderPropertiesMQ
        Item.NameAlias = NameAlias : Item.MqHostName = MqHostName : Item.MqPort = MqPort
        Item.MqChannelName = MqChannelName : Item.MqQueueManagerName = MqQueueManagerName
        Item.MqPutQueueName = MqPutQueueName : Item.MqGetQueueName = MqGetQueueName : Item.MqGetQueueEnabled = MqGetQueueEnabled
        Item.MqUser = MqUser : Item.MqPassword = MqPassword : Item.MqReadTimeout = MqReadTimeout
        Item.UseMsgExpiry = UseMsgExpiry : Item.MqMsgExpiry = MqMsgExpiry
        Item.UseMsgCCSID = UseMsgCCSID : Item.MqMsgCCSID = MqMsgCCSID
        Item.UseCorrelationID = UseCorrelationID : Item.MqMsgPersistence = MqMsgPersistence : Item.mqTransactionType = mqTransactionType
    End Sub
End Class
