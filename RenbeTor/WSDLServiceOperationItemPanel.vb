''' <summary>One operation row of a service panel; its actions are named by the enum.</summary>
Public Class WSDLServiceOperationItemPanel
    Inherits UserControl

    Public Enum WSDLServiceOperationPanelActions
        BinaryQuery
        ParameterQueries
    End Enum
End Class
