''' <summary>A machine that takes part in a simulation run.</summary>
Public Class LoadMachineDetails
End Class
