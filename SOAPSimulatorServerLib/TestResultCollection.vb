Imports System.DBNull

''' <summary>
''' Typed list of TestResult.
''' </summary>
<Serializable()> Public Class TestResultCollection

    Inherits CollectionBase

    Private Null As System.DBNull

    Default Public Property Item(ByVal index As Integer) As TestResult
        Get

            ' Any read failure, such as an index outside the list or an element of another type,
            ' is swallowed and the getter returns Nothing, so check results for Nothing.
            Try

                Return CType(MyBase.List(index), TestResult)

            Catch ex As Exception

            End Try

        End Get
        Set(ByVal Value As TestResult)
            MyBase.List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As TestResult) As Integer
        Return MyBase.List.Add(item)
    End Function

End Class
