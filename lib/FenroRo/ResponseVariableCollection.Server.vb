Partial Public Class ResponseVariableCollection
    ''' <summary>
    ''' Puts a new collection holding the same variables into Target.
    ''' </summary>
    Public Sub Clone(ByRef Target As ResponseVariableCollection)
        Target = New ResponseVariableCollection
        For Each v As ResponseVariable In Me
            Target.Add(v)
        Next
    End Sub
End Class
