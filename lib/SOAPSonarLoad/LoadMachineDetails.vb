''' <summary>
''' The machine a load run item runs on.
''' </summary>
Public Class LoadMachineDetails
End Class
