' Members of the WS-I analyses that only the test client's project class (015) uses.
Partial Public Class SSWSIAnalyzerCollection
    Public Sub AddRange(ByVal Items As SSWSIAnalyzerCollection)
        Add(Items)
    End Sub

    Public Sub Remove(ByVal Name As String)
        For i As Integer = Count - 1 To 0 Step -1
            If Item(i).Name = Name Then RemoveAt(i)
        Next
    End Sub
End Class
