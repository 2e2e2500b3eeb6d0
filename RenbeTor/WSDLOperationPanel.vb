''' <summary>The panel of an operation: it raises the navigation its host handles.</summary>
Public Class WSDLOperationPanel
    Inherits UserControl

    Public Event Navigation(ByVal TestCase As WSDL.TestCase, ByVal Action As WSDLOperationItemPanel.WSDLOperationPanelActions)
End Class
