Partial Public Class RuntimeServerPanel
    ''' <summary>
    ''' Set while UpdateListenerTree rebuilds the panel's operations.
    ''' </summary>
    Private NewOperations As Boolean
End Class

Partial Public Class RuntimeServerPanelv2
    ''' <summary>
    ''' Adds one label per transport to the active listeners strip: its protocol and address.
    ''' </summary>
    Private Sub DefineProvider(ByVal Provider As FentaVan.Messaging.MessageProvider)
        Dim Item As New Label
        Item.AutoSize = True
        Item.Text = Provider.ProtocolName & " " & Provider.ProtocolVersion & ": " & Provider.URI
        Item.Location = New Point(4, 4 + m_ListenerLabels.Count * 16)
        PanelActiveListeners.Controls.Add(Item)
        m_ListenerLabels.Add(Item)
    End Sub
End Class
