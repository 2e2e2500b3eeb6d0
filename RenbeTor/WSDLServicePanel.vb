''' <summary>The panel of a service: it raises the navigation and endpoint override its host handles.</summary>
Public Class WSDLServicePanel
    Inherits UserControl

    Public Event Navigation(ByVal Operation As WSDL.WSDLOperation, ByVal Action As WSDLServiceOperationItemPanel.WSDLServiceOperationPanelActions)
    Public Event OverrideURI(ByVal ExistingPort As String)
End Class
