Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings

        '''<summary>
        '''  Address of the MySQL/MariaDB server that mySQLModule connects to.
        '''</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("192.168.0.250")>
        Public ReadOnly Property ServerAddress() As String
            Get
                ' Me(name) looks the value up in the application's configuration and falls back to
                ' the DefaultSettingValue above when App.config has no entry. Application scope
                ' makes the property read-only while the program runs.
                Return CType(Me("ServerAddress"), String)
            End Get
        End Property

        '''<summary>
        '''  Account that mySQLModule logs in with.
        '''</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("root")>
        Public ReadOnly Property DataBaseUser() As String
            Get
                Return CType(Me("DataBaseUser"), String)
            End Get
        End Property

        '''<summary>
        '''  Password of DataBaseUser. It is kept in App.config only, not in the program.
        '''</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property DataBasePassword() As String
            Get
                ' When App.config holds no entry for this key, the attribute's empty string is
                ' returned, and it is passed on unchanged.
                Return CType(Me("DataBasePassword"), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings rather than MySettingsProperty.Settings.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.MAXIMUM_Product_Program.My.MySettings
            Get
                ' Default is the shared MySettings instance, so every caller of My.Settings reads
                ' the same loaded values.
                Return Global.MAXIMUM_Product_Program.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
