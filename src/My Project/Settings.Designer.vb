Option Strict On
Option Explicit On

Namespace My

    'The print browser's window size, kept between runs (user scope).
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("810")>
        Public Property WB_Width() As Integer
            Get
                Return CType(Me("WB_Width"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("WB_Width") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("630")>
        Public Property WB_Height() As Integer
            Get
                Return CType(Me("WB_Height"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("WB_Height") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.GomicalEx.My.MySettings
            Get
                Return Global.GomicalEx.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
