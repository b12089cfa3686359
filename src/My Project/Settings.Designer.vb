Namespace My
    ' The program's settings: the colours of buttons and forms (per user), and the password of the
    ' SQL tool, which a site sets in the program's .config file.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default] As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Control")>
        Public Property cmd_BackColor As Global.System.Drawing.Color
            Get
                Return CType(Me("cmd_BackColor"), Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("cmd_BackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Control")>
        Public Property Form_BackColor As Global.System.Drawing.Color
            Get
                Return CType(Me("Form_BackColor"), Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("Form_BackColor") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("<SQL_TOOL_PASSWORD>")>
        Public ReadOnly Property SQL_Tool_Pass As String
            Get
                Return CType(Me("SQL_Tool_Pass"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.AltaVia.My.MySettings
            Get
                Return Global.AltaVia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
