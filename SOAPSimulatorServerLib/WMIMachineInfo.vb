''' <summary>What is known of a machine of a simulation run.</summary>
Public Class WMIMachineInfo
End Class
