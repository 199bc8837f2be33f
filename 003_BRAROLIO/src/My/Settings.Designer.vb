Namespace My

    ''' <summary>The program's user settings: the language (0 Chinese, 1 English).</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property Language() As Integer
            Get
                Return CType(Me("Language"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Language") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.BRAROLIO.My.MySettings
            Get
                Return Global.BRAROLIO.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
