''' <summary>WS-I analysis settings and results of one service description.</summary>
<Serializable()> Public Class SSWSIAnalyzer
    Public Name As String = ""
End Class

<Serializable()> Public Class SSWSIAnalyzerCollection
    Inherits CollectionBase

    Default Public Property Item(ByVal index As Integer) As SSWSIAnalyzer
        Get
            Return CType(List(index), SSWSIAnalyzer)
        End Get
        Set(ByVal Value As SSWSIAnalyzer)
            List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As SSWSIAnalyzer) As Integer
        Return List.Add(item)
    End Function

    ''' <summary>Appends every entry of another collection.</summary>
    Public Sub Add(ByVal Items As SSWSIAnalyzerCollection)
        For Each x As SSWSIAnalyzer In Items
            Add(x)
        Next
    End Sub

    ''' <summary>Takes the entries of another collection whose name this one does not hold yet.</summary>
    Public Sub Merge(ByVal Items As SSWSIAnalyzerCollection)
        For Each x As SSWSIAnalyzer In Items
            Dim Found As Boolean = False
            For Each y As SSWSIAnalyzer In Me
                If y.Name = x.Name Then Found = True : Exit For
            Next
            If Not Found Then Add(x)
        Next
    End Sub
End Class
