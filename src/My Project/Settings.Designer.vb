Namespace My
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>The SQL Server that holds the database; on this machine, the stand-in's port.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=cytaNia;User ID=sa;Password=cytaNia;Encrypt=false")>
        Public ReadOnly Property cnnServer() As String
            Get
                Return CType(Me("cnnServer"), String)
            End Get
        End Property

        ''' <summary>The incident page the main window's button opens; empty turns the button off.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property URL_TI_INC() As String
            Get
                Return CType(Me("URL_TI_INC"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.cytaNia.My.MySettings
            Get
                Return Global.cytaNia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
