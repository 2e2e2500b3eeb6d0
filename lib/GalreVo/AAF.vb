''' <summary>The project's ADF entries: one per service description.</summary>
<Serializable()> Public Class AAF
    Inherits CollectionBase

    <Serializable()> Public Class AAFWSDL
        Public Name As String = ""
    End Class

    Default Public Property Item(ByVal index As Integer) As AAFWSDL
        Get
            Return CType(List(index), AAFWSDL)
        End Get
        Set(ByVal Value As AAFWSDL)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As AAFWSDL) As Integer
        Return List.Add(item)
    End Function

    ''' <summary>Appends every entry of another ADF collection.</summary>
    Public Sub Add(ByVal Items As AAF)
        For Each x As AAFWSDL In Items
            Add(x)
        Next
    End Sub
End Class
