' Members of the HTTP settings that only the test client's project class (015) uses.
Partial Public Class HTTPRequestCredentials
    ''' <summary>Whose settings a test uses: its own, or the project's.</summary>
    Public Enum HTTPReqObjectFlags
        TestCase
        Project
    End Enum

    Public ObjectSetFlag As HTTPReqObjectFlags = HTTPReqObjectFlags.TestCase
End Class
