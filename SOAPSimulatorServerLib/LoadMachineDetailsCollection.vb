''' <summary>The machines that take part in a simulation run.</summary>
Public Class LoadMachineDetailsCollection
    Inherits CollectionBase
End Class
