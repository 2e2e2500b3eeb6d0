''' <summary>A runtime variable: a value taken from a request or a response (header or XML node).</summary>
<Serializable()> Public Class ResponseVariable
    Public Name As String = ""
    Public ElementPath As String = ""
    Public IsRequest As Boolean = False
End Class

<Serializable()> Public Class ResponseVariableCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As ResponseVariable
        Get
            Return CType(List(index), ResponseVariable)
        End Get
        Set(ByVal Value As ResponseVariable)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As ResponseVariable) As Integer
        Return List.Add(item)
    End Function

    ''' <summary>Number of the request's variables (Request True) or of the response's.</summary>
    Public Function GetCount(ByVal Request As Boolean) As Integer
        Dim n As Integer = 0
        For Each v As ResponseVariable In Me
            If v.IsRequest = Request Then n += 1
        Next
        Return n
    End Function
End Class
