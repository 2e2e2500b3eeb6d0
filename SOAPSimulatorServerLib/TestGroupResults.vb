Imports System.DBNull

''' <summary>
''' Settings for one test group: its name, comments, iteration count and an execution control code.
''' </summary>
<Serializable()> Public Class TestGroupResults

    Public Index As Integer
    Public Name As String
    Public Comments As String
    Public Iterations As Integer
    Public ExecutionControl As Integer


End Class

<Serializable()> Public Class TestGroupResultsCollection

    Inherits CollectionBase

    Private Null As System.DBNull

    Default Public Property Item(ByVal index As Integer) As TestGroupResults
        Get
            Return CType(MyBase.List(index), TestGroupResults)
        End Get
        Set(ByVal Value As TestGroupResults)
            MyBase.List(index) = Value
        End Set
    End Property

    Public Function Add(ByVal item As TestGroupResults) As Integer
        ' Returns the zero-based position from the underlying list.
        Add = MyBase.List.Add(item)
    End Function

    ''' <summary>
    ''' Builds the group and adds it through the other overload; Index is never set here, so it
    ''' stays 0 unless a caller assigns it. Example: adding to an empty list returns 0, and adding
    ''' to one holding two groups returns 2.
    ''' </summary>
    Public Function Add(ByVal Name As String, ByVal Iterations As Integer, ByVal ExecutionControl As Integer, ByVal Comments As String) As Integer

        Dim xitem As New TestGroupResults
        xitem.Name = Name
        xitem.Iterations = Iterations
        xitem.Comments = Comments
        xitem.ExecutionControl = ExecutionControl
        Add = Me.Add(xitem)

    End Function

End Class
