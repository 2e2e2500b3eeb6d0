Namespace AppLicensing

    ''' <summary>The licensed features of the simulator; WSDLVERSION asks for the licensed version number.</summary>
    Public Enum Features
        WSDLVERSION
        HTTPS
        XSDFIXING
        WSI01
        WSI02
        GRADES
        AAF
        WSSWEBSSO
        WSSWEBSSL
        WSSWEBSECURITY
        WSE10
        WSE20
        WSERELIABLEMESSAGING
        POLICY1008
        GDS
        LOADTEST
        [READONLY]
        ONEWORKSPACE
    End Enum

End Namespace
