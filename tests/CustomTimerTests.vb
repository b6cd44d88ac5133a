Imports CustomTimer.modGlobals

''' <summary>
''' Each test runs inside Ui.Run and starts from FreshTimer, optionally with saved settings changed
''' first. It checks the form, the shared ctmg globals and CtSettings, and uses RestartTimer to show
''' that a choice survives to the next start.
''' </summary>
Public Class CustomTimerTests
    <Fact>
    Public Sub Start_ShowsTheSavedMinutesOnYellow_OrOffWith15Ready_AndChecksTheSavedInterval()
        ' With no saved settings the label reads OFF, the minutes are 15, and the 750 ms item is
        ' both checked and the live tick.
        Ui.Run(Sub()
                   Dim f = FreshTimer()
                   Assert.Equal("OFF", f.lblTime.Text)
                   Assert.Equal(15, ctmgdblCustomTimerMinutes)
                   Assert.True(f.mnuFileOptionsSelectTimerInterval750.Checked)
                   Assert.Equal(750, f.tmrCustom.Interval)

                   ' With 2.5 saved minutes, the label shows them on yellow before any start, and
                   ' the saved tick and window position are applied.
                   f = FreshTimer(Sub(s)
                                      s.CustomMinutes = 2.5
                                      s.CustomTimerInterval = 500
                                      s.CustomWindowXY = New Point(60, 70)
                                  End Sub)
                   Assert.Equal("2.5 Min.", f.lblTime.Text)
                   Assert.Equal(Color.Yellow, f.lblTime.BackColor)
                   Assert.True(f.mnuFileOptionsSelectTimerInterval500.Checked)
                   Assert.Equal(New Point(60, 70), f.Location)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectCountdownTime_SavesANumber_SetsFifteenOnBlank_AndKeepsTheMinutesOnLetters()
        Ui.Run(Sub()
                   Dim f = FreshTimer()
                   ' The answer is queued before the click, because the click does not return
                   ' until the modal input box it opens has closed.
                   Ui.Answer(Ui.Enter("20"))
                   f.mnuFileOptionsSelectCountdownTime.PerformClick()
                   Assert.Equal("20 Min.", f.lblTime.Text)
                   Assert.Equal(20, CtSettings.CustomMinutes)

                   ' Letters bring up the error box, the second dialog answered. Both the label
                   ' and the shared minutes stay at 20.
                   Dim captions = Ui.Answer(Ui.Enter("abc"), AddressOf Ui.Dismiss)
                   f.mnuFileOptionsSelectCountdownTime.PerformClick()
                   Assert.Equal("Countdown timer minutes entry problem...", captions(1))
                   Assert.Equal("20 Min.", f.lblTime.Text)
                   Assert.Equal(20, ctmgdblCustomTimerMinutes)

                   ' A blank entry also shows the error, but unlike letters it resets the minutes
                   ' to 15 and saves that value.
                   captions = Ui.Answer(Ui.Enter(""), AddressOf Ui.Dismiss)
                   f.mnuFileOptionsSelectCountdownTime.PerformClick()
                   Assert.Equal("Countdown timer minutes entry problem...", captions(1))
                   Assert.Equal("15 Min.", f.lblTime.Text)
                   Assert.Equal(15, CtSettings.CustomMinutes)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartTimer_CountsDownOnGreen_PlaysAndFlashesAtZero_StartsAgain_AndStopsOnRed()
        Ui.Run(Sub()
                   Dim f = FreshTimer(Sub(s)
                                          ' 0.05 minutes is 3 seconds, so the display reaches
                                          ' 00:00:00:0# within two seconds. Zero then flashes and
                                          ' plays, and the countdown runs again from the top.
                                          s.CustomMinutes = 0.05
                                          s.CustomAlarm = DefaultWav
                                          s.SoundCustomAlarm = True
                                          s.CustomScreenFlash = True
                                      End Sub)
                   Dim flashed = Flashes()
                   Dim played As Long = Programs.Played()
                   f.mnuToolsStartTimer.PerformClick()
                   ' While counting, the minutes entry is locked and the label is green.
                   Assert.False(f.mnuFileOptionsSelectCountdownTime.Enabled)
                   Assert.Equal(Color.LightGreen, f.lblTime.BackColor)
                   Assert.True(Ui.WaitFor(Function() f.lblTime.Text Like "00:00:00:0#", 2000))
                   Assert.True(Ui.WaitFor(Function() flashed(), 8000))
                   Assert.True(Ui.WaitFor(Function() Programs.Played() > played, 3000))
                   Assert.True(Ui.WaitFor(Function() f.lblTime.Text Like "00:00:00:0#", 2000))

                   ' Double-clicking the label stops the timer: OFF on red, the entry unlocked and
                   ' tmrCustom disabled.
                   Raise(f.lblTime, "OnDoubleClick", EventArgs.Empty)
                   Assert.Equal("OFF", f.lblTime.Text)
                   Assert.Equal(Color.Red, f.lblTime.BackColor)
                   Assert.True(f.mnuFileOptionsSelectCountdownTime.Enabled)
                   Assert.False(f.tmrCustom.Enabled)

                   ' With an alarm path that does not exist, the audio error appears once and the
                   ' countdown still starts over. The last click stops it.
                   ctmgstrCustomAlarm = DefaultWav & ".missing"
                   Dim captions = Ui.Answer(AddressOf Ui.Dismiss)
                   f.mnuToolsStartTimer.PerformClick()
                   Assert.True(Ui.WaitFor(Function() captions.Count = 1, 8000))
                   Assert.Equal("Play computer audio error...", captions(0))
                   Assert.True(Ui.WaitFor(Function() f.lblTime.Text Like "00:00:00:0#", 4000))
                   f.mnuToolsStartTimer.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub StartTimer_WithZeroMinutes_ShowsItsMessage_StaysOff_AndLetsTheMinutesBeEntered()
        Ui.Run(Sub()
                   Dim f = FreshTimer()
                   ' Zero minutes, set straight into the global, makes Start refuse with a single
                   ' error box and stay unchecked and stopped.
                   ctmgdblCustomTimerMinutes = 0
                   Dim captions = Ui.Answer(AddressOf Ui.Dismiss)
                   f.mnuToolsStartTimer.PerformClick()
                   Assert.Equal({"Timer error..."}, captions)
                   Assert.False(f.mnuToolsStartTimer.Checked)
                   Assert.False(f.tmrCustom.Enabled)
                   Assert.True(f.mnuFileOptionsSelectCountdownTime.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub AlarmSound_TestWithNoneShowsTheError_CancelKeepsTheAlarm_ChooseSavesAndChecks_TestPlaysIt_AndSoundAlarmIsSaved()
        Ui.Run(Sub()
                   Dim f = FreshTimer()
                   ' The answers are used in order. First the error from testing with no alarm,
                   ' then two cancelled file choices (from the menu and from frmSetPrefs), then
                   ' Ui.Open, which picks Default.wav on the last choice.
                   Dim captions = Ui.Answer(AddressOf Ui.Dismiss, AddressOf Ui.Dismiss, AddressOf Ui.Dismiss, AddressOf Ui.Open)
                   f.mnuFileOptionsTestAlarm.PerformClick()
                   Assert.Equal({" Error testing alarm sound..."}, captions)
                   f.mnuFileOptionsChooseAlarm.PerformClick()
                   Assert.Equal("", CtSettings.CustomAlarm)
                   Assert.False(f.mnuFileOptionsChooseAlarm.Checked)
                   Dim prefs = CustomTimer.My.MyProject.Forms.frmSetPrefs
                   prefs.Show()
                   prefs.btnChooseAlarm.PerformClick()
                   prefs.Close()
                   Assert.Equal("", CtSettings.CustomAlarm)
                   f.mnuFileOptionsChooseAlarm.PerformClick()
                   ' Paths are compared with forward slashes so the check holds whichever
                   ' separator the platform uses.
                   Assert.Equal(ctmgstrSoundFilePath.Replace("\", "/") & "/Default.wav", CtSettings.CustomAlarm.Replace("\", "/"))
                   Assert.True(f.mnuFileOptionsChooseAlarm.Checked)
                   Dim played As Long = Programs.Played()
                   f.mnuFileOptionsTestAlarm.PerformClick()
                   Assert.True(Ui.WaitFor(Function() Programs.Played() > played, 3000))

                   ' Sound alarm is toggled on. After a restart, both it and the chosen alarm show
                   ' as checked.
                   f.mnuFileOptionsSoundAlarm.PerformClick()
                   f = RestartTimer()
                   Assert.True(f.mnuFileOptionsSoundAlarm.Checked)
                   Assert.True(f.mnuFileOptionsChooseAlarm.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub TimerInterval_ItemsActAsOneGroup_SetTheTickAtOnce_AndAreRestored()
        Ui.Run(Sub()
                   Dim f = FreshTimer()
                   ' The items are taken from each form passed in, because RestartTimer hands back
                   ' a new form instance.
                   Dim items = Function(form As CustomTimer.frmCustomTimer) {form.mnuFileOptionsSelectTimerInterval250, form.mnuFileOptionsSelectTimerInterval500,
                                                                              form.mnuFileOptionsSelectTimerInterval750, form.mnuFileOptionsSelectTimerInterval1000}
                   Dim intervals = {250, 500, 750, 1000}
                   For i As Integer = 0 To 3
                       items(f)(i).PerformClick()
                       Assert.Equal(intervals(i), f.tmrCustom.Interval)
                       ' Exactly one item is checked after each click, so the four act as a radio
                       ' group.
                       Assert.Equal(1, items(f).Count(Function(item) item.Checked))
                       f = RestartTimer()
                       Assert.Equal(intervals(i), f.tmrCustom.Interval)
                       Assert.True(items(f)(i).Checked)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub FlashScreen_TogglesAndIsSaved()
        Ui.Run(Sub()
                   Dim f = FreshTimer()
                   f.mnuViewFlashScreen.PerformClick()
                   Assert.True(CtSettings.CustomScreenFlash)
                   f = RestartTimer()
                   Assert.True(f.mnuViewFlashScreen.Checked)
                   f.mnuViewFlashScreen.PerformClick()
                   Assert.False(f.mnuViewFlashScreen.Checked)
                   Assert.False(CtSettings.CustomScreenFlash)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgram_AndExitKeepsTheWindowPositionForTheNextStart()
        Ui.Run(Sub()
                   Dim f = FreshTimer()
                   ' About shows the running program's title, giving "About Custom Timer".
                   f.mnuHelpAbout.PerformClick()
                   Dim about = CustomTimer.My.MyProject.Forms.frmAbout
                   Assert.True(about.Visible)
                   Assert.Equal("About Custom Timer", about.Text)
                   about.btnOk.PerformClick()

                   ' Exit disposes the form and keeps its location, and the next start restores
                   ' it.
                   f.Location = New Point(210, 120)
                   f.mnuFileExit.PerformClick()
                   Assert.True(f.IsDisposed)
                   f = RestartTimer()
                   Assert.Equal(New Point(210, 120), f.Location)
               End Sub)
    End Sub
End Class
