Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IsReg() As Boolean
            Get
                Return CType(Me("IsReg"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsReg") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property UserSerial() As String
            Get
                Return CType(Me("UserSerial"), String)
            End Get
            Set(ByVal value As String)
                Me("UserSerial") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.CoordConverter.My.MySettings
            Get
                Return Global.CoordConverter.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace
