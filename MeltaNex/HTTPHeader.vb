''' <summary>One HTTP header line, name and value.</summary>
<Serializable()> Public Class HTTPHeader
    ''' <summary>
    ''' Holds one header as a name and a value, and HTTPHeaderCollection keeps headers in order in a
    ''' typed list over CollectionBase, which Utils turns to and from "Name: Value" lines.
    ''' </summary>
    Public Name As String = ""
    Public Value As String = ""

    Public Sub New()
    End Sub

    Public Sub New(ByVal Name As String, ByVal Value As String)
        Me.Name = Name
        Me.Value = Value
    End Sub
End Class

<Serializable()> Public Class HTTPHeaderCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As HTTPHeader
        Get
            ' The cast fails if a non-header is somehow in the list.
            Return CType(List(index), HTTPHeader)
        End Get
        Set(ByVal Value As HTTPHeader)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As HTTPHeader) As Integer
        ' Returns the index at which the header was stored.
        Return List.Add(item)
    End Function
End Class
