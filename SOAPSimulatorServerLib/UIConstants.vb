''' <summary>
''' Colours shared by the server panels and charts.
''' </summary>
Public Class UIConstants
    Public Shared ReadOnly GreenColor As Color = Color.FromArgb(102, 178, 80)
    Public Shared ReadOnly RedColor As Color = Color.FromArgb(204, 51, 51)
End Class
