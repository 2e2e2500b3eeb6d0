''' <summary>The schema analysis panel of a service description.</summary>
Public Class XSDSchemaAnalysisPanel
    Inherits UserControl
End Class
