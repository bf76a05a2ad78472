' Holds one synchronized MySettings instance, reached as My.Settings through the module below.
' Every property reads or writes the base class's indexer under its own name, so a property's name
' and the key it uses must stay in step.
Namespace My
    ' The program's settings: the remembered login (user-scoped) and the addresses of the servers it
    ' talks to (application-scoped, so saving the login leaves them alone).
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Synchronized wraps the instance so that reads and writes from several threads are
        ''' serialized.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' User-scoped values can be set, and they persist per user once Save is called on the base
        ''' class; both username and password start empty.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property username() As String
            Get
                Return CType(Me("username"), String)
            End Get
            Set
                Me("username") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property password() As String
            Get
                Return CType(Me("password"), String)
            End Get
            Set
                Me("password") = Value
            End Set
        End Property

        ''' <summary>
        ''' Application-scoped and read-only, so the loopback default applies unless the
        ''' application's config file gives another address.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8701/")>
        Public ReadOnly Property LicenceServerUrl() As String
            Get
                Return CType(Me("LicenceServerUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8702/")>
        Public ReadOnly Property UsageDbUrl() As String
            Get
                Return CType(Me("UsageDbUrl"), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings rather than naming the module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
