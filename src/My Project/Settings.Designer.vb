Namespace My

    ' The user settings of Settings.settings, read and saved through My.Settings.
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ' Whether the notes list is filtered by date; FrmMain keeps chkFilter here.
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ChkFilterCalendar() As Boolean
            Get
                Return CType(Me("ChkFilterCalendar"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ChkFilterCalendar") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Calendar.My.MySettings
            Get
                Return Global.Calendar.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
