''' <summary>
''' Adds no members; it is only its designer's gray 883 by 492 surface.
''' </summary>
Public Class SuiteLoadManager

End Class
