''' <summary>The panel of a custom simulation group.</summary>
Public Class CustomGroupPanel
    Inherits UserControl
End Class
