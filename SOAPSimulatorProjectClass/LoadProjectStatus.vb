''' <summary>
''' Empty here; the designer partial builds its fixed, centered wait-message window.
''' </summary>
Public Class LoadProjectStatus

End Class
