''' <summary>
''' An ArrayList whose Add and Clear take a lock, for lists filled from several threads.
''' </summary>
<Serializable()> Public Class ProtectedArrayList
    Inherits ArrayList

    Public Overrides Function Add(ByVal value As Object) As Integer
        SyncLock Me
            Return MyBase.Add(value)
        End SyncLock
    End Function

    Public Overrides Sub Clear()
        SyncLock Me
            MyBase.Clear()
        End SyncLock
    End Sub
End Class
