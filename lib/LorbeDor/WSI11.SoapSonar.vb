' Members of the WS-I analysis that only the test client's project class (015) uses: the profile parts a test's
' WS-I check depends on.
Partial Public Class WSI11
    <Flags()> Public Enum WSIProfile
        Basic = 1
        WSDL = 2
        Attachments = 4
        SoapBinding = 8
        SOAPMessage = 16
    End Enum

    ''' <summary>The readable names of the attachment and message checks of a profile.</summary>
    <Serializable()> Public Class WSIDependancyData
        Public AttachmentsHR As String = ""
        Public MessageHR As String = ""
    End Class

    ''' <summary>What a test's WS-I check needs: its profile parts, their names and the schema text.</summary>
    <Serializable()> Public Class WSIDependancy
        Public AttachmentsHR As String = ""
        Public MessageHR As String = ""
        Public WSDLData As String = ""
        Public WSIDependancy As WSIProfile
    End Class

    Public Dependancy As WSIDependancy

    ''' <summary>Names the attachment and message checks that the profile parts bring in.</summary>
    Public Sub WSIDepandancyChain(ByVal Profile As WSIProfile, ByRef Data As WSIDependancyData)
        Dim Parts As New List(Of String)
        For Each P As WSIProfile In [Enum].GetValues(GetType(WSIProfile))
            If P <> WSIProfile.Attachments AndAlso (Profile And P) = P Then Parts.Add(P.ToString)
        Next
        Data.AttachmentsHR = If((Profile And WSIProfile.Attachments) = WSIProfile.Attachments, "Attachments Profile 1.0", "")
        Data.MessageHR = String.Join(", ", Parts)
    End Sub

    ''' <summary>Keeps the dependency that this analysis checks against.</summary>
    Public Sub GetStaticWSIDataDependancy(ByVal Dependency As WSIDependancy)
        Dependancy = Dependency
    End Sub
End Class
