Namespace My

    'The user settings of Settings.settings: the window position, Always on Top, Sound and the
    'round read from the chat. My.Settings.Save() keeps them for the next start.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property WindowPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("WindowPosition"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("WindowPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("No")> _
        Public Property AlwaysOnTop() As String
            Get
                Return CType(Me("AlwaysOnTop"), String)
            End Get
            Set(ByVal value As String)
                Me("AlwaysOnTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Yes")> _
        Public Property SoundsOn() As String
            Get
                Return CType(Me("SoundsOn"), String)
            End Get
            Set(ByVal value As String)
                Me("SoundsOn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property StartRound() As Integer
            Get
                Return CType(Me("StartRound"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("StartRound") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Master_Mind.My.MySettings
            Get
                Return Global.Master_Mind.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
