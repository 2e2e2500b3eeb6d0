''' <summary>
''' Keeps the minimum, maximum, total and count of the values given to Update, under a lock.
''' </summary>
<Serializable()> Public Class ProtectedRangeValue
    Public Min As Double
    Public Max As Double
    Public Total As Double
    Public Count As Long

    Public Sub Update(ByVal X As Double)
        SyncLock Me
            If Count = 0 OrElse X < Min Then Min = X
            If Count = 0 OrElse X > Max Then Max = X
            Total += X
            Count += 1
        End SyncLock
    End Sub

    Public ReadOnly Property Average() As Double
        Get
            If Count = 0 Then Return 0
            Return Total / Count
        End Get
    End Property
End Class
