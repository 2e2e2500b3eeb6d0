' Keeps named tasks, each a name with an argument string, in a list typed by its indexer and Add;
' both fields start empty, not Nothing.
Namespace XMLTasks
    ''' <summary>A task run on a request or response (its kind and argument).</summary>
    <Serializable()> Public Class XMLTask
        Public Name As String = ""
        Public Argument As String = ""
    End Class

    <Serializable()> Public Class XMLTaskCollection
        Inherits CollectionBase

        Default Public Property Item(ByVal index As Integer) As XMLTask
            Get
                Return CType(List(index), XMLTask)
            End Get
            Set(ByVal Value As XMLTask)
                List(index) = Value
            End Set
        End Property

        Public Function Add(ByVal item As XMLTask) As Integer
            ' Gives back the index the new item landed at.
            Return List.Add(item)
        End Function
    End Class
End Namespace
