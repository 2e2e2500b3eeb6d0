Namespace UIViewProfile
    ''' <summary>The view settings the user chose for the program's windows.</summary>
    Public Class ViewProfile
    End Class
End Namespace
