Imports HamTimer.modGlobals

''' <summary>
''' Times are compared with Date.UtcNow and Date.Now formatted the same way, so the checks hold in
''' any zone unless the minute changes during the test.
''' </summary>
Public Class HamTimerTests
    <Fact>
    Public Sub Clock_ShowsUtcAndLocalTimeWithTheZoneOffset_AndTheToggleIsSaved()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   ' A short pump lets the clock fill the boxes. Only HH:mm is compared, so the
                   ' seconds may differ.
                   Ui.Pump(300)
                   Assert.Equal(Format(Date.UtcNow, "HH:mm"), f.txtUtcTime.Text.Substring(0, 5))
                   Assert.Equal(FormatDateTime(Date.UtcNow, DateFormat.LongDate), f.txtUtcDate.Text)
                   Assert.Equal(Format(Date.Now, "HH:mm"), f.txt24LocalTime.Text.Substring(0, 5))
                   Assert.Equal(FormatDateTime(Date.Now, DateFormat.LongDate), f.txtLocalDate.Text)
                   ' The 12-hour local box ends with the AM or PM designator.
                   Assert.EndsWith(Format(Date.Now, " tt"), f.txtLocalTime.Text)
                   Dim before As String = f.txtUtcTime.Text
                   ' The UTC text changes within two seconds, which shows the clock is running.
                   Assert.True(Ui.WaitFor(Function() f.txtUtcTime.Text <> before, 2000))
                   ' The status bar shows the offset as TimeSpan text, for example -05:00:00.
                   Assert.Equal(TimeZoneInfo.Local.GetUtcOffset(Date.Now).ToString(), f.stalblShowUtcOffset.Text)
                   Assert.True(f.stalblShowUtcOffset.Visible)

                   ' The toggle hides the offset and is saved: after a restart the item is
                   ' unchecked and the offset is still hidden.
                   f.mnuViewToggleTimeZone.PerformClick()
                   Assert.False(f.stalblShowUtcOffset.Visible)
                   f = RestartHam()
                   Assert.False(f.mnuViewToggleTimeZone.Checked)
                   Assert.False(f.stalblShowUtcOffset.Visible)
               End Sub)
    End Sub
End Class

Public Class HamTimerViewTests
    <Fact>
    Public Sub ViewPresets_TheDefaultShowsTheTimesWhole_EachSetsItsSize_AndIsRestoredCheckedAtTheNextStart()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   ' In the default layout, every visible TextBox ends within the client width, so
                   ' no time is cut off.
                   Assert.All(Ui.Controls(Of TextBox)(f).Where(Function(box) box.Visible), Sub(box) Assert.InRange(box.Right, 0, f.ClientSize.Width))
                   Dim items = Function(form As HamTimer.frmMain) {form.mnuViewDefault, form.mnuViewUtcMini, form.mnuViewUtcTime, form.mnuViewUtcTimeDate, form.mnuViewUtcLocalTimes}
                   ' The sizes follow the items in order, from Default at 335 by 184 to the UTC
                   ' and local times at 335 by 158. The mini view is the only narrow one, at 155
                   ' wide.
                   Dim sizes = {New Size(335, 184), New Size(155, 105), New Size(335, 105), New Size(335, 131), New Size(335, 158)}
                   For i As Integer = 0 To 4
                       items(f)(i).PerformClick()
                       Assert.Equal(sizes(i), f.Size)
                       f = RestartHam()
                       Assert.Equal(sizes(i), f.Size)
                       ' The item's name is the failure message, so a failure shows which preset
                       ' was lost.
                       Assert.True(items(f)(i).Checked, items(f)(i).Name)
                       ' Only one preset is checked after each restart.
                       Assert.Equal(1, items(f).Count(Function(item) item.Checked))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ManualWindowSize_MakesTheBorderSizable_DisablesThePresets_AndKeepsTheSize()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   ' Manual size makes the border sizable and disables the presets: Default right
                   ' away, and UtcMini is still disabled after the restart.
                   f.mnuWindowManualWindowSize.PerformClick()
                   Assert.Equal(FormBorderStyle.Sizable, f.FormBorderStyle)
                   Assert.False(f.mnuViewDefault.Enabled)
                   f.Size = New Size(400, 250)
                   ' OnResizeEnd is raised as a user drag would raise it, so the size handler runs
                   ' before the restart brings back 400 by 250.
                   Raise(f, "OnResizeEnd", EventArgs.Empty)
                   f = RestartHam()
                   Assert.True(f.mnuWindowManualWindowSize.Checked)
                   Assert.Equal(FormBorderStyle.Sizable, f.FormBorderStyle)
                   Assert.False(f.mnuViewUtcMini.Enabled)
                   Assert.Equal(New Size(400, 250), f.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub Preferences_ApplyEachColourAtOnce_TheResetsRestoreTheDefaults_AndTheNextStartKeepsThem()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   ' Each pick presets the dialog colour and queues an OK, so the menu item's
                   ' ColorDialog returns that colour.
                   Dim pick = Sub(item As ToolStripMenuItem, c As Color)
                                  f.colordlgColor.Color = c
                                  Ui.Answer(AddressOf Ui.Ok)
                                  item.PerformClick()
                              End Sub
                   ' There are seven pickers, and one colour can reach several controls. The UTC
                   ' label colour shows on lblUtcDate now and on lblUtcTime after the restart.
                   pick(f.mnuFilePreferencesUtcLabelColor, Color.Red)
                   pick(f.mnuFilePreferencesUtcTimeColor, Color.Blue)
                   pick(f.mnuFilePreferencesUtcTimeBackground, Color.White)
                   pick(f.mnuFilePreferencesLocalLabelColor, Color.Green)
                   pick(f.mnuFilePreferencesLocalTimeColor, Color.Orange)
                   pick(f.mnuFilePreferencesLocalTimeBackground, Color.Navy)
                   pick(f.mnuFilePreferencesLocalLabelBackColor, Color.Plum)
                   ' Colours are compared through ToArgb because a named Color and an unnamed one
                   ' with the same ARGB value are not Equal.
                   Assert.Equal(Color.Red.ToArgb, f.lblUtcDate.ForeColor.ToArgb)
                   Assert.Equal(Color.Blue.ToArgb, f.txtUtcTime.ForeColor.ToArgb)
                   Assert.Equal(Color.White.ToArgb, f.txtUtcDate.BackColor.ToArgb)
                   Assert.Equal(Color.Green.ToArgb, f.lblLocalTime.ForeColor.ToArgb)
                   Assert.Equal(Color.Orange.ToArgb, f.txtLocalTime.ForeColor.ToArgb)
                   Assert.Equal(Color.Navy.ToArgb, f.txt24LocalTime.BackColor.ToArgb)

                   ' After a restart the saved colours also reach other controls in the same
                   ' group, such as the UTC background on txtUtcLocalTime. The local label back
                   ' colour lands in mgLocallblBackColor.
                   f = RestartHam()
                   Assert.Equal(Color.Red.ToArgb, f.lblUtcTime.ForeColor.ToArgb)
                   Assert.Equal(Color.White.ToArgb, f.txtUtcLocalTime.BackColor.ToArgb)
                   Assert.Equal(Color.Navy.ToArgb, f.txtLocalDate.BackColor.ToArgb)
                   Assert.Equal(Color.Plum.ToArgb, mgLocallblBackColor.ToArgb)

                   ' The three resets bring back black UTC labels, yellow UTC time text, black
                   ' local backgrounds and LightCoral for the label background.
                   f.mnuFilePreferencesResetUtcDefaults.PerformClick()
                   f.mnuFilePreferencesResetLocalDefaults.PerformClick()
                   f.MnuFilePreferencesResetTimeLabelBackground.PerformClick()
                   f = RestartHam()
                   Assert.Equal(Color.Black.ToArgb, f.lblUtcTime.ForeColor.ToArgb)
                   Assert.Equal(Color.Yellow.ToArgb, f.txtUtcTime.ForeColor.ToArgb)
                   Assert.Equal(Color.Black.ToArgb, f.txtLocalDate.BackColor.ToArgb)
                   Assert.Equal(Color.LightCoral, HamSettings.LocalLblBackColor)
               End Sub)
    End Sub
End Class

''' <summary>
''' The reminder tests shorten countdowns through the shared globals. For WWV and the ID on the
''' tens, they stop tmrClock and write the minute into txtMonitor by hand, so the test decides the
''' minute shown there.
''' </summary>
Public Class HamTimerReminderTests
    <Fact>
    Public Sub IdReminder_CountsDownPlaysFlashesAndStartsAgain_AndASecondClickStopsIt()
        Ui.Run(Sub()
                   Dim f = FreshHam(Sub(s)
                                        s.IdAlarm = DefaultWav
                                        s.SoundIdAlarm = True
                                        s.ScreenFlashId = True
                                    End Sub)
                   ' The globals are set after start as well. An interval of 0.05 minutes is 3
                   ' seconds, so after 700 ms the status reads 00:00 to 00:03 on green.
                   mgstrIdAlarm = DefaultWav
                   mgdblIdInterval = 0.05
                   Dim flashed = Flashes()
                   Dim played As Long = Programs.Played()
                   f.btnStartId.PerformClick()
                   Ui.Pump(700)
                   Assert.Matches("^00:0[0-3]$", f.stalblShowIdTimerStatus.Text)
                   Assert.Equal(Color.LightGreen, f.stalblShowIdTimerStatus.BackColor)
                   Assert.True(Ui.WaitFor(Function() flashed(), 8000))
                   Assert.True(Ui.WaitFor(Function() Programs.Played() > played, 3000))
                   ' After the alarm the countdown has begun again: the item is still checked and
                   ' the status is back near 00:03.
                   Ui.Pump(700)
                   Assert.True(f.mnuToolsStartId.Checked)
                   Assert.Matches("^00:0[0-3]$", f.stalblShowIdTimerStatus.Text)

                   ' The Tools item stops the reminder just as the button does: OFF, with tmrId
                   ' disabled.
                   f.mnuToolsStartId.PerformClick()
                   Assert.Equal("OFF", f.stalblShowIdTimerStatus.Text)
                   Assert.False(f.tmrId.Enabled)

                   ' With a missing file and flashing off, the audio error shows once and the
                   ' countdown still restarts at 00:01 or 00:02.
                   mgstrIdAlarm = DefaultWav & ".missing"
                   HamSettings.ScreenFlashId = False
                   Dim captions = Ui.Answer(AddressOf Ui.Dismiss)
                   f.btnStartId.PerformClick()
                   Assert.True(Ui.WaitFor(Function() captions.Count = 1, 6000))
                   Assert.Equal("Play computer audio error...", captions(0))
                   Assert.True(Ui.WaitFor(Function() f.stalblShowIdTimerStatus.Text Like "00:0[12]", 3000))
                   f.btnStartId.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub IdReminderOnTheTens_WaitsForAMinuteEndingInZero_ThenCountsDownTheTenMinutes()
        Ui.Run(Sub()
                   Dim f = FreshHam(Sub(s)
                                        ' With enable-now off and the tens chosen, starting at
                                        ' minute 17 leaves the status at Standby with tmrIdTens
                                        ' stopped.
                                        s.IdEnableNow = False
                                        s.IdTens = True
                                    End Sub)
                   f.tmrClock.Stop()
                   f.txtMonitor.Text = "17"
                   f.mnuToolsStartId.PerformClick()
                   Ui.Pump(1200)
                   Assert.Equal("Standby", f.stalblShowIdTimerStatus.Text)
                   Assert.False(f.tmrIdTens.Enabled)
                   ' Once the minute reads 20, which ends in zero, the ten-minute countdown starts
                   ' and reads 09:5x within three seconds.
                   f.txtMonitor.Text = "20"
                   Assert.True(Ui.WaitFor(Function() f.stalblShowIdTimerStatus.Text.StartsWith("09:5"), 3000))
                   f.btnStartId.PerformClick()
                   Assert.Equal("OFF", f.stalblShowIdTimerStatus.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub IdAndWwvReminders_StartAtLaunchWhenOptionsSaySo()
        Ui.Run(Sub()
                   ' With both launch choices saved, both Tools items are already checked on
                   ' opening. The ID status shows a ten-minute countdown and WWV shows mm:ss.
                   Dim f = FreshHam(Sub(s)
                                        s.IdStartLaunch = True
                                        s.WwvStartLaunch = True
                                    End Sub)
                   Assert.True(f.mnuToolsStartId.Checked)
                   Assert.True(f.mnuToolsStartWwv.Checked)
                   Assert.True(Ui.WaitFor(Function() f.stalblShowIdTimerStatus.Text.StartsWith("09:5"), 3000))
                   Assert.True(Ui.WaitFor(Function() f.stalblShowWwvStatus.Text Like "##:##", 3000))
                   f.mnuToolsStartId.PerformClick()
                   f.mnuToolsStartWwv.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub WwvReminder_CountsDownToMinute16_ThenPlaysFlashesAndCountsTheNextHour()
        Ui.Run(Sub()
                   Dim f = FreshHam(Sub(s)
                                        s.WwvAlarm = DefaultWav
                                        s.SoundWwvAlarm = True
                                        s.ScreenFlashWwv = True
                                    End Sub)
                   mgstrWwvAlarm = DefaultWav
                   f.tmrClock.Stop()
                   ' At minute 15, minute 16 is one minute away, so mgdblWwvTimerMinutes is 1 and
                   ' the status reads 00:5x.
                   f.txtMonitor.Text = "15"
                   f.btnStartWwv.PerformClick()
                   Assert.Equal(1, mgdblWwvTimerMinutes)
                   Assert.True(Ui.WaitFor(Function() f.stalblShowWwvStatus.Text Like "00:5#", 2000))
                   Dim flashed = Flashes()
                   Dim played As Long = Programs.Played()
                   ' Moving to minute 16 and pulling the target to one second from now makes the
                   ' alarm fire. The next count is 60 minutes, to minute 16 of the next hour,
                   ' shown as 5x:xx.
                   f.txtMonitor.Text = "16"
                   mgdtWwvTargetDT = Date.Now.AddSeconds(1)
                   Assert.True(Ui.WaitFor(Function() flashed(), 5000))
                   Assert.True(Ui.WaitFor(Function() Programs.Played() > played, 3000))
                   Assert.Equal(60, mgdblWwvTimerMinutes)
                   Assert.True(Ui.WaitFor(Function() f.stalblShowWwvStatus.Text Like "5#:##", 2000))
                   f.mnuToolsStartWwv.PerformClick()
                   Assert.Equal("OFF", f.stalblShowWwvStatus.Text)

                   ' With a missing file, the error shows once and the next hour's countdown still
                   ' starts.
                   mgstrWwvAlarm = DefaultWav & ".missing"
                   HamSettings.ScreenFlashWwv = False
                   Dim captions = Ui.Answer(AddressOf Ui.Dismiss)
                   f.btnStartWwv.PerformClick()
                   mgdtWwvTargetDT = Date.Now.AddSeconds(1)
                   Assert.True(Ui.WaitFor(Function() captions.Count = 1, 5000))
                   Assert.Equal("Play computer audio error...", captions(0))
                   Assert.True(Ui.WaitFor(Function() f.stalblShowWwvStatus.Text Like "5#:##", 2000))
                   f.btnStartWwv.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub WwvReminder_StartedJustAfterMinute16_WaitsAlmostTheWholeHour()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   f.tmrClock.Stop()
                   ' At minute 17, minute 16 has just passed, so the wait is 60 − (17 − 16) = 59
                   ' minutes.
                   f.txtMonitor.Text = "17"
                   f.btnStartWwv.PerformClick()
                   Assert.Equal(59, mgdblWwvTimerMinutes)
                   f.btnStartWwv.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub AlarmClock_ArmsWithTheSavedTime_ThenPlaysFlashesAndDisarmsAtThatTime()
        Ui.Run(Sub()
                   ' Sleeping through the last seconds of a minute keeps the h:mm target equal to
                   ' the clock until the alarm is armed.
                   If Date.Now.Second > 50 Then Threading.Thread.Sleep(10000)
                   ' The target is h:mm and AM/PM is kept apart as " tt" with its leading space,
                   ' so the alarm is due at once.
                   Dim target As String = Format(Date.Now, "h:mm")
                   Dim ampm As String = Format(Date.Now, " tt")
                   Dim f = FreshHam(Sub(s)
                                        s.AlarmClockTarget = target
                                        s.AlarmClockAmPm = ampm
                                        s.AlarmClockSound = DefaultWav
                                        s.SoundAlarmClock = True
                                        s.AlarmClockFlash = True
                                        s.LocalLblBackColor = Color.LightCoral
                                    End Sub)
                   Assert.True(f.mnuToolsStartAlarmClock.Enabled)
                   Dim flashed = Flashes()
                   Dim played As Long = Programs.Played()
                   ' Arming shows the target in the title and gives the local label the saved
                   ' LightCoral back colour. When the minute matches, the alarm flashes, plays,
                   ' unchecks itself and restores the title.
                   f.mnuToolsStartAlarmClock.PerformClick()
                   Assert.StartsWith("HamTimer - Alarm Set To: " & target, f.Text)
                   Assert.Equal(Color.LightCoral, f.lblLocalTime.BackColor)
                   Assert.True(Ui.WaitFor(Function() Not f.mnuToolsStartAlarmClock.Checked, 3000))
                   Assert.True(flashed())
                   Assert.True(Ui.WaitFor(Function() Programs.Played() > played, 3000))
                   Assert.Equal("HamTimer " & mgstrAppRev, f.Text)

                   ' The second round sets the globals straight to the current minute and a
                   ' missing file. One audio error appears, and the alarm disarms all the same.
                   mgstrAlarmClockTarget = Format(Date.Now, "h:mm")
                   mgstrAlarmClockSound = DefaultWav & ".missing"
                   HamSettings.AlarmClockFlash = False
                   Dim captions = Ui.Answer(AddressOf Ui.Dismiss)
                   f.mnuToolsStartAlarmClock.PerformClick()
                   Assert.True(Ui.WaitFor(Function() Not f.mnuToolsStartAlarmClock.Checked, 3000))
                   Assert.Equal({"Play computer audio error..."}, captions)
                   Assert.Equal("HamTimer " & mgstrAppRev, f.Text)
               End Sub)
    End Sub
End Class

Public Class HamTimerConvertTests
    ''' <summary>Opens Convert UTC to Local, picks each hour and reads the two local times.</summary>
    Private Function Convert(f As HamTimer.frmMain, ParamArray hours As String()) As List(Of String)
        Dim shown As New List(Of String)
        Ui.Answer(Sub(d)
                      Dim c = DirectCast(d, HamTimer.frmConvert)
                      For Each utcHour As String In hours
                          ' Setting Text is enough to update the two labels, which are read
                          ' straight after.
                          c.cboUtcHour.Text = utcHour
                          shown.Add(c.lblShow24HourLocal.Text & " " & c.lblShow12HourLocal.Text)
                      Next
                      ' Exit closes the modal form, so the menu click returns and the list can be
                      ' handed back.
                      c.btnExit.PerformClick()
                  End Sub)
        f.mnuToolsConvert.PerformClick()
        Return shown
    End Function

    <Fact>
    Public Sub Convert_GivesTheLocalTimeOfEachUtcHour_ForThisMachinesZone()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   ' The expected values assume the machine is five hours behind UTC when the test
                   ' runs. For example, 03:00 − 5 = −2, which wraps to 22:00, 10:00 PM.
                   Assert.Equal(-5, mgdblOffsetHours)
                   Assert.Equal({"00:00 12:00 AM", "22:00 10:00 PM", "18:00 6:00 PM"}, Convert(f, "05:00", "03:00", "23:00"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Convert_WrapsHalfHourZonesPastMidnight()
        Ui.Run(Sub()
                   ' Setting the offset before FreshHam makes the form parse 5.5 hours. Then 20:00
                   ' + 5.5 = 25.5, which wraps to 01:30, and 00:00 gives 05:30.
                   mgtsCurrentOffset = New TimeSpan(5, 30, 0)
                   Try
                       Dim f = FreshHam()
                       Assert.Equal(5.5, mgdblOffsetHours)
                       Assert.Equal({"01:30 1:30 AM", "05:30 5:30 AM"}, Convert(f, "20:00", "00:00"))
                   Finally
                       ' Finally puts back the machine's real offset so later tests do not run in
                       ' the changed zone.
                       mgtsCurrentOffset = TimeZoneInfo.Local.GetUtcOffset(Date.Now)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Convert_ShowsItsMessageForAZoneItDoesNotCover()
        Ui.Run(Sub()
                   ' An offset with 45 minutes is not covered, so choosing an hour brings up "Time
                   ' Zone not handled...", the second dialog after the form itself.
                   mgtsCurrentOffset = New TimeSpan(5, 45, 0)
                   Try
                       Dim f = FreshHam()
                       Dim captions = Ui.Answer(Sub(d)
                                                DirectCast(d, HamTimer.frmConvert).cboUtcHour.Text = "01:00"
                                                DirectCast(d, HamTimer.frmConvert).btnExit.PerformClick()
                                            End Sub, AddressOf Ui.Dismiss)
                       f.mnuToolsConvert.PerformClick()
                       Assert.Equal("Time Zone not handled...", captions(1))
                   Finally
                       mgtsCurrentOffset = TimeZoneInfo.Local.GetUtcOffset(Date.Now)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Debug_ShowsWhenTheMenuBarIsDoubleClicked_AndThenEachConversionShowsItsDebugBox()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   ' The debug item stays hidden until the menu bar is double-clicked.
                   Assert.False(f.mnuToolsConvertDebug.Available)
                   Raise(f.mnuMenu, "OnDoubleClick", EventArgs.Empty)
                   Assert.True(f.mnuToolsConvertDebug.Available)
                   ' The item is clicked before the conversion and again after it. In between,
                   ' choosing 12:00 also shows the debug box as the second dialog.
                   f.mnuToolsConvertDebug.PerformClick()
                   Dim captions = Ui.Answer(Sub(d)
                                                DirectCast(d, HamTimer.frmConvert).cboUtcHour.Text = "12:00"
                                                DirectCast(d, HamTimer.frmConvert).btnExit.PerformClick()
                                            End Sub, AddressOf Ui.Dismiss)
                   f.mnuToolsConvert.PerformClick()
                   f.mnuToolsConvertDebug.PerformClick()
                   Assert.Equal("Debug cboUtcHour selected text...", captions(1))
               End Sub)
    End Sub
End Class
