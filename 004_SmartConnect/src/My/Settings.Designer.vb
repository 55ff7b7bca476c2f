Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' User settings: the four most recently used configuration files (MRU1 newest).
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MRU1() As String
            Get
                Return CType(Me("MRU1"), String)
            End Get
            Set(value As String)
                Me("MRU1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MRU2() As String
            Get
                Return CType(Me("MRU2"), String)
            End Get
            Set(value As String)
                Me("MRU2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MRU3() As String
            Get
                Return CType(Me("MRU3"), String)
            End Get
            Set(value As String)
                Me("MRU3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MRU4() As String
            Get
                Return CType(Me("MRU4"), String)
            End Get
            Set(value As String)
                Me("MRU4") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.SmartConnect.My.MySettings
            Get
                Return Global.SmartConnect.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
