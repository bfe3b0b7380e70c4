Namespace My

    ' My.Settings: the settings of My Project/Settings.settings.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,1433;Initial Catalog=EVTEMASTER;User ID=sa;Password=evte;Persist Security Info=True")>
        Public ReadOnly Property ConnectionString() As String
            Get
                Return CType(Me("ConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("EVTESIRKET")>
        Public ReadOnly Property SirketName() As String
            Get
                Return CType(Me("SirketName"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("EVTEMASTER")>
        Public ReadOnly Property MasterName() As String
            Get
                Return CType(Me("MasterName"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("ADMIN")>
        Public ReadOnly Property KulKod() As String
            Get
                Return CType(Me("KulKod"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Layout")>
        Public ReadOnly Property LayoutPath() As String
            Get
                Return CType(Me("LayoutPath"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.EvteVo.My.MySettings
            Get
                Return Global.EvteVo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
