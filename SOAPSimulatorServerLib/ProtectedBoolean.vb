''' <summary>
''' A flag shared between the GUI and the simulator threads.
''' </summary>
<Serializable()> Public Class ProtectedBoolean
    Private m_value As Boolean

    Public ReadOnly Property Value() As Boolean
        Get
            Return m_value
        End Get
    End Property

    Public Sub Update(ByVal X As Boolean)
        m_value = X
    End Sub
End Class
