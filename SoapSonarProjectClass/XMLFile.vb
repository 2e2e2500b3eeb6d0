''' <summary>
''' The object repository parameters of the QTP script generator (config\ObjectRepositoryParameters.xml).
''' </summary>
<Serializable()> Public Class XMLFile
    Public MAXStringObjectCount As String
    Public MAXDataObjectCount As String
End Class
