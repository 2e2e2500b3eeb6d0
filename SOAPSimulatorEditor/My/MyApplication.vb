Namespace My

    ''' <summary>
    ''' The start-up licence check of the product: without a usable licence the activation (or
    ''' lease) dialog shows, and cancelling it ends the program before frmMain opens.
    ''' </summary>
    Partial Friend Class MyApplication

        Public ActiveLicense As MeltaNex.ComponentLicenseSimulator

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim InstanceLicense As New MeltaNex.ComponentLicenseSimulator, LeaseLicense As New MeltaNex.ComponentLicenseSimulator
            Dim HTTPSettings As New FenroRo.HTTPRequestCredentials
            Dim Result As SOAPSimulatorProjectClass.LicenseTypeManager.LicenseTypeManagerActionResponseEnum
            Result = SOAPSimulatorProjectClass.LicenseTypeManager.DoLicenseCheck(InstanceLicense, LeaseLicense, ActiveLicense, HTTPSettings, SOAPSimulatorProjectClass.LicenseTypeManager.LicenseTypeManagerEnum.None)
            If Result = SOAPSimulatorProjectClass.LicenseTypeManager.LicenseTypeManagerActionResponseEnum.ExitApplication OrElse ActiveLicense Is Nothing Then
                e.Cancel = True
            End If
        End Sub

    End Class

End Namespace
