''' <summary>
''' The values the forms of HamTimer share.
''' </summary>
Module modGlobals
    ''' <summary>
    ''' Both values are read once, when the module is first used. The tests expect the main window's
    ''' plain title to be "HamTimer " followed by mgstrAppRev.
    ''' </summary>
    Public mgstrAppPath As String = My.Application.Info.DirectoryPath
    Public mgstrAppRev As String = My.Application.Info.Version.ToString
    ' The local time zone's UTC offset now, for example -05:00:00 in New York in winter.
    Public mgtsCurrentOffset As TimeSpan = TimeZoneInfo.Local.GetUtcOffset(Date.Now)

    Public mgstrSoundFilePath As String
    Public mgstrIdAlarm As String
    Public mgstrWwvAlarm As String
    Public mgstrCustomAlarm As String
    Public mgstrAlarmClockSound As String
    ''' <summary>
    ''' The alarm clock target is kept as hour and minutes only, such as 7:30. AM or PM is held
    ''' apart in mgstrAlarmAmPm.
    ''' </summary>
    Public mgstrAlarmClockTarget As String
    Public mgstrAlarmAmPm As String
    Public mgstrAlarmClockHour As String
    Public mgstrAlarmClockMinutes As String

    Public mgdblIdInterval As Double
    Public mgdblIdTimerMinutes As Double
    Public mgdblFixedIdTimerMinutes As Double
    Public mgdblWwvTimerMinutes As Double
    ''' <summary>
    ''' The offset is a Double so that half-hour zones fit: +05:30 gives 5.5. UtcToLocal adds it to
    ''' a whole UTC hour.
    ''' </summary>
    Public mgdblOffsetHours As Double
    Public mgblnDebug As Boolean

    Public mgtsId As TimeSpan
    Public mgtsIdTens As TimeSpan
    Public mgtsWwv As TimeSpan
    Public mgtsIdCountDownFrom As TimeSpan
    Public mgtsFixedIdCountDownFrom As TimeSpan
    Public mgtsWwvCountDownFrom As TimeSpan
    Public mgdtIdTargetDT As Date
    Public mgdtFixedIdTargetDT As Date
    Public mgdtWwvTargetDT As Date

    Public mgLocallblBackColor As Color
End Module
