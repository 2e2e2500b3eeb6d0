''' <summary>Lets the user pick a runtime variable for a field.</summary>
Public Class VariableSelector
End Class
