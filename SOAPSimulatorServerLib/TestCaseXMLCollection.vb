''' <summary>
''' Typed list of TestCaseXML; an index outside the list throws ArgumentOutOfRangeException on read
''' or write.
''' </summary>
<Serializable()> Public Class TestCaseXMLCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As TestCaseXML
        Get
            Return CType(MyBase.List(index), TestCaseXML)
        End Get
        Set(ByVal Value As TestCaseXML)
            MyBase.List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the new item's zero-based position.
    ''' </summary>
    Public Function Add(ByVal item As TestCaseXML) As Integer
        Return MyBase.List.Add(item)
    End Function

End Class
