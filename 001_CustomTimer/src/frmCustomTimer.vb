' Counts a chosen number of minutes down to zero, then sounds an optional alarm, optionally
' flashes the window and starts the same countdown again, repeating until it is stopped. Load
' reads the options from My.Settings into the menus and shared fields, and the menu handlers write
' changes back to My.Settings. Starting from the Tools menu or by double-clicking the time label
' calls SetupCustomTimer, which fixes a target time. Each tmrCustom tick then measures the time
' left against that target rather than counting ticks. The countdown minutes menu is disabled
' while a countdown runs, so the minutes cannot change mid-count.
Option Explicit On

Public Class frmCustomTimer

#Region "Form Events - Load - Closing"
    Private Sub frmCustomTimer_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing stops tmrCustom for good. mnuFileExit also disposes it before calling Close,
        ' which then arrives here.
        tmrCustom.Dispose()
        ' The position is saved here and put back on load; a minimized window gives its normal
        ' position.
        My.Settings.CustomWindowXY = If(Me.WindowState = FormWindowState.Normal, Me.Location, Me.RestoreBounds.Location)
        ' Without Save, the position stored just above would not reach the next Load.
        My.Settings.Save()
    End Sub
    Private Sub frmCustomTimer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        'Set app path for folders
        ctmgstrAppPath = My.Application.Info.DirectoryPath
        'Set sound file path (as a default. In case they sound existings as selected: See:  Options>Choose Alarm) 
        ctmgstrSoundFilePath = ctmgstrAppPath & "\Sounds"
        'Set Form Location:
        Me.Location = My.Settings.CustomWindowXY
        'Load Custom timer check menu code
        If My.Settings.CustomTimerInterval = 250 Then
            ' Only the four intervals the menu offers get a check mark. Any other stored value
            ' still reaches tmrCustom.Interval below, with no item checked.
            Me.mnuFileOptionsSelectTimerInterval250.Checked = True
        ElseIf My.Settings.CustomTimerInterval = 500 Then
            Me.mnuFileOptionsSelectTimerInterval500.Checked = True
        ElseIf My.Settings.CustomTimerInterval = 750 Then
            Me.mnuFileOptionsSelectTimerInterval750.Checked = True
        ElseIf My.Settings.CustomTimerInterval = 1000 Then
            Me.mnuFileOptionsSelectTimerInterval1000.Checked = True
        End If
        ' The interval only sets how often the display refreshes. The countdown is measured
        ' against a target time, so 250 or 1000 ms both end at the same moment.
        tmrCustom.Interval = My.Settings.CustomTimerInterval
        'Load Custom timer minutes
        If My.Settings.CustomMinutes <> 0 Then
            ' A stored value is shown on a yellow label, the same standby colour used after a new
            ' entry.
            ctmgdblCustomTimerMinutes = My.Settings.CustomMinutes
            lblTime.Text = ctmgdblCustomTimerMinutes & " Min."
            lblTime.BackColor = Color.Yellow
        ElseIf My.Settings.CustomMinutes = 0 Then
            ' With nothing stored, 15 minutes is used, matching the input box default. The label
            ' is left as it is, and nothing is saved until minutes are entered.
            ctmgdblCustomTimerMinutes = 15
        End If
        'Load alarm sound name
        ctmgstrCustomAlarm = My.Settings.CustomAlarm
        'Load screen flash menu
        If My.Settings.CustomScreenFlash = True Then
            Me.mnuViewFlashScreen.Checked = True
        ElseIf My.Settings.CustomScreenFlash = False Then
            Me.mnuViewFlashScreen.Checked = False
        End If
        'Load sound alarm menu
        If My.Settings.SoundCustomAlarm = True Then
            Me.mnuFileOptionsSoundAlarm.Checked = True
        ElseIf My.Settings.SoundCustomAlarm = False Then
            Me.mnuFileOptionsSoundAlarm.Checked = False
        End If
        'Load alarm selection into menu
        If My.Settings.CustomAlarm <> "" Then
            ' Any non-empty stored path counts as a chosen alarm. The file is not checked for
            ' existence here.
            Me.mnuFileOptionsChooseAlarm.Checked = True
        ElseIf My.Settings.CustomAlarm = "" Then
            Me.mnuFileOptionsChooseAlarm.Checked = False
        End If
    End Sub
#End Region

#Region "Menu Clicks - File > Exit..."
    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        tmrCustom.Dispose()
        Me.Close()
    End Sub

#Region "Menu Clicks - File > Options..."
    Private Sub mnuFileOptionsChooseAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOptionsChooseAlarm.Click
        ' The Options drop-down is closed first, so it does not stay open behind the modal file
        ' dialog.
        Me.mnuFileOptions.DropDown.Close()
        Try
            'Chooses audio file
            With dlgOpenFile
                .InitialDirectory = ctmgstrSoundFilePath
                ' The dialog starts in the Sounds folder under the application directory, set in
                ' Load, with Default.wav pre-filled as the file name.
                .FileName = ctmgstrSoundFilePath & "\Default.wav"
                ' Cancel keeps the alarm chosen before.
                If .ShowDialog() <> DialogResult.OK Then Exit Sub
            End With
            ctmgstrCustomAlarm = dlgOpenFile.FileName
            ' Reached only after OK. The fallback keeps the stored alarm path non-empty.
            If ctmgstrCustomAlarm = "" Then
                'reset default name if it dies not exist
                ctmgstrCustomAlarm = ctmgstrSoundFilePath & "\Default.wav"
            End If
            ' Saved immediately rather than waiting for FormClosing.
            My.Settings.CustomAlarm = ctmgstrCustomAlarm
            My.Settings.Save()
            'set check mark for menus
            If My.Settings.CustomAlarm <> "" Then
                Me.mnuFileOptionsChooseAlarm.Checked = True
            ElseIf My.Settings.CustomAlarm = "" Then
                Me.mnuFileOptionsChooseAlarm.Checked = False
            End If
        Catch ex As Exception
            MessageBox.Show("Error encountered selecting the Alarm sound..." & vbCrLf & "Error details: " & ex.Message, "Selecting audio file error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' If the alarm path is empty or cannot be played, Audio.Play throws, and the catch turns that
    ''' into a hint to choose a file first.
    ''' </summary>
    Private Sub mnuFileOptionsTestAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOptionsTestAlarm.Click
        'Test alarm menu - must select an alarm for this to work
        Try
            My.Computer.Audio.Play(ctmgstrCustomAlarm)
        Catch ex As Exception
            MessageBox.Show("Please choose a sound file to test!" & vbCrLf & " Click menu: Options > Choose Alarm" & _
                            vbCrLf & vbCrLf & _
                            "Error details are: " & ex.Message, " Error testing alarm sound...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Flips the check mark by hand and stores the new state. tmrCustom_Tick reads SoundCustomAlarm
    ''' from settings on expiry, so the change applies to the next alarm, even mid-countdown.
    ''' </summary>
    Private Sub mnuFileOptionsSoundAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOptionsSoundAlarm.Click
        If mnuFileOptionsSoundAlarm.Checked = False Then
            mnuFileOptionsSoundAlarm.Checked = True
            My.Settings.SoundCustomAlarm = True
            My.Settings.Save()
        ElseIf mnuFileOptionsSoundAlarm.Checked = True Then
            mnuFileOptionsSoundAlarm.Checked = False
            My.Settings.SoundCustomAlarm = False
            My.Settings.Save()
        End If
    End Sub
    Private Sub mnuFileOptionsSelectCountdownTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOptionsSelectCountdownTime.Click
        Try
            ' InputBox returns an empty string both when Cancel is pressed and when the box is
            ' cleared, so both cases land in the first branch.
            Dim strMinutesEntered As String = InputBox("Enter the number of minutes you want to count down:", "Enter the number of minutes...", "15")
            If strMinutesEntered = "" Then
                MessageBox.Show("You must enter a number only!" & vbCrLf & "Please do not enter a blank space or letters." & _
                                vbCrLf & "Even if you click the Cancel button, the default time will be 15 minutes.", "Countdown timer minutes entry problem...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Cancel or an empty entry still resets the minutes to 15 and saves them, as the
                ' message warns.
                ctmgdblCustomTimerMinutes = 15
                lblTimeLeft.Text = "Standby:"
                lblTime.Text = ctmgdblCustomTimerMinutes & " Min."
                lblTime.BackColor = Color.Yellow
                My.Settings.CustomMinutes = ctmgdblCustomTimerMinutes
                My.Settings.Save()
                Me.mnuFileOptionsSelectCountdownTime.Checked = False
                Exit Sub
            ElseIf strMinutesEntered.Length = 0 Then
                MessageBox.Show("You must enter a number only!" & vbCrLf & "Please do not enter a blank space or letters." & _
                                vbCrLf & "Even if you click the Cancel button, the default time will be 15 minutes.", "Countdown timer minutes entry problem...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ctmgdblCustomTimerMinutes = 15
                lblTimeLeft.Text = "Standby:"
                lblTime.Text = ctmgdblCustomTimerMinutes & " Min."
                lblTime.BackColor = Color.Yellow
                My.Settings.CustomMinutes = ctmgdblCustomTimerMinutes
                My.Settings.Save()
                Me.mnuFileOptionsSelectCountdownTime.Checked = False
                Exit Sub
            ElseIf strMinutesEntered <> "" Or strMinutesEntered.Length <> 0 Then
                ' CDbl accepts fractions, so 2.5 gives a 2 minute 30 second countdown and a label
                ' of 2.5 Min. Text that is not a number throws and goes to the catch, leaving the
                ' previous minutes in place. Zero or negative values are stored here and only
                ' refused when the timer starts.
                ctmgdblCustomTimerMinutes = CDbl(strMinutesEntered)
                lblTimeLeft.Text = "Standby:"
                lblTime.Text = ctmgdblCustomTimerMinutes & " Min."
                lblTime.BackColor = Color.Yellow
                My.Settings.CustomMinutes = ctmgdblCustomTimerMinutes
                My.Settings.Save()
            End If
        Catch ex As Exception
            MessageBox.Show("You must enter a number only!" & vbCrLf & "Please do not enter a blank space or letters." & _
                            vbCrLf & vbCrLf & "Error details: " & ex.Message, "Countdown timer minutes entry problem...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.mnuFileOptionsSelectCountdownTime.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Each interval handler checks its own item and clears the other three, so exactly one is
    ''' marked. It sets tmrCustom.Interval directly, which takes effect even while a countdown runs.
    ''' </summary>
    Private Sub mnuFileOptionsSelectTimerInterval250_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOptionsSelectTimerInterval250.Click
        mnuFileOptionsSelectTimerInterval250.Checked = True
        mnuFileOptionsSelectTimerInterval500.Checked = False
        mnuFileOptionsSelectTimerInterval750.Checked = False
        mnuFileOptionsSelectTimerInterval1000.Checked = False
        tmrCustom.Interval = 250
        My.Settings.CustomTimerInterval = 250
        My.Settings.Save()
    End Sub
    Private Sub mnuFileOptionsSelectTimerInterval500_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOptionsSelectTimerInterval500.Click
        mnuFileOptionsSelectTimerInterval250.Checked = False
        mnuFileOptionsSelectTimerInterval500.Checked = True
        mnuFileOptionsSelectTimerInterval750.Checked = False
        mnuFileOptionsSelectTimerInterval1000.Checked = False
        tmrCustom.Interval = 500
        My.Settings.CustomTimerInterval = 500
        My.Settings.Save()
    End Sub
    Private Sub mnuFileOptionsSelectTimerInterval750_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOptionsSelectTimerInterval750.Click
        mnuFileOptionsSelectTimerInterval250.Checked = False
        mnuFileOptionsSelectTimerInterval500.Checked = False
        mnuFileOptionsSelectTimerInterval750.Checked = True
        mnuFileOptionsSelectTimerInterval1000.Checked = False
        tmrCustom.Interval = 750
        My.Settings.CustomTimerInterval = 750
        My.Settings.Save()
    End Sub
    Private Sub mnuFileOptionsSelectTimerInterval1000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOptionsSelectTimerInterval1000.Click
        mnuFileOptionsSelectTimerInterval250.Checked = False
        mnuFileOptionsSelectTimerInterval500.Checked = False
        mnuFileOptionsSelectTimerInterval750.Checked = False
        mnuFileOptionsSelectTimerInterval1000.Checked = True
        tmrCustom.Interval = 1000
        My.Settings.CustomTimerInterval = 1000
    End Sub
#End Region

#Region "Menu Clicks - View > ..."
    ''' <summary>
    ''' Toggles like the sound option. tmrCustom_Tick reads CustomScreenFlash from settings when the
    ''' countdown ends.
    ''' </summary>
    Private Sub mnuViewFlashScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewFlashScreen.Click
        If mnuViewFlashScreen.Checked = False Then
            mnuViewFlashScreen.Checked = True
            My.Settings.CustomScreenFlash = True
            My.Settings.Save()
        ElseIf mnuViewFlashScreen.Checked = True Then
            mnuViewFlashScreen.Checked = False
            My.Settings.CustomScreenFlash = False
            My.Settings.Save()
        End If
    End Sub
#End Region

#Region "Menu Clicks - Tools > StartTimer"
    ''' <summary>
    ''' The Checked state of this menu item serves as the running flag. It is shared with
    ''' lblTime_DoubleClick, which carries the same two branches.
    ''' </summary>
    Private Sub mnuToolsStartTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsStartTimer.Click
        'Turned off so you cannot change time while timer is running
        If mnuToolsStartTimer.Checked = False Then
            mnuToolsStartTimer.Checked = True
            Me.mnuFileOptionsSelectCountdownTime.Enabled = False
            ' SetupCustomTimer may undo the two lines above when the minutes are zero or fewer.
            Call SetupCustomTimer()
            lblTimeLeft.Text = "Time Left:"
            lblTime.BackColor = Color.LightGreen
        ElseIf mnuToolsStartTimer.Checked = True Then
            mnuToolsStartTimer.Checked = False
            ' Stopping keeps the old target time. A later start calls SetupCustomTimer again, so
            ' the countdown restarts from the full minutes rather than resuming.
            tmrCustom.Stop()
            Me.mnuFileOptionsSelectCountdownTime.Enabled = True
            lblTime.BackColor = Color.Red
            lblTime.Text = "OFF"
        End If
    End Sub
#End Region

#Region "Menu Clicks - Help > About..."
    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        frmAbout.Show()
    End Sub
#End Region

#End Region

#Region "Custom Timer - Label DoubleClick and Timer Tick event code"
    ''' <summary>
    ''' Same toggle as mnuToolsStartTimer_Click. It reads and sets that menu item's check mark, so
    ''' both controls stay in step.
    ''' </summary>
    Private Sub lblTime_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTime.DoubleClick
        'This turns custom timer on or off using the timer label

        If mnuToolsStartTimer.Checked = False Then
            mnuToolsStartTimer.Checked = True
            Me.mnuFileOptionsSelectCountdownTime.Enabled = False
            Call SetupCustomTimer()
            lblTimeLeft.Text = "Time Left:"
            lblTime.BackColor = Color.LightGreen
        ElseIf mnuToolsStartTimer.Checked = True Then
            mnuToolsStartTimer.Checked = False
            tmrCustom.Stop()
            Me.mnuFileOptionsSelectCountdownTime.Enabled = True
            lblTime.BackColor = Color.Red
            lblTime.Text = "OFF"
        End If

    End Sub
    Private Sub tmrCustom_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCustom.Tick
        'If all menus and timer selections are correct, start this timer and count down
        Dim ctmtsTimeLeft As TimeSpan = ctmgdtCustomTargetDT.Subtract(Date.Now)
        ' Time left is recomputed from the target on every tick, so a late or skipped tick cannot
        ' make the countdown drift. With 90 seconds left, the label shows 00:00:01:30.
        If ctmtsTimeLeft.TotalMilliseconds > 0 Then
            lblTime.Text = ctmtsTimeLeft.ToString("dd\:hh\:mm\:ss")
        Else
            lblTime.Text = "OFF"
            ' Stopping before the alarm and flash keeps further ticks from arriving while the
            ' expiry is handled.
            tmrCustom.Stop()
            If ctmgstrCustomAlarm <> "" Then
                If My.Settings.SoundCustomAlarm = True Then
                    ' Audio.Play returns straight away and plays in the background, so the flash
                    ' starts while the sound is still playing. A file that cannot be played is
                    ' reported, and the countdown goes on.
                    Try
                        My.Computer.Audio.Play(ctmgstrCustomAlarm)
                    Catch ex As Exception
                        MessageBox.Show("Error encountered playing the Alarm sound..." & vbCrLf & "Error details: " & ex.Message, "Play computer audio error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            End If
            If My.Settings.CustomScreenFlash = True Then
                ' FlashScreen blocks for about 2.2 seconds, so the next countdown is measured from
                ' after the flash ends.
                Call FlashScreen()
            End If
            ' Restarting here makes the countdown repeat: a 15 minute setting rings every 15
            ' minutes plus the flash time until stopped. The label reads OFF only until the next
            ' tick.
            Call SetupCustomTimer()
        End If
    End Sub
    ''' <summary>
    ''' Called from both start paths and from tmrCustom_Tick after each expiry. For 15 minutes
    ''' started at 10:00:00, the target is 10:15:00, and every tick counts down to it.
    ''' </summary>
    Private Sub SetupCustomTimer()
        ctmgtsCustomCountDownFrom = TimeSpan.FromMinutes(ctmgdblCustomTimerMinutes)
        ctmgdtCustomTargetDT = Date.Now.Add(ctmgtsCustomCountDownFrom)
        ' Zero or fewer minutes would expire on the first tick and restart forever, so the timer is
        ' stopped and the start menu unchecked instead.
        If ctmgdblCustomTimerMinutes > 0 Then
            tmrCustom.Start()
        ElseIf ctmgdblCustomTimerMinutes <= 0 Then
            tmrCustom.Stop()
            MessageBox.Show("No minutes to count down!" & vbCrLf & vbCrLf _
                            & "Please Use menu Setup > Timer to enter the minutes" & _
                            vbCrLf & "you want the timer to count down.", "Timer error...")
            Me.mnuToolsStartTimer.Checked = False
            Me.mnuFileOptionsSelectCountdownTime.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Six minimize-and-restore cycles with 200 ms pauses make eleven pauses, about 2.2 seconds in
    ''' all, on the UI thread. The window always ends in the Normal state, even if it was minimized
    ''' before the flash.
    ''' </summary>
    Private Sub FlashScreen()
        Me.WindowState = FormWindowState.Minimized
        Threading.Thread.Sleep(200)
        Me.WindowState = FormWindowState.Normal
        Threading.Thread.Sleep(200)
        Me.WindowState = FormWindowState.Minimized
        Threading.Thread.Sleep(200)
        Me.WindowState = FormWindowState.Normal
        Threading.Thread.Sleep(200)
        Me.WindowState = FormWindowState.Minimized
        Threading.Thread.Sleep(200)
        Me.WindowState = FormWindowState.Normal
        Threading.Thread.Sleep(200)
        Me.WindowState = FormWindowState.Minimized
        Threading.Thread.Sleep(200)
        Me.WindowState = FormWindowState.Normal
        Threading.Thread.Sleep(200)
        Me.WindowState = FormWindowState.Minimized
        Threading.Thread.Sleep(200)
        Me.WindowState = FormWindowState.Normal
        Threading.Thread.Sleep(200)
        Me.WindowState = FormWindowState.Minimized
        Threading.Thread.Sleep(200)
        Me.WindowState = FormWindowState.Normal
    End Sub
#End Region

End Class
