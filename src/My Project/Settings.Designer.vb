Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program's settings, read from NorriFen.exe.config (applicationSettings), with these
    ''' defaults where the file has none: the SQL Server that LoginForm connects to.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1,14330")> _
        Public ReadOnly Property DataSource() As String
            Get
                Return CType(Me("DataSource"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("NORRIFEN")> _
        Public ReadOnly Property Database() As String
            Get
                Return CType(Me("Database"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("norrifen")> _
        Public ReadOnly Property DBUser() As String
            Get
                Return CType(Me("DBUser"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("norrifen")> _
        Public ReadOnly Property DBPassword() As String
            Get
                Return CType(Me("DBPassword"), String)
            End Get
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.NorriFen.My.MySettings
            Get
                Return Global.NorriFen.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
