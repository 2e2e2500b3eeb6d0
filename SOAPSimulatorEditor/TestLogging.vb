Option Strict On
Option Explicit On 

''' <summary>
''' Declares no members, so instances carry no state or behavior.
''' </summary>
Public Class TestLogging

End Class
