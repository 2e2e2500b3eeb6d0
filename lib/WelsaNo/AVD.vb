''' <summary>
''' A set of alert rule groups (governance rules) checked against messages; a message that breaks
''' a rule gives a MatchResult.
''' </summary>
<Serializable()> Public Class AVD
    Public Groups As New AVDGroupCollection

    <Serializable()> Public Class MatchResult
        Public Name As String
        Public Value As String
    End Class

    <Serializable()> Public Class MatchResultCollection
        Inherits CollectionBase

        Default Public Property Item(ByVal index As Integer) As MatchResult
            Get
                Return CType(MyBase.List(index), MatchResult)
            End Get
            Set(ByVal Value As MatchResult)
                MyBase.List(index) = Value
            End Set
        End Property

        Public Function Add(ByVal item As MatchResult) As Integer
            Return MyBase.List.Add(item)
        End Function
    End Class

    <Serializable()> Public Class AVDGroup
        Public Name As String
        Public Root As String
    End Class

    <Serializable()> Public Class AVDGroupCollection
        Inherits CollectionBase
        Public Name As String

        Default Public Property Item(ByVal index As Integer) As AVDGroup
            Get
                Return CType(MyBase.List(index), AVDGroup)
            End Get
            Set(ByVal Value As AVDGroup)
                MyBase.List(index) = Value
            End Set
        End Property

        Public Function Add(ByVal item As AVDGroup) As Integer
            Return MyBase.List.Add(item)
        End Function
    End Class

    ''' <summary>
    ''' The groups gathered by their root rule set, one AVDGroupCollection per root.
    ''' </summary>
    Public Function GetGroupsByRoot() As ArrayList
        Dim Result As New ArrayList
        For Each Group As AVDGroup In Groups
            Dim Target As AVDGroupCollection = Nothing
            For Each Existing As AVDGroupCollection In Result
                If Existing.Name = Group.Root Then Target = Existing
            Next
            If Target Is Nothing Then
                Target = New AVDGroupCollection With {.Name = Group.Root}
                Result.Add(Target)
            End If
            Target.Add(Group)
        Next
        Return Result
    End Function
End Class

''' <summary>
''' A parsed XML message that alert rules are checked against.
''' </summary>
<Serializable()> Public Class Document
End Class
