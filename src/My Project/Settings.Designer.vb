Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        'Version file on the update server (an integer such as 242)
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://meltavan.example/projects/BRAVATRA-2a/version.txt")> _
        Public ReadOnly Property UpdateURL() As String
            Get
                Return CType(Me("UpdateURL"), String)
            End Get
        End Property

        'Milliseconds between the start and the timed update check
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5000")> _
        Public Property UpdateDelay() As Integer
            Get
                Return CType(Me("UpdateDelay"), Integer)
            End Get
            Set(value As Integer)
                Me("UpdateDelay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AutoUpdate() As Boolean
            Get
                Return CType(Me("AutoUpdate"), Boolean)
            End Get
            Set(value As Boolean)
                Me("AutoUpdate") = value
            End Set
        End Property

        'File on the FTP server that feedback is appended to
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ftp://203.0.113.10/BRAVATRA.txt")> _
        Public ReadOnly Property FtpURL() As String
            Get
                Return CType(Me("FtpURL"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.ObmeVia.My.MySettings
            Get
                Return Global.ObmeVia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
