' Exposes five application-scoped, read-only connection settings through one shared, synchronized
' instance that My.Settings returns. Each property reads its value by key from
' ApplicationSettingsBase and falls back to its attribute's default when the configuration has no
' entry. Startup.Prepare copies all five into SharedData before it makes any connection, and the
' tests write the same keys through the Default instance's indexer.
Namespace My

    ''' <summary>
    ''' The program's settings in AccWin.exe.config's applicationSettings, as AccWinStartup writes
    ''' them before it starts the program (DataBasePass is kept encoded with
    ''' AccConfigurationValues.EnCode).
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Synchronized wraps the single instance so that every thread reading My.Settings goes
        ''' through one lock.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("master")>
        Public ReadOnly Property DataBaseName() As String
            Get
                ' The key must match the property's name, since the tests set the value by this
                ' same string.
                Return CType(Me("DataBaseName"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public ReadOnly Property DataBaseServer() As String
            Get
                Return CType(Me("DataBaseServer"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("sa")>
        Public ReadOnly Property DataBaseUser() As String
            Get
                Return CType(Me("DataBaseUser"), String)
            End Get
        End Property

        ''' <summary>
        ''' Startup.Prepare passes this value through AccConfigurationValues.DeCode before it stores
        ''' the password in SharedData.CurDBPass.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("uZ2YGrCBNmM=")>
        Public ReadOnly Property DataBasePass() As String
            Get
                Return CType(Me("DataBasePass"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public ReadOnly Property DataBaseSQLUser() As Boolean
            Get
                ' Copied unchanged into SharedData.CurUseSQLUser.
                Return CType(Me("DataBaseSQLUser"), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings instead of naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.AccWin.My.MySettings
            Get
                Return Global.AccWin.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
