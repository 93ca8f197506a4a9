Namespace My
    ' Written from Settings.settings: the user settings the screens read and save.
    <Global.System.Configuration.SettingsProviderAttribute(GetType(Global.System.Configuration.LocalFileSettingsProvider))>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ffmpeg_path() As String
            Get
                Return CType(Me("ffmpeg_path"), String)
            End Get
            Set
                Me("ffmpeg_path") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property t_folder() As String
            Get
                Return CType(Me("t_folder"), String)
            End Get
            Set
                Me("t_folder") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("100")>
        Public Property spos_x() As Integer
            Get
                Return CType(Me("spos_x"), Integer)
            End Get
            Set
                Me("spos_x") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("100")>
        Public Property spos_y() As Integer
            Get
                Return CType(Me("spos_y"), Integer)
            End Get
            Set
                Me("spos_y") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("???--")>
        Public Property save_set() As String
            Get
                Return CType(Me("save_set"), String)
            End Get
            Set
                Me("save_set") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property virtualdub_file() As String
            Get
                Return CType(Me("virtualdub_file"), String)
            End Get
            Set
                Me("virtualdub_file") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2000-01-01")>
        Public Property luc() As Date
            Get
                Return CType(Me("luc"), Date)
            End Get
            Set
                Me("luc") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property show_cmd() As Integer
            Get
                Return CType(Me("show_cmd"), Integer)
            End Get
            Set
                Me("show_cmd") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property change_destination() As Integer
            Get
                Return CType(Me("change_destination"), Integer)
            End Get
            Set
                Me("change_destination") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/")>
        Public Property update_server() As String
            Get
                Return CType(Me("update_server"), String)
            End Get
            Set
                Me("update_server") = Value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
