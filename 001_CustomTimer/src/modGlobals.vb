''' <summary>
''' The values the forms of Custom Timer share.
''' </summary>
Module modGlobals
    Public ctmgstrAppPath As String
    Public ctmgstrSoundFilePath As String
    Public ctmgstrCustomAlarm As String
    Public ctmgdblCustomTimerMinutes As Double
    Public ctmgtsCustomCountDownFrom As TimeSpan
    Public ctmgdtCustomTargetDT As Date
End Module
