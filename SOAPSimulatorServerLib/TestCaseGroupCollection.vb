''' <summary>
''' Typed list of TestCaseGroup; reads cast back to the type, and an index outside the list throws
''' ArgumentOutOfRangeException.
''' </summary>
<Serializable()> Public Class TestCaseGroupCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As TestCaseGroup
        Get
            Return CType(MyBase.List(index), TestCaseGroup)
        End Get
        Set(ByVal Value As TestCaseGroup)
            MyBase.List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the zero-based position of the added item.
    ''' </summary>
    Public Function Add(ByVal item As TestCaseGroup) As Integer
        Return MyBase.List.Add(item)
    End Function

End Class
