Namespace My
    ''' <summary>
    ''' The project's settings: the address of the activation web service (this machine unless configured).
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8095/activation/")> _
        Public ReadOnly Property ActivationServiceUrl() As String
            Get
                Return CType(Me("ActivationServiceUrl"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.SoapSonarProjectClass.My.MySettings
            Get
                Return Global.SoapSonarProjectClass.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
