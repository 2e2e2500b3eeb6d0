''' <summary>
''' Declares no members here; the designer part sizes the UserControl.
''' </summary>
Public Class SuiteLoadManager

End Class
