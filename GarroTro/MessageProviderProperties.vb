''' <summary>
''' One named message provider entry: its type and the settings of that type.
''' </summary>
<Serializable()> Public Class MessageProviderProperties
    ''' <summary>
    ''' The underlying values are 0, 1 and 2. ProviderType selects which of the three settings
    ''' objects the display and tooltip methods read.
    ''' </summary>
    Enum MessageProviderPropertyType As Integer
        MQ = 0
        JMS = 1
        EMS = 2
    End Enum

    ''' <summary>
    ''' Each new instance gets a fresh GUID string. Clone copies it across, so a copy keeps the
    ''' source's ID.
    ''' </summary>
    Public ID As String = Guid.NewGuid.ToString
    Public NameAlias As String = ""
    Public ProviderType As MessageProviderPropertyType = MessageProviderPropertyType.MQ
    ''' <summary>
    ''' All three settings objects exist whatever ProviderType is, and Clone copies each of them
    ''' even when it is unused.
    ''' </summary>
    Public PropertiesMQ As New MessageProviderPropertiesMQ
    Public PropertiesJMS As New MessageProviderPropertiesJMS
    Public PropertiesEMS As New MessageProviderPropertiesEMS

    ''' <summary>
    ''' Item is ByRef: a Nothing argument is replaced by a new instance that the caller then sees.
    ''' The three settings objects are copied through their own Clone methods into Item's existing
    ''' ones.
    ''' </summary>
    Public Sub Clone(ByRef Item As MessageProviderProperties)
        If Item Is Nothing Then Item = New MessageProviderProperties
        Item.ID = Me.ID
        Item.NameAlias = Me.NameAlias
        Item.ProviderType = Me.ProviderType
        Me.PropertiesMQ.Clone(Item.PropertiesMQ)
        Me.PropertiesJMS.Clone(Item.PropertiesJMS)
        Me.PropertiesEMS.Clone(Item.PropertiesEMS)
    End Sub

    ''' <summary>The reference users type to pick this provider, e.g. MQ::Orders.</summary>
    Public Function GetDisplayName() As String
        ' Any value other than JMS or EMS falls to Case Else, so MQ is also the fallback.
        ' NameAlias Orders with type EMS gives Ems::Orders.
        Select Case ProviderType
            Case MessageProviderPropertyType.JMS : Return "JMS::" & NameAlias
            Case MessageProviderPropertyType.EMS : Return "Ems::" & NameAlias
            Case Else : Return "MQ::" & NameAlias
        End Select
    End Function

    Public Function GetDisplayDetails() As String
        Select Case ProviderType
            Case MessageProviderPropertyType.JMS
                Return "JMS  " & PropertiesJMS.JmsNamingProviderUrl & "  Put: " & PropertiesJMS.JmsPutQueueName & "  Get: " & PropertiesJMS.JmsGetQueueName
            Case MessageProviderPropertyType.EMS
                Return "EMS  " & PropertiesEMS.EMSServer & "  Put: " & PropertiesEMS.EMSPutQueueName & "  Get: " & PropertiesEMS.EMSGetQueueName
            Case Else
                Return "MQ  " & PropertiesMQ.MqHostName & ":" & PropertiesMQ.MqPort & "  " & PropertiesMQ.MqQueueManagerName & "  Put: " & PropertiesMQ.MqPutQueueName & "  Get: " & PropertiesMQ.MqGetQueueName
        End Select
    End Function

    ''' <summary>
    ''' The MQ and JMS texts end each line with vbCrLf and show Disabled in place of the get queue
    ''' name when the get queue flag is off. EMS takes its text from its own settings object.
    ''' </summary>
    Public Function GetTooltip() As String
        Select Case ProviderType
            Case MessageProviderPropertyType.EMS
                Return PropertiesEMS.GetTooltip
            Case MessageProviderPropertyType.JMS
                With PropertiesJMS
                    Return "JMS Policy Name: " & NameAlias & vbCrLf & "JMS Provider URL: " & .JmsNamingProviderUrl & vbCrLf & "JMS Connection Factory: " & .JmsConnectionFactory & vbCrLf &
                        "JMS Put Queue: " & .JmsPutQueueName & vbCrLf & "JMS Get Queue: " & IIf(.JmsGetQueueEnabled, .JmsGetQueueName, "Disabled") & vbCrLf & "JMS Read Timeout: " & .JmsReadTimeout & vbCrLf
                End With
            Case Else
                With PropertiesMQ
                    Return "MQ Policy Name: " & NameAlias & vbCrLf & "MQ Host: " & .MqHostName & ":" & .MqPort & vbCrLf & "MQ Channel: " & .MqChannelName & vbCrLf & "MQ Queue Manager: " & .MqQueueManagerName & vbCrLf &
                        "MQ Put Queue: " & .MqPutQueueName & vbCrLf & "MQ Get Queue: " & IIf(.MqGetQueueEnabled, .MqGetQueueName, "Disabled") & vbCrLf & "MQ Read Timeout: " & .MqReadTimeout & vbCrLf
                End With
        End Select
    End Function
End Class
