''' <summary>
''' What the server's listener settings panel calls on the two simulator panels: load a listener's
''' settings, read them back, and lock or unlock editing.
''' </summary>
Partial Public Class MPSimulatorMQ
    Private m_Loaded As Boolean = False

    Public ReadOnly Property txQMIP As TextBox
        Get
            Return txMqHostName
        End Get
    End Property

    Public ReadOnly Property txQMPort As TextBox
        Get
            Return txMqPort
        End Get
    End Property

    ''' <summary>Shows Settings; the first load also wires the fields' menus and change events.</summary>
    Public Sub LoadSettings(ByVal Settings As MessageProviderPropertiesMQ)
        Dim Item As New MessageProviderProperties
        Item.ProviderType = MessageProviderProperties.MessageProviderPropertyType.MQ
        Item.NameAlias = Settings.NameAlias
        Settings.Clone(Item.PropertiesMQ)
        If m_Loaded Then
            m_Initializing = True
            M_Item = Item
            RefreshLocalEntries()
            m_Initializing = False
        Else
            UpdateSource(Item)
            m_Loaded = True
        End If
    End Sub

    Public Function GetPanelSettings() As MessageProviderPropertiesMQ
        SaveValues(M_Item, False)
        Return M_Item.PropertiesMQ
    End Function

    Public Sub DisableEdit()
        PanelSettings.Enabled = False
    End Sub

    Public Sub EnableEdit()
        PanelSettings.Enabled = True
    End Sub
End Class

Partial Public Class MPSimulatorJMS
    Private m_Loaded As Boolean = False

    ''' <summary>Shows Settings; the first load also wires the fields' menus and change events.</summary>
    Public Sub LoadSettings(ByVal Settings As MessageProviderPropertiesJMS)
        Dim Item As New MessageProviderProperties
        Item.ProviderType = MessageProviderProperties.MessageProviderPropertyType.JMS
        Item.NameAlias = Settings.NameAlias
        Settings.Clone(Item.PropertiesJMS)
        If m_Loaded Then
            m_Initializing = True
            M_Item = Item
            RefreshLocalEntries()
            m_Initializing = False
        Else
            UpdateSource(Item)
            m_Loaded = True
        End If
    End Sub

    Public Function GetPanelSettings() As MessageProviderPropertiesJMS
        SaveValues(M_Item, False)
        Return M_Item.PropertiesJMS
    End Function

    Public Sub DisableEdit()
        PanelSettings.Enabled = False
    End Sub

    Public Sub EnableEdit()
        PanelSettings.Enabled = True
    End Sub
End Class
