''' <summary>The response a test case is expected to give.</summary>
<Serializable()> Public Class ExpectedResponse
End Class
