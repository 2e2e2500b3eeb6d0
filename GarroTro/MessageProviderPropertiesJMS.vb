''' <summary>
''' Connection settings of a JMS broker reached through JNDI, and the JVM that runs the client.
''' </summary>
<Serializable()> Public Class MessageProviderPropertiesJMS
    ''' <summary>
    ''' Holds the settings of one JMS connection as public fields with defaults, so that a listener
    ''' can carry them and serialize them with itself. The four enums fix the integer codes of the
    ''' choice fields. Clone is the only method: it copies each field into another instance and
    ''' creates that instance when the caller passes Nothing, so the caller gets back a filled
    ''' object through the ByRef argument.
    ''' </summary>
    Enum MPPropertiesJmsFactoryType As Integer
        Queue = 0
        Topic = 1
    End Enum
    Enum MPPropertiesJmsJvmSetting As Integer
        [Default] = 0
        Specify = 1
    End Enum
    Enum MPPropertiesJmsMsgPersistence As Integer
        NotPersistent = 0
        Persistent = 1
    End Enum
    Enum MPPropertiesJmsMsgFormat As Integer
        Map = 0
        Text = 1
    End Enum

    Public NameAlias As String = ""
    Public JmsJvmSetting As MPPropertiesJmsJvmSetting = MPPropertiesJmsJvmSetting.Default
    Public JmsJvmPath As String = ""
    Public JmsJvmClasspath As String = ""
    Public JmsNamingFactoryInitial As String = ""
    Public JmsNamingProviderUrl As String = ""
    Public JmsConnectionFactory As String = ""
    Public JmsFactoryType As MPPropertiesJmsFactoryType = MPPropertiesJmsFactoryType.Queue
    Public JmsPutQueueName As String = ""
    Public JmsGetQueueName As String = ""
    Public JmsGetQueueEnabled As Boolean = True
    ''' <summary>Milliseconds.</summary>
    Public JmsReadTimeout As Integer = 5000
    Public UseMsgExpiry As Boolean = False
    Public JmsMsgExpiry As Integer = 0
    Public UseCorrelationID As Boolean = True
    Public JmsMsgPersistence As MPPropertiesJmsMsgPersistence = MPPropertiesJmsMsgPersistence.NotPersistent
    Public JmsMsgFormat As MPPropertiesJmsMsgFormat = MPPropertiesJmsMsgFormat.Text
    Public JmsUseDebug As Boolean = False
    Public JmsDebugFile As String = ""

    ''' <summary>
    ''' Every field is a value type, an enum or a string, and strings are immutable, so the copy
    ''' shares nothing that can change with its source.
    ''' </summary>
    Public Sub Clone(ByRef Item As MessageProviderPropertiesJMS)
        ' Because Item is ByRef, the caller sees the new instance made for Nothing; an instance
        ' passed in is overwritten field by field.
        If Item Is Nothing Then Item = New MessageProviderPropertiesJMS
        Item.NameAlias = NameAlias : Item.JmsJvmSetting = JmsJvmSetting : Item.JmsJvmPath = JmsJvmPath : Item.JmsJvmClasspath = JmsJvmClasspath
        Item.JmsNamingFactoryInitial = JmsNamingFactoryInitial : Item.JmsNamingProviderUrl = JmsNamingProviderUrl
        Item.JmsConnectionFactory = JmsConnectionFactory : Item.JmsFactoryType = JmsFactoryType
        Item.JmsPutQueueName = JmsPutQueueName : Item.JmsGetQueueName = JmsGetQueueName : Item.JmsGetQueueEnabled = JmsGetQueueEnabled
        Item.JmsReadTimeout = JmsReadTimeout : Item.UseMsgExpiry = UseMsgExpiry : Item.JmsMsgExpiry = JmsMsgExpiry
        Item.UseCorrelationID = UseCorrelationID : Item.JmsMsgPersistence = JmsMsgPersistence : Item.JmsMsgFormat = JmsMsgFormat
        ' A field added to the class must also be copied here, or clones keep its default.
        Item.JmsUseDebug = JmsUseDebug : Item.JmsDebugFile = JmsDebugFile
    End Sub
End Class
