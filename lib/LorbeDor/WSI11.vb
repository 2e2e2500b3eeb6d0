''' <summary>
''' WS-I Basic Profile 1.1 results of a service description.
''' </summary>
<Serializable()> Public Class WSI11
End Class
