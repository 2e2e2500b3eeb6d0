''' <summary>An automation data source: a named file whose rows feed test values.</summary>
<Serializable()> Public Class ADS
    Public Name As String = ""
    Public FilePath As String = ""
End Class

''' <summary>
''' The automation data sources of a project.
''' </summary>
<Serializable()> Public Class ADSCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As ADS
        Get
            Return CType(List(index), ADS)
        End Get
        Set(ByVal Value As ADS)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As ADS) As Integer
        Return List.Add(item)
    End Function
End Class
