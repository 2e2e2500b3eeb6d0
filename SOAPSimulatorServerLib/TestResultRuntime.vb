''' <summary>
''' What the simulation loop records of a request beside the summary fields.
''' </summary>
Partial Public Class TestResult
    Public TestName As String
    Public TestID As String
    Public TimeStamp As DateTime
    Public StatusCode As Integer
    Public TestCaseID As String
    Public TestHashes As TestCaseXMLCollection

    ''' <summary>
    ''' Starts this result's own request/response hash list empty.
    ''' </summary>
    Public Sub InitTestHashes()
        TestHashes = New TestCaseXMLCollection
    End Sub
End Class

Partial Public Class TestResultCollection
    ''' <summary>
    ''' Adds a new result for the named test and returns it; Index is its position.
    ''' </summary>
    Public Function CreateTestResult(ByVal TestName As String) As TestResult
        Dim Result As New TestResult
        Result.TestName = TestName
        SyncLock Me.List.SyncRoot
            Result.Index = Me.Add(Result)
        End SyncLock
        Return Result
    End Function
End Class

Partial Public Class TestCaseXMLCollection
    ''' <summary>
    ''' Adds the data under its hash.
    ''' </summary>
    Public Function Add(ByVal Key As String, ByVal Value As String) As Integer
        Dim Item As New TestCaseXML
        Item.Hash = Key
        Item.Data = Value
        Return Me.Add(Item)
    End Function
End Class
