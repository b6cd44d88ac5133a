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
        Public Property MainWindowXY() As Global.System.Drawing.Point
            Get
                Return CType(Me("MainWindowXY"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("MainWindowXY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property OptionWindowXY() As Global.System.Drawing.Point
            Get
                Return CType(Me("OptionWindowXY"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("OptionWindowXY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property PropWindowXY() As Global.System.Drawing.Point
            Get
                Return CType(Me("PropWindowXY"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("PropWindowXY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property WindowHeight() As Integer
            Get
                Return CType(Me("WindowHeight"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("WindowHeight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property WindowWidth() As Integer
            Get
                Return CType(Me("WindowWidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("WindowWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ManualWindowSize() As Boolean
            Get
                Return CType(Me("ManualWindowSize"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ManualWindowSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IdStartLaunch() As Boolean
            Get
                Return CType(Me("IdStartLaunch"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IdStartLaunch") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property WwvStartLaunch() As Boolean
            Get
                Return CType(Me("WwvStartLaunch"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("WwvStartLaunch") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IdTens() As Boolean
            Get
                Return CType(Me("IdTens"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IdTens") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ScreenFlashId() As Boolean
            Get
                Return CType(Me("ScreenFlashId"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ScreenFlashId") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ScreenFlashWwv() As Boolean
            Get
                Return CType(Me("ScreenFlashWwv"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ScreenFlashWwv") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AlarmClockFlash() As Boolean
            Get
                Return CType(Me("AlarmClockFlash"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AlarmClockFlash") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SoundIdAlarm() As Boolean
            Get
                Return CType(Me("SoundIdAlarm"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SoundIdAlarm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SoundWwvAlarm() As Boolean
            Get
                Return CType(Me("SoundWwvAlarm"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SoundWwvAlarm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SoundAlarmClock() As Boolean
            Get
                Return CType(Me("SoundAlarmClock"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SoundAlarmClock") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property frmPropVertical() As Boolean
            Get
                Return CType(Me("frmPropVertical"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("frmPropVertical") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property IdEnableNow() As Boolean
            Get
                Return CType(Me("IdEnableNow"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IdEnableNow") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ShowTimeZone() As Boolean
            Get
                Return CType(Me("ShowTimeZone"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShowTimeZone") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property IdInterval() As Double
            Get
                Return CType(Me("IdInterval"), Double)
            End Get
            Set(ByVal value As Double)
                Me("IdInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property IdAlarm() As String
            Get
                Return CType(Me("IdAlarm"), String)
            End Get
            Set(ByVal value As String)
                Me("IdAlarm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property WwvAlarm() As String
            Get
                Return CType(Me("WwvAlarm"), String)
            End Get
            Set(ByVal value As String)
                Me("WwvAlarm") = value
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
        Public Property AlarmClockSound() As String
            Get
                Return CType(Me("AlarmClockSound"), String)
            End Get
            Set(ByVal value As String)
                Me("AlarmClockSound") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AlarmClockTarget() As String
            Get
                Return CType(Me("AlarmClockTarget"), String)
            End Get
            Set(ByVal value As String)
                Me("AlarmClockTarget") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AlarmClockAmPm() As String
            Get
                Return CType(Me("AlarmClockAmPm"), String)
            End Get
            Set(ByVal value As String)
                Me("AlarmClockAmPm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UtcLblColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("UtcLblColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("UtcLblColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UtcTimeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("UtcTimeColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("UtcTimeColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UtcBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("UtcBackColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("UtcBackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LocalLblColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("LocalLblColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("LocalLblColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LocalTimeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("LocalTimeColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("LocalTimeColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LocalBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("LocalBackColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("LocalBackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property frmMainBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("frmMainBackColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("frmMainBackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("LightCoral")> _
        Public Property LocalLblBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("LocalLblBackColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("LocalLblBackColor") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.HamTimer.My.MySettings
            Get
                Return Global.HamTimer.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
