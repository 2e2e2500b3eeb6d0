''' <summary>The error view of the editor: its severities.</summary>
Public Class frmErrorView
    Public Enum SeverityConstants
        Low
        Med
        High
    End Enum
End Class
