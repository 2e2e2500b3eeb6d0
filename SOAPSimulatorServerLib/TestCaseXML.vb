''' <summary>
''' Pairs a data string with the hash string that identifies it.
''' </summary>
<Serializable()> Public Class TestCaseXML

    Public Data As String
    Public Hash As String

End Class
