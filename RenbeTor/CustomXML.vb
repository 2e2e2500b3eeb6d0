''' <summary>A custom XML message of the project (no service description) with its test cases.</summary>
<Serializable()> Partial Public Class CustomXML
    ''' <summary>
    ''' Holds a custom XML message with its test cases, listeners, policy and data sources; each new
    ''' instance gets a fresh GUID as its ID.
    ''' </summary>
    Public Name As String = ""
    Public ID As String = System.Guid.NewGuid.ToString
    Public Comment As String = ""
    Public Filename As String = ""
    Public Tests As New WSDL.TestCaseCollection
    Public Policy As New TestPolicy
    Public ServerListeners As New ServerListenerSettingsCollection
    Public DataSources As New SolsaVel.ADSCollection

    ''' <summary>
    ''' Sets each test case's Parent to this message, so tests added later need another call.
    ''' </summary>
    Public Sub Initialize()
        For Each Tc As WSDL.TestCase In Tests
            Tc.Parent = Me
        Next
    End Sub

    Public Sub Upgrade()
        Tests.AssignMissingIDs()
    End Sub

    Public Sub SetTestPolicy()
        Policy.ApplyTo(Tests)
    End Sub

    Public Function GetDocumentsTooltip() As String
        ' Falls back to Name when Filename is empty.
        Return If(Filename.Length > 0, Filename, Name)
    End Function
End Class
