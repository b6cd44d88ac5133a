Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property CustomWindowXY() As Global.System.Drawing.Point
            Get
                Return CType(Me("CustomWindowXY"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("CustomWindowXY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("750")> _
        Public Property CustomTimerInterval() As Integer
            Get
                Return CType(Me("CustomTimerInterval"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CustomTimerInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property CustomMinutes() As Double
            Get
                Return CType(Me("CustomMinutes"), Double)
            End Get
            Set(ByVal value As Double)
                Me("CustomMinutes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CustomAlarm() As String
            Get
                Return CType(Me("CustomAlarm"), String)
            End Get
            Set(ByVal value As String)
                Me("CustomAlarm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CustomAlarmName() As String
            Get
                Return CType(Me("CustomAlarmName"), String)
            End Get
            Set(ByVal value As String)
                Me("CustomAlarmName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CustomScreenFlash() As Boolean
            Get
                Return CType(Me("CustomScreenFlash"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CustomScreenFlash") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SoundCustomAlarm() As Boolean
            Get
                Return CType(Me("SoundCustomAlarm"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SoundCustomAlarm") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.CustomTimer.My.MySettings
            Get
                Return Global.CustomTimer.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
