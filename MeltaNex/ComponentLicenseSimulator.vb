''' <summary>
''' A licence of the simulator: the local instance licence, or a lease from the licence server
''' that runs until LeaseEnd.
''' </summary>
Public Class ComponentLicenseSimulator
    Public Trial As Boolean = False
    Public LeaseEnd As Date = Date.MinValue
    Public ServerLeaseEnd As String = ""
    Public LeaseLicenseKey As String = ""
    Public LeaseEdition As String = ""
    Public LeaseAutoRelease As Boolean = True
    Public LicenseIndex As Integer

    Public Sub New()
    End Sub

    Public Sub New(ByVal LicenseIndex As Integer)
        Me.LicenseIndex = LicenseIndex
    End Sub

    ''' <summary>
    ''' Takes a lease granted by the licence server. A lease counts only with the server's
    ''' signature, which cannot be checked on this machine (the server and its key are not
    ''' here): no lease is accepted, and the licence stays as it was.
    ''' </summary>
    Public Function ParseLease(ByVal Lease As String) As Boolean
        Return False
    End Function

    Public Function IsExpired() As Boolean
        Return Date.Compare(Date.Now, LeaseEnd) >= 0
    End Function

    ''' <summary>Standard Edition lease (type code SSE).</summary>
    Public Function IsDesktopEdition() As Boolean
        Return LeaseEdition = "SSE"
    End Function

    ''' <summary>Automation or Platinum Edition lease (SAE, SPE).</summary>
    Public Function IsEnterpriseEdition() As Boolean
        Return LeaseEdition = "SAE" OrElse LeaseEdition = "SPE"
    End Function
End Class
