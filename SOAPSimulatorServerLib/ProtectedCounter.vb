''' <summary>
''' A Long counter that several simulator threads may change at once.
''' </summary>
<Serializable()> Public Class ProtectedCounter
    Private m_value As Long

    Public ReadOnly Property Value() As Long
        Get
            Return Threading.Interlocked.Read(m_value)
        End Get
    End Property

    Public Function Increment() As Long
        Return Threading.Interlocked.Increment(m_value)
    End Function

    Public Sub Reset()
        Threading.Interlocked.Exchange(m_value, 0)
    End Sub
End Class
