Imports HamTimer.modGlobals

''' <summary>
''' These tests drive frmOptions through File &gt; Options, then read back HamSettings and the
''' HamTimer globals after Save.
''' </summary>
Public Class HamTimerOptionsTests
    ''' <summary>Opens File > Options and does the steps in it, then Save and Exit.</summary>
    Private Sub Options(f As HamTimer.frmMain, steps As Action(Of HamTimer.frmOptions), ParamArray more As Action(Of Form)())
        ' The first answer runs the steps on the modal frmOptions and then clicks Save, which
        ' closes it. Any further answers are used in order for the dialogs that come after it.
        Dim answers As New List(Of Action(Of Form)) From {
            Sub(d As Form)
                steps(DirectCast(d, HamTimer.frmOptions))
                DirectCast(d, HamTimer.frmOptions).btnSave.PerformClick()
            End Sub}
        answers.AddRange(more)
        Ui.Answer(answers.ToArray())
        ' The click comes last because it blocks until the options dialog closes.
        f.mnuFileOptions.PerformClick()
    End Sub

    <Fact>
    Public Sub Options_SaveEachChoiceAtOnce_ShowItWhenReopened_AndTheIntervalSetsTheIdCountdown()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   ' Every choice is flipped from its default in one visit. Reload then reads the
                   ' stored settings back, which shows that Save wrote them.
                   Options(f, Sub(o)
                                  Click(o.rdoOptionsNineMin)
                                  Click(o.chkStartIdAtLaunch)
                                  Click(o.chkStartWwvAtLaunch)
                                  Click(o.chkOptionsScreenFlashId)
                                  Click(o.chkOptionsScreenFlashWwv)
                                  Click(o.chkOptionsScreenFlashAlarmClock)
                              End Sub)
                   HamSettings.Reload()
                   Assert.Equal(9.0, HamSettings.IdInterval)
                   Assert.True(HamSettings.IdStartLaunch AndAlso HamSettings.WwvStartLaunch)
                   Assert.True(HamSettings.ScreenFlashId AndAlso HamSettings.ScreenFlashWwv AndAlso HamSettings.AlarmClockFlash)

                   Dim shown As New List(Of Boolean)
                   ' A second visit records what the controls show on opening, and all six must
                   ' come back checked.
                   Options(f, Sub(o) shown.AddRange({o.rdoOptionsNineMin.Checked, o.chkStartIdAtLaunch.Checked, o.chkStartWwvAtLaunch.Checked,
                                                     o.chkOptionsScreenFlashId.Checked, o.chkOptionsScreenFlashWwv.Checked, o.chkOptionsScreenFlashAlarmClock.Checked}))
                   Assert.Equal({True, True, True, True, True, True}, shown)

                   ' With the nine-minute interval, the ID status reads 08:5x within two seconds.
                   ' The next click stops it, and the two WWV clicks start and stop that reminder.
                   f.btnStartId.PerformClick()
                   Assert.True(Ui.WaitFor(Function() f.stalblShowIdTimerStatus.Text.StartsWith("08:5"), 2000))
                   f.btnStartId.PerformClick()
                   f.btnStartWwv.PerformClick()
                   f.btnStartWwv.PerformClick()

                   ' Choosing on the tens clears enable-now and sets the interval to 10 minutes.
                   ' The launch box is clicked again to clear it.
                   Options(f, Sub(o)
                                  Click(o.rdoOptionsStartIdTens)
                                  Click(o.chkStartIdAtLaunch)
                              End Sub)
                   Assert.True(HamSettings.IdTens)
                   Assert.False(HamSettings.IdEnableNow)
                   Assert.Equal(10.0, HamSettings.IdInterval)
                   Assert.False(HamSettings.IdStartLaunch)
               End Sub)
    End Sub

    <Fact>
    Public Sub Options_LockTheIdChoicesWhileTheIdReminderRuns()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   ' While the ID reminder runs, both ID groups open disabled. Once it is stopped,
                   ' the timer group is enabled again.
                   f.btnStartId.PerformClick()
                   Dim locked As Boolean
                   Options(f, Sub(o) locked = Not o.grpOptionsTimer.Enabled AndAlso Not o.grpOptionsIdInterval.Enabled)
                   Assert.True(locked)
                   f.btnStartId.PerformClick()
                   Options(f, Sub(o) locked = Not o.grpOptionsTimer.Enabled)
                   Assert.False(locked)
               End Sub)
    End Sub

    <Fact>
    Public Sub Options_ChooseAndTestTheSounds_CancelKeepsTheSounds_AndTestingNoneShowsTheError()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   Dim played As Long = Programs.Played()
                   Dim captions = New List(Of String)
                   ' The three sound paths are joined in one string, so a change to any of them
                   ' shows up in the comparison.
                   Dim sounds = Function() HamSettings.IdAlarm & "|" & HamSettings.WwvAlarm & "|" & HamSettings.AlarmClockSound
                   Options(f, Sub(o)
                                  o.tabOptions.SelectedTab = o.tabOptionsSound
                                  ' Each pair is a Test button and its Select button. For each
                                  ' pair: testing with no sound shows the failure, and a cancelled
                                  ' Select leaves all three paths unchanged. Then, with the file
                                  ' name preset, Select takes Default.wav through Ui.Open and Test
                                  ' plays it.
                                  For Each pair In {({o.btnTestIdAlarm, o.btnSelectIdAlarm}), ({o.btnTestWwvAlarm, o.btnSelectWwvAlarm}), ({o.btnTestAlarmClockAlarm, o.btnSetAlarmClockAlarm})}
                                      Dim answered = Ui.Answer(AddressOf Ui.Dismiss, AddressOf Ui.Dismiss, AddressOf Ui.Open)
                                      pair(0).PerformClick()
                                      Dim kept As String = sounds()
                                      pair(1).PerformClick()
                                      Assert.Equal(kept, sounds())
                                      o.dlgOpenFile.FileName = DefaultWav
                                      pair(1).PerformClick()
                                      pair(0).PerformClick()
                                      ' Only the first caption of each round is kept, which is the
                                      ' test failure.
                                      captions.Add(answered(0))
                                  Next
                                  ' By the end all three sound boxes are enabled. The ID box is
                                  ' ticked so that Save stores SoundIdAlarm.
                                  Assert.True(o.chkSoundIdAlarm.Enabled AndAlso o.chkSoundWwvAlarm.Enabled AndAlso o.chkSoundAlarmClock.Enabled)
                                  Click(o.chkSoundIdAlarm)
                              End Sub)
                   Assert.Equal(Enumerable.Repeat("Test alarm failure...", 3), captions)
                   Dim expected As String = mgstrAppPath.Replace("\", "/") & "/Sounds/Default.wav"
                   Assert.Equal(String.Join("|", {expected, expected, expected}), sounds().Replace("\", "/"))
                   Assert.True(HamSettings.SoundIdAlarm)
                   ' Three plays are expected, one for each successful test.
                   Assert.True(Ui.WaitFor(Function() Programs.Played() >= played + 3, 5000))
               End Sub)
    End Sub

    <Fact>
    Public Sub Options_TestingAMissingSoundFile_ShowsTheError_AndHamTimerKeepsRunning()
        Ui.Run(Sub()
                   ' The ID alarm points at a file that does not exist. Testing it shows the audio
                   ' error box, and after a second of pumping messages the main window is still
                   ' visible.
                   Dim f = FreshHam(Sub(s) s.IdAlarm = mgstrAppPath & "\Sounds\Missing.wav")
                   Dim captions As List(Of String) = Nothing
                   Options(f, Sub(o)
                                  o.tabOptions.SelectedTab = o.tabOptionsSound
                                  captions = Ui.Answer(AddressOf Ui.Dismiss)
                                  o.btnTestIdAlarm.PerformClick()
                              End Sub)
                   Assert.Equal({"Play computer audio error..."}, captions)
                   Ui.Pump(1000)
                   Assert.True(f.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub AlarmClockEntry_GoesHourMinutesAmPmByTab_RefusesEnterAndUnknownEntries_AndStartsTheAlarmOnClose()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   Dim refused As New List(Of String)
                   Options(f, Sub(o)
                                  o.tabOptions.SelectedTab = o.tabOptionsAlarmClock
                                  o.cboSelectHour.Focus()
                                  refused = Ui.Answer(AddressOf Ui.Dismiss)
                                  ' Enter in the hour box is refused with a message box.
                                  Raise(o.cboSelectHour, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                  ' A typed 13 is not taken: after Tab the box reads 1 and stays
                                  ' enabled, and the minutes stay locked.
                                  o.cboSelectHour.Text = "13"
                                  Tab(o, o.cboSelectHour)
                                  Assert.Equal("1", o.cboSelectHour.Text)
                                  Assert.True(o.cboSelectHour.Enabled)
                                  Assert.False(o.cboSelectMinutes.Enabled)
                                  o.cboSelectHour.DroppedDown = False
                                  ' A listed hour moves on and locks the hour box, and the minutes
                                  ' then unlock AM/PM. A typed "p" becomes PM in the preview, 7:30
                                  ' PM.
                                  o.cboSelectHour.SelectedItem = "7"
                                  Tab(o, o.cboSelectHour)
                                  Assert.False(o.cboSelectHour.Enabled)
                                  o.cboSelectMinutes.SelectedItem = "30"
                                  Tab(o, o.cboSelectMinutes)
                                  Assert.True(o.cboSelectAmPm.Enabled)
                                  o.cboSelectAmPm.Text = "p"
                                  Tab(o, o.cboSelectAmPm)
                                  Assert.Equal("7:30 PM", o.lblShowAlarmClockPreview.Text)
                                  ' Ticking Start arms the alarm on Save. The target is saved as
                                  ' 7:30 with PM kept apart, the Tools item is checked, and the
                                  ' title shows the time.
                                  Click(o.chkStartAlarmClock)
                              End Sub)
                   Assert.Equal({"The Enter key will not work here..."}, refused)
                   Assert.Equal("7:30", HamSettings.AlarmClockTarget)
                   Assert.Equal("PM", HamSettings.AlarmClockAmPm.Trim())
                   Assert.True(f.mnuToolsStartAlarmClock.Checked)
                   Assert.Equal("HamTimer - Alarm Set To: 7:30 PM", f.Text)

                   Options(f, Sub(o)
                                  o.tabOptions.SelectedTab = o.tabOptionsAlarmClock
                                  ' Reset unlocks the hour box. After Save the alarm is disarmed
                                  ' and the title is back to the name and version.
                                  o.btnResetAlarm.PerformClick()
                                  Assert.True(o.cboSelectHour.Enabled)
                              End Sub)
                   Assert.False(f.mnuToolsStartAlarmClock.Checked)
                   Assert.Equal("HamTimer " & mgstrAppRev, f.Text)
               End Sub)
    End Sub
End Class
