' Edits and saves the program's options: how the ID reminder timer starts and how long its
' interval is, which timers start at launch, screen flash and sound choices, and an alarm clock
' time. Every change is written to My.Settings and saved at once, and the module-level mg
' variables are kept in step so the main form sees the new values without reloading. Load restores
' the controls from settings. The alarm time is entered in a fixed order, hour then minutes then
' AM or PM, with each box's Validating handler unlocking the next one. The form reads and drives
' frmMain's menu items, so those items must exist whenever this form is shown.
Option Strict On
Option Explicit On

Imports System.ComponentModel

''' <summary>
''' Each handler below writes directly into My.Settings and shared mg variables rather than into
''' fields of its own, so closing or disposing the form loses nothing already chosen.
''' </summary>
Public Class frmOptions
    ''' <summary>
    ''' Activated fires every time the form regains focus, not only when it first opens, so this
    ''' reads the main form's ID menu item afresh each time.
    ''' </summary>
    Private Sub frmOptions_Activated(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles Me.Activated
        ' While the ID timer is running, its start mode and interval are locked so they can't
        ' change under a timer that is already counting.
        If frmMain.mnuToolsStartId.Checked = True Then
            Me.grpOptionsTimer.Enabled = False
            Me.grpOptionsIdInterval.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each alarm box is checked as its entry is made. Mono checks every box again when the form
    ''' closes, which would refuse the close for a box not used yet, so no box is checked then.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Runs on every close, including the Close called from btnSave_Click. It can start the alarm
    ''' clock through the main form and always stores the window position.
    ''' </summary>
    Private Sub frmOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing

        ' Load disables the main menu's alarm start item and leaves the minutes and AmPm boxes
        ' disabled, and each finished entry step disables its own box. When any of the three boxes
        ' is disabled, the menu item is handed back here.
        If cboSelectHour.Enabled = False Or cboSelectMinutes.Enabled = False Or cboSelectAmPm.Enabled = False Then
            frmMain.mnuToolsStartAlarmClock.Enabled = True
        End If

        ' The check box is only enabled once a valid AM or PM has been entered, so a checked box
        ' means a full time is on record. Starting goes through the main form's own menu handler,
        ' so both paths share one start routine.
        If chkStartAlarmClock.Checked = True Then
            frmMain.mnuToolsStartAlarmClock_Click(sender, e)
        End If

        ' Save current form location to settings
        My.Settings.OptionWindowXY = Me.Location
        ' The location is saved here rather than in btnSave_Click so that closing by any means
        ' keeps it; frmOptions_Load reads it back as the first step.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Copies every saved setting onto its control, then sets the enabled states. The ID timer
    ''' check comes last so that it can override the interval group state chosen earlier.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This must come first so the form reopens where it was closed. A location saved on a
        ' screen that is no longer attached is applied as it stands.
        Me.Location = My.Settings.OptionWindowXY        ' Restore last location

        ' This pair of radio buttons is set twice. The IdTens block below runs afterwards and
        ' decides the final state, for example IdEnableNow = True with IdTens = True ends with the
        ' Tens button checked and the interval group disabled.
        If (My.Settings.IdEnableNow = True) Then
            Me.rdoOptionsStartIdNow.Checked = True
            Me.rdoOptionsStartIdTens.Checked = False
        ElseIf (My.Settings.IdEnableNow = False) Then
            Me.rdoOptionsStartIdNow.Checked = False
            Me.rdoOptionsStartIdTens.Checked = True
        End If

        ' IdTens also controls the interval group, because the tens-of-minutes mode allows only a
        ' ten-minute interval.
        If (My.Settings.IdTens = True) Then
            Me.rdoOptionsStartIdNow.Checked = False
            Me.rdoOptionsStartIdTens.Checked = True
            Me.grpOptionsIdInterval.Enabled = False
        ElseIf (My.Settings.IdTens = False) Then
            Me.rdoOptionsStartIdNow.Checked = True
            Me.rdoOptionsStartIdTens.Checked = False
            Me.grpOptionsIdInterval.Enabled = True
        End If

        ' Read saved setting values from the settings
        If My.Settings.IdInterval = 10.0 Then
            ' Only the values 10.0 and 9.0 are recognised. Any other stored value matches neither
            ' branch, which leaves both buttons and mgdblIdInterval as they were.
            Me.rdoOptionsTenMin.Checked = True
            Me.rdoOptionsNineMin.Checked = False
            mgdblIdInterval = 10.0
        ElseIf My.Settings.IdInterval = 9.0 Then
            Me.rdoOptionsTenMin.Checked = False
            Me.rdoOptionsNineMin.Checked = True
            mgdblIdInterval = 9.0
        End If

        ' Each of these Boolean blocks copies one setting onto one check box. The ElseIf branches
        ' cover the only other value a Boolean can hold.
        If My.Settings.IdStartLaunch = True Then
            Me.chkStartIdAtLaunch.Checked = True
        ElseIf My.Settings.IdStartLaunch = False Then
            Me.chkStartIdAtLaunch.Checked = False
        End If

        If My.Settings.WwvStartLaunch = True Then
            Me.chkStartWwvAtLaunch.Checked = True
        ElseIf My.Settings.WwvStartLaunch = False Then
            Me.chkStartWwvAtLaunch.Checked = False
        End If

        If My.Settings.ScreenFlashId = True Then
            Me.chkOptionsScreenFlashId.Checked = True
        ElseIf My.Settings.ScreenFlashId = False Then
            Me.chkOptionsScreenFlashId.Checked = False
        End If

        If My.Settings.ScreenFlashWwv = True Then
            Me.chkOptionsScreenFlashWwv.Checked = True
        ElseIf My.Settings.ScreenFlashWwv = False Then
            Me.chkOptionsScreenFlashWwv.Checked = False
        End If

        If My.Settings.AlarmClockFlash = True Then
            Me.chkOptionsScreenFlashAlarmClock.Checked = True
        ElseIf My.Settings.AlarmClockFlash = False Then
            Me.chkOptionsScreenFlashAlarmClock.Checked = False
        End If

        If My.Settings.SoundIdAlarm = True Then
            Me.chkSoundIdAlarm.Checked = True
        ElseIf My.Settings.SoundIdAlarm = False Then
            Me.chkSoundIdAlarm.Checked = False
        End If

        ' A sound check box is only switched on here when a file path is on record. Otherwise it
        ' keeps whatever enabled state the form was built with until a file is picked.
        If My.Settings.IdAlarm <> "" Then
            Me.chkSoundIdAlarm.Enabled = True
        End If

        If My.Settings.SoundWwvAlarm = True Then
            Me.chkSoundWwvAlarm.Checked = True
        ElseIf My.Settings.SoundWwvAlarm = False Then
            Me.chkSoundWwvAlarm.Checked = False
        End If

        If My.Settings.WwvAlarm <> "" Then
            Me.chkSoundWwvAlarm.Enabled = True
        End If

        ' Alarm entry always begins at the hour box. Minutes and AmPm stay locked until the box
        ' before each one validates.
        Me.cboSelectMinutes.Enabled = False
        Me.cboSelectAmPm.Enabled = False

        ' Restore last used Alarm Clock time.
        If My.Settings.AlarmClockTarget <> "" Then
            ' The saved target holds only the hour and minutes, such as "7:05", because the AM or
            ' PM part is saved separately in AlarmClockAmPm.
            mgstrAlarmClockTarget = My.Settings.AlarmClockTarget
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockTarget
            Me.lblShowAlarmClockPreview.ForeColor = Color.Red
        ElseIf My.Settings.AlarmClockTarget = "" Then
            mgstrAlarmClockTarget = ""
            Me.lblShowAlarmClockPreview.Text = "Not Set"
            Me.lblShowAlarmClockPreview.ForeColor = Control.DefaultForeColor
        End If

        ' Restore saved AmPm to the global variable
        If My.Settings.AlarmClockAmPm <> "" Then
            ' This block runs after the target block and decides the final preview. "7:05" plus "
            ' AM" shows "7:05 AM" in red. An empty AmPm shows "Not Set", even when a target was
            ' restored.
            mgstrAlarmAmPm = My.Settings.AlarmClockAmPm
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockTarget & mgstrAlarmAmPm
            Me.lblShowAlarmClockPreview.ForeColor = Color.Red
        ElseIf My.Settings.AlarmClockAmPm = "" Then
            mgstrAlarmAmPm = ""
            Me.lblShowAlarmClockPreview.Text = "Not Set"
            Me.lblShowAlarmClockPreview.ForeColor = Control.DefaultForeColor
        End If

        If My.Settings.SoundAlarmClock = True Then
            Me.chkSoundAlarmClock.Checked = True
        ElseIf My.Settings.SoundAlarmClock = False Then
            Me.chkSoundAlarmClock.Checked = False
        End If

        ' As with the ID and WWV sounds, the check box is enabled only when a sound path was
        ' saved.
        If My.Settings.AlarmClockSound <> "" Then
            Me.chkSoundAlarmClock.Enabled = True
        End If

        frmMain.mnuToolsStartAlarmClock.Enabled = False    'Can't start the timer from menu
        ' The start box is enabled again only when cboSelectAmPm accepts AM or PM, so it can't
        ' start an alarm from a half-entered time.
        Me.chkStartAlarmClock.Enabled = False

        ' If the ID timer is already running, disable the timer and interval sections
        If frmMain.mnuToolsStartId.Checked = True Then
            ' This repeats the frmMain_Activated check because Load sets grpOptionsIdInterval from
            ' IdTens, and the running-timer lock has to win.
            Me.grpOptionsTimer.Enabled = False
            Me.grpOptionsIdInterval.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The option handlers have already saved each change, so this Save adds nothing new. Close
    ''' then raises FormClosing, which saves the window location. Dispose afterwards means the form
    ''' must be created again before it can be shown.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        My.Settings.Save()
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Selecting "start now" lets the user pick the interval, so the interval group is enabled.
    ''' IdEnableNow and IdTens are kept as opposites, which is what frmOptions_Load expects when it
    ''' restores them.
    ''' </summary>
    Private Sub rdoOptionsStartIdNow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rdoOptionsStartIdNow.Click
        ' We will assume the ID reminder interval timer starts based on user selection. Either ten minutes or nine 
        ' The default is ten minutes.
        If Me.rdoOptionsStartIdNow.Checked = True Then              ' User wants to start ID timer from the current time
            Me.grpOptionsIdInterval.Enabled = True
            My.Settings.IdEnableNow = True                         ' IdNow button controls whether or not the interval group is enabled.
            My.Settings.IdTens = False
        End If
        ' Now save all settings changes
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Tens mode counts from multiples of ten minutes past the hour, so the interval is forced to
    ''' 10.0 in three places: the shared variable, the setting and the radio button. The group is
    ''' then locked so 9 minutes can't be picked.
    ''' </summary>
    Private Sub rdoOptionsStartIdTens_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rdoOptionsStartIdTens.Click
        If Me.rdoOptionsStartIdTens.Checked = True Then             ' Start from the next or current multiple of tens minutes after the hour 
            ' mgdblIdInterval is set along with the setting so the running program picks up the
            ' new interval without reading settings again.
            mgdblIdInterval = 10.0                                  ' which is forced to be Ten minutes.
            My.Settings.IdInterval = 10.0
            Me.rdoOptionsTenMin.Checked = True
            Me.grpOptionsIdInterval.Enabled = False                 ' The only valid interval is Ten minutes when using Tens of minutes, 
            My.Settings.IdEnableNow = False
            My.Settings.IdTens = True
        End If
        ' Now save all settings changes
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The Click handler checks Checked because a Click can arrive without the button ending up
    ''' selected. Only a selected button changes the interval.
    ''' </summary>
    Private Sub rdoOptionsTenMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rdoOptionsTenMin.Click
        If Me.rdoOptionsTenMin.Checked = True Then
            mgdblIdInterval = 10.0
            My.Settings.IdInterval = 10.0
        End If
        ' Now save all settings changes
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' A nine-minute interval is only reachable in start-now mode, because
    ''' rdoOptionsStartIdTens_Click disables this group.
    ''' </summary>
    Private Sub rdoOptionsNineMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rdoOptionsNineMin.Click
        If Me.rdoOptionsNineMin.Checked = True Then
            mgdblIdInterval = 9.0
            My.Settings.IdInterval = 9.0
        End If
        ' Now save all settings changes
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Each check box handler below follows one pattern. It copies the box's state after the click
    ''' into its Boolean setting, then saves straight away so the choice survives a crash or an
    ''' unexpected close.
    ''' </summary>
    Private Sub chkStartIdAtLaunch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkStartIdAtLaunch.Click
        If Me.chkStartIdAtLaunch.Checked = True Then
            Me.chkStartIdAtLaunch.Checked = True
            My.Settings.IdStartLaunch = True
        ElseIf Me.chkStartIdAtLaunch.Checked = False Then
            Me.chkStartIdAtLaunch.Checked = False
            My.Settings.IdStartLaunch = False
        End If
        ' Now save all settings changes
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The WWV timer's start-at-launch flag works the same way as the ID flag above.
    ''' </summary>
    Private Sub chkStartWwvAtLaunch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkStartWwvAtLaunch.Click
        If Me.chkStartWwvAtLaunch.Checked = True Then
            Me.chkStartWwvAtLaunch.Checked = True
            My.Settings.WwvStartLaunch = True
        ElseIf Me.chkStartWwvAtLaunch.Checked = False Then
            Me.chkStartWwvAtLaunch.Checked = False
            My.Settings.WwvStartLaunch = False
        End If
        ' Now save all settings changes
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Screen flash flags for the ID timer, the WWV timer and the alarm clock are stored
    ''' separately, so each kind of alert can flash or not on its own.
    ''' </summary>
    Private Sub chkOptionsScreenFlashId_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkOptionsScreenFlashId.Click
        If Me.chkOptionsScreenFlashId.Checked = True Then
            Me.chkOptionsScreenFlashId.Checked = True
            My.Settings.ScreenFlashId = True
        ElseIf Me.chkOptionsScreenFlashId.Checked = False Then
            Me.chkOptionsScreenFlashId.Checked = False
            My.Settings.ScreenFlashId = False
        End If
        ' Now save all settings changes
        My.Settings.Save()
    End Sub

    Private Sub chkOptionsScreenFlashWwv_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkOptionsScreenFlashWwv.Click
        If Me.chkOptionsScreenFlashWwv.Checked = True Then
            Me.chkOptionsScreenFlashWwv.Checked = True
            My.Settings.ScreenFlashWwv = True
        ElseIf Me.chkOptionsScreenFlashWwv.Checked = False Then
            Me.chkOptionsScreenFlashWwv.Checked = False
            My.Settings.ScreenFlashWwv = False
        End If
        ' Now save all settings changes
        My.Settings.Save()
    End Sub

    Private Sub chkOptionsScreenFlashAlarmClock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkOptionsScreenFlashAlarmClock.Click
        If Me.chkOptionsScreenFlashAlarmClock.Checked = True Then
            Me.chkOptionsScreenFlashAlarmClock.Checked = True
            My.Settings.AlarmClockFlash = True
        ElseIf Me.chkOptionsScreenFlashAlarmClock.Checked = False Then
            Me.chkOptionsScreenFlashAlarmClock.Checked = False
            My.Settings.AlarmClockFlash = False
        End If
        ' Now save all settings changes
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The sound flags only matter once a sound file is chosen, because the matching check box is
    ''' only enabled after a path has been saved.
    ''' </summary>
    Private Sub chkSoundIdAlarm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkSoundIdAlarm.Click
        If Me.chkSoundIdAlarm.Checked = True Then
            Me.chkSoundIdAlarm.Checked = True
            My.Settings.SoundIdAlarm = True
        ElseIf Me.chkSoundIdAlarm.Checked = False Then
            Me.chkSoundIdAlarm.Checked = False
            My.Settings.SoundIdAlarm = False
        End If
        ' Now save all settings changes
        My.Settings.Save()
    End Sub

    Private Sub chkSoundWwvAlarm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkSoundWwvAlarm.Click
        If Me.chkSoundWwvAlarm.Checked = True Then
            Me.chkSoundWwvAlarm.Checked = True
            My.Settings.SoundWwvAlarm = True
        ElseIf Me.chkSoundWwvAlarm.Checked = False Then
            Me.chkSoundWwvAlarm.Checked = False
            My.Settings.SoundWwvAlarm = False
        End If
        ' Now save all settings changes
        My.Settings.Save()
    End Sub

    Private Sub chkSoundAlarmClock_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkSoundAlarmClock.Click
        If Me.chkSoundAlarmClock.Checked = True Then
            Me.chkSoundAlarmClock.Checked = True
            My.Settings.SoundAlarmClock = True
        ElseIf Me.chkSoundAlarmClock.Checked = False Then
            Me.chkSoundAlarmClock.Checked = False
            My.Settings.SoundAlarmClock = False
        End If
        ' Now save all settings changes
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' A chosen file is stored both in mgstrIdAlarm, which the test button plays, and in
    ''' My.Settings.IdAlarm, which frmOptions_Load and the test button check.
    ''' </summary>
    Private Sub btnSelectIdAlarm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelectIdAlarm.Click
        ' Allows the user to select a .wav format audio file that will be played when the ID timer expires
        Try            ' Opens the dialog in the sound file folder.

            ' Cancel keeps the sound chosen before. An empty name falls back to Default.wav in the
            ' sound folder, e.g. "C:\Sounds" gives "C:\Sounds\Default.wav".
            Me.dlgOpenFile.InitialDirectory = mgstrSoundFilePath
            ' Returning before any assignment leaves the global variable, the setting and the
            ' check box exactly as they were.
            If dlgOpenFile.ShowDialog() <> DialogResult.OK Then Exit Sub
            mgstrIdAlarm = dlgOpenFile.FileName          ' Saves as a global string variable
            If mgstrIdAlarm = "" Then
                mgstrIdAlarm = mgstrSoundFilePath & "\Default.wav"
            End If
            ' The sound check box is enabled only after a real path is known, which matches the
            ' rule frmOptions_Load uses.
            Me.chkSoundIdAlarm.Enabled = True
            My.Settings.IdAlarm = mgstrIdAlarm           ' Save to settings to open next time the program starts
            My.Settings.Save()
        Catch ex As Exception
            MessageBox.Show("Error selecting a sound file." & vbCrLf & "Error details: " & ex.Message, "Open file error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Whether a file is on record is decided by the saved setting, while the path actually played
    ''' is mgstrIdAlarm. My.Computer.Audio.Play throws for a missing file or one that isn't a
    ''' playable wave file, and the Catch turns that into a message.
    ''' </summary>
    Private Sub btnTestIdAlarm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestIdAlarm.Click
        Try
            ' By default Audio.Play returns at once and the sound plays in the background, so the
            ' button doesn't block the form.
            If My.Settings.IdAlarm <> "" Then
                My.Computer.Audio.Play(mgstrIdAlarm)
            ElseIf My.Settings.IdAlarm = "" Then
                MessageBox.Show("Test ID Alarm sound file error!" & vbCrLf & "Please select a sound file first.", "Test alarm failure...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show("Error encountered playing the ID Alarm sound..." & vbCrLf & "Error details: " & ex.Message, "Play computer audio error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Works like btnSelectIdAlarm_Click but uses mgstrWwvAlarm, My.Settings.WwvAlarm and the WWV
    ''' check box. Cancel keeps the old choice, and an empty name falls back to Default.wav in
    ''' mgstrSoundFilePath.
    ''' </summary>
    Private Sub btnSelectWwvAlarm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelectWwvAlarm.Click
        ' Allows the user to choose a .wav format audio file that will be played when the WWV timer expires
        Try            ' Opens the dialog in the sound file folder.
            Me.dlgOpenFile.InitialDirectory = mgstrSoundFilePath
            If dlgOpenFile.ShowDialog() <> DialogResult.OK Then Exit Sub
            mgstrWwvAlarm = dlgOpenFile.FileName        ' Saves as a global string variable
            If mgstrWwvAlarm = "" Then
                mgstrWwvAlarm = mgstrSoundFilePath & "\Default.wav"
            End If
            Me.chkSoundWwvAlarm.Enabled = True
            My.Settings.WwvAlarm = mgstrWwvAlarm        ' Save to settings to open next time the program starts
            My.Settings.Save()
        Catch ex As Exception
            MessageBox.Show("Error selecting a sound file." & vbCrLf & "Error details: " & ex.Message, "Open file error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Works like the ID test. It checks My.Settings.WwvAlarm but plays mgstrWwvAlarm, and any
    ''' playback exception is shown rather than passed on.
    ''' </summary>
    Private Sub btnTestWwvAlarm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestWwvAlarm.Click
        Try
            If My.Settings.WwvAlarm <> "" Then
                My.Computer.Audio.Play(mgstrWwvAlarm)
            ElseIf My.Settings.WwvAlarm = "" Then
                MessageBox.Show("Test WWV Alarm sound file error!" & vbCrLf & "Please select a sound file first.", "Test alarm failure...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show("Error encountered playing the WWV Alarm sound..." & vbCrLf & "Error details: " & ex.Message, "Play computer audio error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The alarm clock sound picker follows the same steps as the ID and WWV pickers, writing to
    ''' mgstrAlarmClockSound and My.Settings.AlarmClockSound.
    ''' </summary>
    Private Sub btnSetAlarmClockAlarm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSetAlarmClockAlarm.Click
        Try            ' Opens the dialog in the sound file folder.
            Me.dlgOpenFile.InitialDirectory = mgstrSoundFilePath
            If dlgOpenFile.ShowDialog() <> DialogResult.OK Then Exit Sub
            mgstrAlarmClockSound = dlgOpenFile.FileName        ' Saves as a global string variable
            If mgstrAlarmClockSound = "" Then
                mgstrAlarmClockSound = mgstrSoundFilePath & "\Default.wav"
            End If
            Me.chkSoundAlarmClock.Enabled = True
            My.Settings.AlarmClockSound = mgstrAlarmClockSound        ' Save to settings to open next time the program starts
            My.Settings.Save()
        Catch ex As Exception
            MessageBox.Show("Error selecting a sound file." & vbCrLf & "Error details: " & ex.Message, "Open file error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Works like the other tests, for the alarm clock sound.
    ''' </summary>
    Private Sub btnTestAlarmClockAlarm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestAlarmClockAlarm.Click
        Try
            If My.Settings.AlarmClockSound <> "" Then
                My.Computer.Audio.Play(mgstrAlarmClockSound)
            ElseIf My.Settings.AlarmClockSound = "" Then
                MessageBox.Show("Test Alarm Clock sound file error!" & vbCrLf & "Please select a sound file first.", "Test alarm failure...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show("Error encountered playing the Alarm Clock sound..." & vbCrLf & "Error details: " & ex.Message, "Play computer audio error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub


    ' Edit mode for this alarm clock is designed to prevent any overindulgence in spirits...
    ' Hour select ComboBox cboSelectHour ...
    Private Sub cboSelectHour_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSelectHour.KeyDown
        ' Enter is swallowed so it can't commit or move past a box. Focus only moves with Tab,
        ' which raises Leave and Validating, and those events drive the step-by-step entry.
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter Then
            MessageBox.Show("Please press the Tab key to advance the cursor.", "The Enter key will not work here...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Handled = True
        End If

        ' Escape clears the box. Validating then rejects the empty text and puts "1" back, so an
        ' empty hour is never accepted.
        If e.KeyCode = Keys.Escape Then
            cboSelectHour.Text = ""
            e.Handled = True
        End If
    End Sub

    ' Builds the alarm clock target from the selected hour, minutes and AmPm values.
    Private Sub cboSelectHour_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cboSelectHour.Leave
        ' WinForms raises Leave before Validating, so this preview is built from whatever parts
        ' are stored so far. Part way through entry it can show only "7:" until the minutes and
        ' AmPm are chosen.
        mgstrAlarmClockTarget = mgstrAlarmClockHour & mgstrAlarmClockMinutes & mgstrAlarmAmPm
        Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockTarget
    End Sub

    ''' <summary>
    ''' Clearing on a mouse press makes the drop-down open on a blank box. The old value stays in
    ''' mgstrAlarmClockHour until a new item is selected.
    ''' </summary>
    Private Sub cboSelectHour_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cboSelectHour.MouseDown
        cboSelectHour.Text = ""
    End Sub

    ''' <summary>
    ''' Maps the chosen hour to its stored form with a colon, for example "7" becomes "7:". The
    ''' minutes handler later adds digits to it. Text outside "1" to "12" changes neither the
    ''' preview nor mgstrAlarmClockHour.
    ''' </summary>
    Private Sub cboSelectHour_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboSelectHour.SelectedIndexChanged
        If cboSelectHour.Text = "1" Then
            Me.lblShowAlarmClockPreview.Text = "1:"
            mgstrAlarmClockHour = "1:"
        ElseIf cboSelectHour.Text = "2" Then
            Me.lblShowAlarmClockPreview.Text = "2:"
            mgstrAlarmClockHour = "2:"
        ElseIf cboSelectHour.Text = "3" Then
            Me.lblShowAlarmClockPreview.Text = "3:"
            mgstrAlarmClockHour = "3:"
        ElseIf cboSelectHour.Text = "4" Then
            Me.lblShowAlarmClockPreview.Text = "4:"
            mgstrAlarmClockHour = "4:"
        ElseIf cboSelectHour.Text = "5" Then
            Me.lblShowAlarmClockPreview.Text = "5:"
            mgstrAlarmClockHour = "5:"
        ElseIf cboSelectHour.Text = "6" Then
            Me.lblShowAlarmClockPreview.Text = "6:"
            mgstrAlarmClockHour = "6:"
        ElseIf cboSelectHour.Text = "7" Then
            Me.lblShowAlarmClockPreview.Text = "7:"
            mgstrAlarmClockHour = "7:"
        ElseIf cboSelectHour.Text = "8" Then
            Me.lblShowAlarmClockPreview.Text = "8:"
            mgstrAlarmClockHour = "8:"
        ElseIf cboSelectHour.Text = "9" Then
            Me.lblShowAlarmClockPreview.Text = "9:"
            mgstrAlarmClockHour = "9:"
        ElseIf cboSelectHour.Text = "10" Then
            Me.lblShowAlarmClockPreview.Text = "10:"
            mgstrAlarmClockHour = "10:"
        ElseIf cboSelectHour.Text = "11" Then
            Me.lblShowAlarmClockPreview.Text = "11:"
            mgstrAlarmClockHour = "11:"
        ElseIf cboSelectHour.Text = "12" Then
            Me.lblShowAlarmClockPreview.Text = "12:"
            mgstrAlarmClockHour = "12:"
        End If
        ' Yellow on black marks the preview as being edited. cboSelectAmPm_Validating sets it back
        ' to red on the default colour once the time is complete.
        Me.lblShowAlarmClockPreview.BackColor = Color.Black
        Me.lblShowAlarmClockPreview.ForeColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Runs only when Validating did not cancel, so the minutes box unlocks and takes focus only
    ''' after a listed hour is accepted.
    ''' </summary>
    Private Sub cboSelectHour_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelectHour.Validated
        Me.cboSelectMinutes.Enabled = True
        Me.cboSelectMinutes.Focus()
    End Sub

    ''' <summary>
    ''' Any text that isn't a list item, such as "13" or an empty box, cancels the focus change,
    ''' resets the box to "1" and opens the list.
    ''' </summary>
    Private Sub cboSelectHour_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboSelectHour.Validating
        If cboSelectHour.Items.Contains(Me.cboSelectHour.Text) = False Then
            e.Cancel = True
            cboSelectHour.Text = "1"
            cboSelectHour.DroppedDown = True
        ElseIf cboSelectHour.Items.Contains(Me.cboSelectHour.Text) Then
            ' Locking the hour means it can't be changed again until btnResetAlarm_Click
            ' re-enables it, which keeps the entry order fixed.
            Me.cboSelectHour.Enabled = False
        End If
    End Sub

    ' Minute Select ComboBox cboSelectMinutes
    Private Sub cboSelectMinutes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSelectMinutes.KeyDown
        ' The minutes box rejects Enter in the same way as the hour box, so only Tab can move past
        ' it.
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter Then
            MessageBox.Show("Please press the Tab key to advance the cursor.", "The Enter key will not work here...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Handled = True
        End If

        If e.KeyCode = Keys.Escape Then
            cboSelectMinutes.Text = ""
            e.Handled = True
        End If
    End Sub

    ' Builds the alarm clock target from the selected hour, minutes and AmPm values.
    Private Sub cboSelectMinutes_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cboSelectMinutes.Leave
        ' Same as the hour box Leave handler. At this point mgstrAlarmAmPm may still be empty, or
        ' may hold the value restored at load.
        mgstrAlarmClockTarget = mgstrAlarmClockHour & mgstrAlarmClockMinutes & mgstrAlarmAmPm
        Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockTarget
    End Sub

    ' Selects the chosen minutes value depending on what was selected from the ComboBox.
    Private Sub cboSelectMinutes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelectMinutes.SelectedIndexChanged
        ' Adds two-digit minutes to the stored hour for the preview and keeps them in
        ' mgstrAlarmClockMinutes. For example, hour "7:" with "05" shows "7:05". Text outside "00"
        ' to "59" leaves both unchanged.
        If cboSelectMinutes.Text = "00" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "00"
            mgstrAlarmClockMinutes = "00"
        ElseIf cboSelectMinutes.Text = "01" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "01"
            mgstrAlarmClockMinutes = "01"
        ElseIf cboSelectMinutes.Text = "02" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "02"
            mgstrAlarmClockMinutes = "02"
        ElseIf cboSelectMinutes.Text = "03" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "03"
            mgstrAlarmClockMinutes = "03"
        ElseIf cboSelectMinutes.Text = "04" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "04"
            mgstrAlarmClockMinutes = "04"
        ElseIf cboSelectMinutes.Text = "05" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "05"
            mgstrAlarmClockMinutes = "05"
        ElseIf cboSelectMinutes.Text = "06" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "06"
            mgstrAlarmClockMinutes = "06"
        ElseIf cboSelectMinutes.Text = "07" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "07"
            mgstrAlarmClockMinutes = "07"
        ElseIf cboSelectMinutes.Text = "08" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "08"
            mgstrAlarmClockMinutes = "08"
        ElseIf cboSelectMinutes.Text = "09" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "09"
            mgstrAlarmClockMinutes = "09"
        ElseIf cboSelectMinutes.Text = "10" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "10"
            mgstrAlarmClockMinutes = "10"
        ElseIf cboSelectMinutes.Text = "11" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "11"
            mgstrAlarmClockMinutes = "11"
        ElseIf cboSelectMinutes.Text = "12" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "12"
            mgstrAlarmClockMinutes = "12"
        ElseIf cboSelectMinutes.Text = "13" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "13"
            mgstrAlarmClockMinutes = "13"
        ElseIf cboSelectMinutes.Text = "14" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "14"
            mgstrAlarmClockMinutes = "14"
        ElseIf cboSelectMinutes.Text = "15" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "15"
            mgstrAlarmClockMinutes = "15"
        ElseIf cboSelectMinutes.Text = "16" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "16"
            mgstrAlarmClockMinutes = "16"
        ElseIf cboSelectMinutes.Text = "17" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "17"
            mgstrAlarmClockMinutes = "17"
        ElseIf cboSelectMinutes.Text = "18" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "18"
            mgstrAlarmClockMinutes = "18"
        ElseIf cboSelectMinutes.Text = "19" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "19"
            mgstrAlarmClockMinutes = "19"
        ElseIf cboSelectMinutes.Text = "20" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "20"
            mgstrAlarmClockMinutes = "20"
        ElseIf cboSelectMinutes.Text = "21" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "21"
            mgstrAlarmClockMinutes = "21"
        ElseIf cboSelectMinutes.Text = "22" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "22"
            mgstrAlarmClockMinutes = "22"
        ElseIf cboSelectMinutes.Text = "23" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "23"
            mgstrAlarmClockMinutes = "23"
        ElseIf cboSelectMinutes.Text = "24" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "24"
            mgstrAlarmClockMinutes = "24"
        ElseIf cboSelectMinutes.Text = "25" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "25"
            mgstrAlarmClockMinutes = "25"
        ElseIf cboSelectMinutes.Text = "26" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "26"
            mgstrAlarmClockMinutes = "26"
        ElseIf cboSelectMinutes.Text = "27" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "27"
            mgstrAlarmClockMinutes = "27"
        ElseIf cboSelectMinutes.Text = "28" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "28"
            mgstrAlarmClockMinutes = "28"
        ElseIf cboSelectMinutes.Text = "29" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "29"
            mgstrAlarmClockMinutes = "29"
        ElseIf cboSelectMinutes.Text = "30" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "30"
            mgstrAlarmClockMinutes = "30"
        ElseIf cboSelectMinutes.Text = "31" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "31"
            mgstrAlarmClockMinutes = "31"
        ElseIf cboSelectMinutes.Text = "32" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "32"
            mgstrAlarmClockMinutes = "32"
        ElseIf cboSelectMinutes.Text = "33" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "33"
            mgstrAlarmClockMinutes = "33"
        ElseIf cboSelectMinutes.Text = "34" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "34"
            mgstrAlarmClockMinutes = "34"
        ElseIf cboSelectMinutes.Text = "35" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "35"
            mgstrAlarmClockMinutes = "35"
        ElseIf cboSelectMinutes.Text = "36" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "36"
            mgstrAlarmClockMinutes = "36"
        ElseIf cboSelectMinutes.Text = "37" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "37"
            mgstrAlarmClockMinutes = "37"
        ElseIf cboSelectMinutes.Text = "38" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "38"
            mgstrAlarmClockMinutes = "38"
        ElseIf cboSelectMinutes.Text = "39" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "39"
            mgstrAlarmClockMinutes = "39"
        ElseIf cboSelectMinutes.Text = "40" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "40"
            mgstrAlarmClockMinutes = "40"
        ElseIf cboSelectMinutes.Text = "41" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "41"
            mgstrAlarmClockMinutes = "41"
        ElseIf cboSelectMinutes.Text = "42" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "42"
            mgstrAlarmClockMinutes = "42"
        ElseIf cboSelectMinutes.Text = "43" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "43"
            mgstrAlarmClockMinutes = "43"
        ElseIf cboSelectMinutes.Text = "44" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "44"
            mgstrAlarmClockMinutes = "44"
        ElseIf cboSelectMinutes.Text = "45" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "45"
            mgstrAlarmClockMinutes = "45"
        ElseIf cboSelectMinutes.Text = "46" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "46"
            mgstrAlarmClockMinutes = "46"
        ElseIf cboSelectMinutes.Text = "47" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "47"
            mgstrAlarmClockMinutes = "47"
        ElseIf cboSelectMinutes.Text = "48" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "48"
            mgstrAlarmClockMinutes = "48"
        ElseIf cboSelectMinutes.Text = "49" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "49"
            mgstrAlarmClockMinutes = "49"
        ElseIf cboSelectMinutes.Text = "50" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "50"
            mgstrAlarmClockMinutes = "50"
        ElseIf cboSelectMinutes.Text = "51" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "51"
            mgstrAlarmClockMinutes = "51"
        ElseIf cboSelectMinutes.Text = "52" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "52"
            mgstrAlarmClockMinutes = "52"
        ElseIf cboSelectMinutes.Text = "53" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "53"
            mgstrAlarmClockMinutes = "53"
        ElseIf cboSelectMinutes.Text = "54" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "54"
            mgstrAlarmClockMinutes = "54"
        ElseIf cboSelectMinutes.Text = "55" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "55"
            mgstrAlarmClockMinutes = "55"
        ElseIf cboSelectMinutes.Text = "56" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "56"
            mgstrAlarmClockMinutes = "56"
        ElseIf cboSelectMinutes.Text = "57" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "57"
            mgstrAlarmClockMinutes = "57"
        ElseIf cboSelectMinutes.Text = "58" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "58"
            mgstrAlarmClockMinutes = "58"
        ElseIf cboSelectMinutes.Text = "59" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & "59"
            mgstrAlarmClockMinutes = "59"
        End If

    End Sub

    ''' <summary>
    ''' Minutes do their own unlocking here, not in a Validated handler. The AmPm box is enabled and
    ''' focused only for a listed value.
    ''' </summary>
    Private Sub cboSelectMinutes_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles cboSelectMinutes.Validating
        ' Unlisted text cancels the move, resets the box to "00" and opens the list, so minutes
        ' always end up as a listed two-digit value.
        If cboSelectMinutes.Items.Contains(Me.cboSelectMinutes.Text) = False Then
            e.Cancel = True
            Me.cboSelectMinutes.Text = "00"
            Me.cboSelectMinutes.DroppedDown = True
        ElseIf Me.cboSelectMinutes.Items.Contains(Me.cboSelectMinutes.Text) Then
            ' Locking minutes at this point leaves AmPm as the only enabled time box, so the parts
            ' are always taken in hour, minutes, AmPm order.
            Me.cboSelectMinutes.Enabled = False
            Me.cboSelectAmPm.Enabled = True
            Me.cboSelectAmPm.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The AmPm box handles Enter and Escape the same way as the hour and minutes boxes.
    ''' </summary>
    Private Sub cboSelectAmPm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSelectAmPm.KeyDown
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter Then
            MessageBox.Show("Please press the Tab key to advance the cursor.", "The Enter key will not work here...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Handled = True
        End If

        If e.KeyCode = Keys.Escape Then
            cboSelectAmPm.Text = ""
            e.Handled = True
        End If
    End Sub

    ' Builds the alarm clock target from the selected hour, minutes and AmPm values.
    Private Sub cboSelectAmPm_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cboSelectAmPm.Leave
        ' Leave comes before Validating, so this target includes the AM or PM part, for example
        ' "7:05 AM". cboSelectAmPm_Validating then replaces it with the time alone before saving.
        mgstrAlarmClockTarget = mgstrAlarmClockHour & mgstrAlarmClockMinutes & mgstrAlarmAmPm
        Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockTarget
    End Sub

    ''' <summary>
    ''' Clears the text on a mouse press so the list opens on a blank box. mgstrAlarmAmPm keeps its
    ''' earlier value until an item is picked.
    ''' </summary>
    Private Sub cboSelectAmPm_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cboSelectAmPm.MouseDown
        cboSelectAmPm.Text = ""
    End Sub

    ''' <summary>
    ''' The stored AM or PM value has a leading space, so joining it gives "7:05 PM". Choosing
    ''' either value is what first enables the start check box.
    ''' </summary>
    Private Sub cboSelectAmPm_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboSelectAmPm.SelectedIndexChanged
        If cboSelectAmPm.Text = "AM" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & mgstrAlarmClockMinutes & " AM"
            mgstrAlarmAmPm = " AM"
            Me.chkStartAlarmClock.Enabled = True
        ElseIf cboSelectAmPm.Text = "PM" Then
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & mgstrAlarmClockMinutes & " PM"
            mgstrAlarmAmPm = " PM"
            Me.chkStartAlarmClock.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Accepts typed shortcuts before the list check. "A" or "a" becomes "AM", and "P" or "p"
    ''' becomes "PM", so the list test below sees a full item.
    ''' </summary>
    Private Sub cboSelectAmPm_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles cboSelectAmPm.Validating
        If cboSelectAmPm.Text = "A" Then
            cboSelectAmPm.Text = "AM"
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & mgstrAlarmClockMinutes & " AM"
            mgstrAlarmAmPm = " AM"
            Me.chkStartAlarmClock.Enabled = True
        ElseIf cboSelectAmPm.Text = "a" Then
            cboSelectAmPm.Text = "AM"
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & mgstrAlarmClockMinutes & " AM"
            mgstrAlarmAmPm = " AM"
            Me.chkStartAlarmClock.Enabled = True
        ElseIf cboSelectAmPm.Text = "P" Then
            cboSelectAmPm.Text = "PM"
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & mgstrAlarmClockMinutes & " PM"
            mgstrAlarmAmPm = " PM"
            Me.chkStartAlarmClock.Enabled = True
        ElseIf cboSelectAmPm.Text = "p" Then
            cboSelectAmPm.Text = "PM"
            Me.lblShowAlarmClockPreview.Text = mgstrAlarmClockHour & mgstrAlarmClockMinutes & " PM"
            mgstrAlarmAmPm = " PM"
            Me.chkStartAlarmClock.Enabled = True
        End If

        ' Any other text that isn't listed cancels the move, resets the box to "AM" and opens the
        ' list.
        If cboSelectAmPm.Items.Contains(Me.cboSelectAmPm.Text) = False Then
            e.Cancel = True
            Me.cboSelectAmPm.Text = "AM"
            Me.cboSelectAmPm.DroppedDown = True
        ElseIf Me.cboSelectMinutes.Items.Contains(Me.cboSelectMinutes.Text) Then
            Me.lblShowAlarmClockPreview.BackColor = System.Windows.Forms.Control.DefaultBackColor
            Me.lblShowAlarmClockPreview.ForeColor = System.Drawing.Color.Red
            ' The target saved to settings leaves out AM or PM. For example "7:" & "05" gives
            ' "7:05", and " PM" is saved separately as AlarmClockAmPm. frmOptions_Load joins the
            ' two again for the preview.
            mgstrAlarmClockTarget = mgstrAlarmClockHour & mgstrAlarmClockMinutes
            My.Settings.AlarmClockTarget = mgstrAlarmClockTarget                ' Save to the settings
            My.Settings.AlarmClockAmPm = mgstrAlarmAmPm
            My.Settings.Save()
            ' With a full time saved, the main menu's start item is enabled again, and focus moves
            ' to the start check box so Tab leads straight to starting the alarm.
            frmMain.mnuToolsStartAlarmClock.Enabled = True
            Me.chkStartAlarmClock.Enabled = True
            Me.chkStartAlarmClock.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Both branches unlock the hour box and relock minutes and AmPm, so entry restarts from the
    ''' hour. A running alarm clock is first passed through the main form's start handler, just as a
    ''' click on its checked menu item would do.
    ''' </summary>
    Private Sub btnResetAlarm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnResetAlarm.Click
        ' The main menu item's Checked state is what tells this form whether the alarm clock is
        ' running.
        If frmMain.mnuToolsStartAlarmClock.Checked = True Then
            frmMain.mnuToolsStartAlarmClock_Click(sender, e)
            Me.cboSelectMinutes.Enabled = False
            Me.cboSelectAmPm.Enabled = False
            Me.cboSelectHour.Enabled = True
            Me.cboSelectHour.DroppedDown = True
            ' Setting the text to "1" gives the hour box a listed value, so a Tab straight away
            ' passes Validating.
            Me.cboSelectHour.Text = "1"
        ElseIf frmMain.mnuToolsStartAlarmClock.Checked = False Then
            ' Nothing is running, so only the entry boxes are reset. The saved target and AmPm
            ' settings stay as they are until a new time is validated.
            Me.cboSelectMinutes.Enabled = False
            Me.cboSelectAmPm.Enabled = False
            Me.cboSelectHour.Enabled = True
            Me.cboSelectHour.DroppedDown = True
            Me.cboSelectHour.Text = "1"
        End If
    End Sub

End Class
