Namespace My

    ''' <summary>Settings of 020: the connection string of the PostgreSQL database (default: localhost).</summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host=localhost;Database=vellatro;Username=vellatro;Password=vellatro")> _
        Public ReadOnly Property vellatroConnectionString() As String
            Get
                Return CType(Me("vellatroConnectionString"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.vellatro.My.MySettings
            Get
                Return Global.vellatro.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
