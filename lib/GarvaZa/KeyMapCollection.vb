''' <summary>A name mapped to a value (aliases, recent certificates).</summary>
<Serializable()> Public Class KeyMap
    ''' <summary>
    ''' Both fields start as empty strings rather than Nothing, so a new map compares without a null
    ''' check.
    ''' </summary>
    Public Key As String = ""
    Public Value As String = ""
End Class

<Serializable()> Public Class KeyMapCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As KeyMap
        Get
            Return CType(List(index), KeyMap)
        End Get
        Set(ByVal Value As KeyMap)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As KeyMap) As Integer
        ' Returns the index the map was appended at.
        Return List.Add(item)
    End Function
End Class
