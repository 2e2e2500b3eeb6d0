''' <summary>
''' Variables of one test case by name.
''' </summary>
<Serializable()> Public Class TestCaseVariableCollection
    Inherits Hashtable
End Class
