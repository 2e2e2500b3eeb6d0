Namespace AppLicensing

    ''' <summary>
    ''' The licence state of the simulator as the protection wrapper and activation report it
    ''' (MeltaNex.ActivationManagerSimulator). Without an activated licence nothing is licensed.
    ''' </summary>
    Public Class LicensingServices
        Private Const PRODUCT_VERSION As String = "4.5"

        Public Shared ReadOnly Property IsEnterprise() As Boolean
            Get
                Return MeltaNex.ActivationManagerSimulator.CheckActivation() AndAlso MeltaNex.ActivationManagerSimulator.GetProductType() = "E"
            End Get
        End Property

        Public Shared ReadOnly Property DaysRemaining() As String
            Get
                Return MeltaNex.ActivationManagerSimulator.GetDaysRemainingFromEnv()
            End Get
        End Property

        Public Shared ReadOnly Property SerialNumber() As String
            Get
                Return MeltaNex.ActivationManagerSimulator.GetFullCodeFromEnv()
            End Get
        End Property

        Public Shared ReadOnly Property LicenseType() As String
            Get
                If Not MeltaNex.ActivationManagerSimulator.CheckActivation() Then Return "Not licensed"
                Return If(MeltaNex.ActivationManagerSimulator.GetProductType() = "E", "Enterprise", "Personal")
            End Get
        End Property

        ''' <summary>The version the licence is for, "major.minor"; 0.0 without a licence.</summary>
        Public Shared ReadOnly Property LicensedVersion() As String
            Get
                Return If(MeltaNex.ActivationManagerSimulator.CheckActivation(), PRODUCT_VERSION, "0.0")
            End Get
        End Property

        ''' <summary>
        ''' Whether the licence holds the feature; for WSDLVERSION the licensed version as a number
        ''' (45 for 4.5, 0 without a licence). Personal licences hold no enterprise-only feature.
        ''' </summary>
        Public Shared Function IsLicensed(ByVal Feature As Features) As Object
            Dim Active As Boolean = MeltaNex.ActivationManagerSimulator.CheckActivation()
            Select Case Feature
                Case Features.WSDLVERSION
                    Return CInt(Val(LicensedVersion.Replace(".", "")))
                Case Features.READONLY
                    Return False
                Case Features.AAF, Features.GDS, Features.LOADTEST, Features.POLICY1008, Features.WSSWEBSECURITY
                    Return Active AndAlso IsEnterprise
                Case Else
                    Return Active
            End Select
        End Function
    End Class

End Namespace
