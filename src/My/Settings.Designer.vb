Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("电脑已锁定")> _
        Public Property LockMessage() As String
            Get
                Return CType(Me("LockMessage"), String)
            End Get
            Set(ByVal value As String)
                Me("LockMessage") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.邦宁电脑锁.My.MySettings
            Get
                Return Global.邦宁电脑锁.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
