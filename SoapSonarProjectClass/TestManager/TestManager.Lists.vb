Namespace TestManager

''' <summary>
''' One child of the test manager: a named list of the project's test cases.
''' </summary>
<Serializable()> _
Public Class TestList
    Public Name As String
    Public TestCases As New RenbeTor.WSDL.TestCaseCollection
End Class

Partial Public Class TestManager
    Private Const msgBoxtitle As String = "Test Manager"

    ''' <summary>
    ''' The test lists in order, and the HTTP settings of tests that take the project's.
    ''' </summary>
    Public SubComponents As New List(Of TestList)
    Public HTTPSettings As New FenroRo.HTTPRequestCredentials

    ''' <summary>
    ''' Appends a new, empty list named like Item; TestCases then fills it.
    ''' </summary>
    Public Sub Add(ByVal Item As TestList)
        SubComponents.Add(New TestList With {.Name = Item.Name})
    End Sub

    ''' <summary>
    ''' The test cases of the last list (a first list is made when there is none).
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> Public ReadOnly Property TestCases() As RenbeTor.WSDL.TestCaseCollection
        Get
            If SubComponents.Count = 0 Then SubComponents.Add(New TestList With {.Name = "Tests"})
            Return SubComponents(SubComponents.Count - 1).TestCases
        End Get
    End Property

    Public Function AllChildIDs() As List(Of TestList)
        Return SubComponents
    End Function

    Public Sub AddRange(ByVal Children As List(Of TestList))
        SubComponents.AddRange(Children.ToArray())
    End Sub

    ''' <summary>
    ''' The number of test cases in all lists.
    ''' </summary>
    Public Function ItemChildCount() As Integer
        Return SubComponents.Sum(Function(L) L.TestCases.Count)
    End Function

    ''' <summary>
    ''' Links each group test that has no ID yet to the list test case of the same name.
    ''' </summary>
    Public Sub IDUpdate()
        For Each TG As TestGroup In Root
            For Each T As Test In TG.TC
                If String.IsNullOrEmpty(T.ID) Then
                    For Each L As TestList In SubComponents
                        For Each TC As RenbeTor.WSDL.TestCase In L.TestCases
                            If TC.TestName = T.Name Then T.ID = TC.ID
                        Next
                    Next
                End If
            Next
        Next
    End Sub
End Class
End Namespace
