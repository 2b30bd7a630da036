Namespace My

    'The program's user settings (Settings.settings), read back at each start.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property passchar() As Boolean
            Get
                Return CType(Me("passchar"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("passchar") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property deletemessage() As Boolean
            Get
                Return CType(Me("deletemessage"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("deletemessage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property programpassword() As String
            Get
                Return CType(Me("programpassword"), String)
            End Get
            Set(ByVal value As String)
                Me("programpassword") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Pass.My.MySettings
            Get
                Return Global.Pass.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
