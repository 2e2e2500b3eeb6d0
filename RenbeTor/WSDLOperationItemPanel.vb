''' <summary>One test case row of an operation panel; its actions are named by the enum.</summary>
Public Class WSDLOperationItemPanel
    Inherits UserControl

    Public Enum WSDLOperationPanelActions
        BinaryQuery
        ParameterQueries
    End Enum
End Class
