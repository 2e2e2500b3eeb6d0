''' <summary>
''' The ADF groups and found items that the server's results refer to.
''' </summary>
Partial Public Class AAF

    <Serializable()> Public Class AAFGroupCollection
        Inherits CollectionBase
        Default Public Property Item(ByVal index As Integer) As Object
            Get
                Return List(index)
            End Get
            Set(ByVal Value As Object)
                List(index) = Value
            End Set
        End Property
        Public Function Add(ByVal item As Object) As Integer
            Return List.Add(item)
        End Function
    End Class

    <Serializable()> Public Class AAFFoundItemCollection
        Inherits CollectionBase
        Default Public Property Item(ByVal index As Integer) As Object
            Get
                Return List(index)
            End Get
            Set(ByVal Value As Object)
                List(index) = Value
            End Set
        End Property
        Public Function Add(ByVal item As Object) As Integer
            Return List.Add(item)
        End Function
    End Class

End Class

''' <summary>
''' The policies a simulator accepts messages under.
''' </summary>
<Serializable()> Public Class PolicyAcceptanceCollection
    Inherits CollectionBase
End Class
