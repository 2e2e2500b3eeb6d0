' Exposes the project's one application-scoped setting, the activation server's base address,
' through a single shared instance that the Settings module property hands out.
Namespace My
    ''' <summary>Settings of the project class; the host's config file may override the defaults.</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Synchronized wraps the new instance in a thread-safe wrapper, and every access path
        ''' returns this same object.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>Base address of the activation server (this machine unless configured).</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:9551/")> _
        Public ReadOnly Property ActivationServerURL() As String
            Get
                ' The indexer finds the value by setting name, so this key must match the property
                ' name exactly.
                Return CType(Me("ActivationServerURL"), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.SOAPSimulatorProjectClass.My.MySettings
            Get
                Return Global.SOAPSimulatorProjectClass.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
