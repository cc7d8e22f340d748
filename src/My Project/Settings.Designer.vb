Namespace My

    ''' <summary>
    ''' The project's settings (My.Settings).
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' The help link opened by the Help menu; the user may set it.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property HelpUrl() As String
            Get
                Return CType(Me("HelpUrl"), String)
            End Get
            Set(value As String)
                Me("HelpUrl") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.App.Ui.My.MySettings
            Get
                Return Global.App.Ui.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
