Namespace My

    'The addresses of the servers the program talks to, read from the application's .config file.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://sync-server.example/barreau/")>
        Public ReadOnly Property SyncServerUrl() As String
            Get
                Return CType(Me("SyncServerUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://sync.example/barreau/")>
        Public ReadOnly Property SyncUrl() As String
            Get
                Return CType(Me("SyncUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://votes.example/barreau/")>
        Public ReadOnly Property VotesUrl() As String
            Get
                Return CType(Me("VotesUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://portail.example/barreau/")>
        Public ReadOnly Property PortailUrl() As String
            Get
                Return CType(Me("PortailUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.google.com/")>
        Public ReadOnly Property InternetCheckUrl() As String
            Get
                Return CType(Me("InternetCheckUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("smtp.mail.example")>
        Public ReadOnly Property SmtpHost() As String
            Get
                Return CType(Me("SmtpHost"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("587")>
        Public ReadOnly Property SmtpPort() As Integer
            Get
                Return CType(Me("SmtpPort"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("contact@mail.example")>
        Public ReadOnly Property SmtpUser() As String
            Get
                Return CType(Me("SmtpUser"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_SMTP_PASSWORD")>
        Public ReadOnly Property SmtpPass() As String
            Get
                Return CType(Me("SmtpPass"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("contact@mail.example")>
        Public ReadOnly Property EmailFrom() As String
            Get
                Return CType(Me("EmailFrom"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.QUAREVAN.My.MySettings
            Get
                Return Global.QUAREVAN.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
