''' <summary>Picks a response variable of the project for a field.</summary>
Public Class SelectResponseVariable
End Class
