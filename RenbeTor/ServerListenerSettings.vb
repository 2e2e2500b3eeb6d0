''' <summary>
''' One network listener of a simulation: where it listens (name, protocol, IP, port, path) and,
''' for message-queue listeners, the MQ or JMS provider settings.
''' </summary>
<Serializable()> Public Class ServerListenerSettings

    ''' <summary>
    ''' The numbers are the positions of the transport tabs in the settings panel; WEBSPHERE_MQ
    ''' is the engine's name for MQSeries.
    ''' </summary>
    Public Enum ServerListenerSettingsType
        HTTP = 0
        MQSeries = 1
        JMS = 2
        WEBSPHERE_MQ = 1
    End Enum

    Public Name As String = ""
    Public IP As String = "127.0.0.1"
    Public Port As String = "8080"
    Public Protocol As String = "HTTP"
    Public URL As String = "/"
    Public SimulatorURI As String = ""
    Public ListenerType As ServerListenerSettingsType = ServerListenerSettingsType.HTTP
    Public SSLX509Authentication As Boolean
    Public Enabled As Boolean = True
    Public JmsSettings As New GarroTro.MessageProviderPropertiesJMS
    Public MqSeriesSettings As New GarroTro.MessageProviderPropertiesMQ

End Class

<Serializable()> Public Class ServerListenerSettingsCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As ServerListenerSettings
        Get
            Return CType(MyBase.List(index), ServerListenerSettings)
        End Get
        Set(ByVal Value As ServerListenerSettings)
            MyBase.List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As ServerListenerSettings) As Integer
        Return MyBase.List.Add(item)
    End Function

End Class
