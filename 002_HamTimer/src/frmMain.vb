' Drives the main clock window: tmrClock fills the local and UTC time and date fields and writes
' the current local minute, as two digits, into the hidden txtMonitor box, which the WWV and
' ten-minute ID logic read as their clock. Three reminders keep a target DateTime in module
' variables and show the time left as mm:ss in the status bar on each tick: a repeating ID
' countdown (tmrId), an ID countdown that first waits for a minute ending in zero (tmrMonitor,
' then tmrIdTens), and a WWV countdown aimed at minute 16 of the hour (tmrWwv). At zero each one
' plays its sound and/or flashes the window, then sets a new target and restarts. An alarm clock
' (tmrAlarmClock) compares the displayed local time text with a saved target and fires once per
' arming. Load reads size, colours, sound files and start-at-launch choices from My.Settings and
' enables tmrClock only at the end, while the menu handlers write each change back and save at
' once.
Imports System.Threading
Imports System.Windows.Forms
Public Class frmMain

    ''' <summary>
    ''' Disposes every timer this form owns so that no Tick handler runs against a closing form,
    ''' then records where the window sits. When the form is minimised or maximised, Location is not
    ''' its normal-state position, so RestoreBounds.Location is stored instead; Load puts the form
    ''' back there with StartPosition set to Manual.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tmrClock.Dispose()
        tmrId.Dispose()
        tmrIdTens.Dispose()
        tmrWwv.Dispose()
        tmrAlarmClock.Dispose()
        tmrMonitor.Dispose()
        ' Height and Width are read from the saved settings here, not written to them; the window
        ' size reaches the settings only through ResizeEnd and the View and manual-size menu
        ' handlers.
        Me.Height = My.Settings.WindowHeight
        Me.Width = My.Settings.WindowWidth
        My.Settings.MainWindowXY = If(Me.WindowState = FormWindowState.Normal, Me.Location, Me.RestoreBounds.Location)
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Restores, in order, the window position, the size preset or manual size, the sound file
    ''' names, the start-at-launch timers, the colours and the time zone display, and enables
    ''' tmrClock last. Until tmrClock has ticked, the time fields and txtMonitor are empty, which is
    ''' why the start-at-launch paths run tmrClock_Tick themselves.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Restore Window Position
        ' Mono centres a CenterScreen form after Load, which would undo the restored position.
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = My.Settings.MainWindowXY

        'Get Path for sound files
        mgstrSoundFilePath = mgstrAppPath & "\Sounds"
        ' On Error Resume Next stays in force for the rest of Load, so any later run-time error in
        ' this procedure is skipped and execution carries on with the next statement, not only a
        ' failure to create the Sounds folder.
        On Error Resume Next
        ' CreateDirectory returns without error when the folder already exists, so this can run on
        ' every start.
        System.IO.Directory.CreateDirectory(mgstrSoundFilePath)

        'Sort the result back to bottom
        lblUtcDate.SendToBack()
        txtUtcDate.SendToBack()
        lbl24HrLocalTime.SendToBack()
        txt24LocalTime.SendToBack()
        lblLocalTime.SendToBack()
        txtLocalTime.SendToBack()
        lblLocalDate.SendToBack()
        txtLocalDate.SendToBack()

        'Set Form Title to Application Title and Revision
        Me.Text = "HamTimer " & mgstrAppRev

        'Hide the Monitor Timer
        txtMonitor.Visible = False

        'Hide the Debug Menu
        mnuToolsConvertDebug.Visible = False

        'Manual Window Sizing
        If My.Settings.ManualWindowSize = True Then
            ' Manual size mode: the form becomes sizable, and every View preset is unchecked and
            ' disabled so none can be picked over the user's own size. The size last saved by
            ' ResizeEnd is applied, and the GoTo skips the preset matching below.
            mnuWindowManualWindowSize.Checked = True

            ' Sizable lets the user drag the border; the preset branch uses Fixed3D instead, so a
            ' preset size cannot be dragged away.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

            mnuViewDefault.Checked = False
            mnuViewDefault.Enabled = False

            mnuViewUtcMini.Checked = False
            mnuViewUtcMini.Enabled = False

            mnuViewUtcTime.Checked = False
            mnuViewUtcTime.Enabled = False

            mnuViewUtcTimeDate.Checked = False
            mnuViewUtcTimeDate.Enabled = False

            mnuViewUtcLocalTimes.Checked = False
            mnuViewUtcLocalTimes.Enabled = False

            Me.Height = My.Settings.WindowHeight
            Me.Width = My.Settings.WindowWidth
            GoTo SkipWindowSize
        End If
        'View Menu
        If My.Settings.ManualWindowSize = False Then

            mnuWindowManualWindowSize.Checked = False

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D

            ' Only an exact height and width pair from one of the five View presets checks that
            ' preset, the same pairs the View handlers save: 184 by 335 Default, 105 by 155 UTC
            ' Mini, 105 by 335 UTC Time, 131 by 335 UTC Time and Date, 158 by 335 UTC and Local
            ' Times. For example a saved 131 by 335 checks UTC Time and Date only.
            If My.Settings.WindowHeight = 184 And My.Settings.WindowWidth = 335 Then
                Me.Height = 184
                Me.Width = 335

                mnuViewDefault.Checked = True

                mnuViewUtcMini.Checked = False

                mnuViewUtcTime.Checked = False

                mnuViewUtcTimeDate.Checked = False

                mnuViewUtcLocalTimes.Checked = False

            ElseIf My.Settings.WindowHeight = 105 And My.Settings.WindowWidth = 155 Then
                Me.Height = 105
                Me.Width = 155

                mnuViewDefault.Checked = False

                mnuViewUtcMini.Checked = True

                mnuViewUtcTime.Checked = False

                mnuViewUtcTimeDate.Checked = False

                mnuViewUtcLocalTimes.Checked = False
            ElseIf My.Settings.WindowHeight = 105 And My.Settings.WindowWidth = 335 Then
                Me.Height = 105
                Me.Width = 335

                mnuViewDefault.Checked = False

                mnuViewUtcMini.Checked = False

                mnuViewUtcTime.Checked = True

                mnuViewUtcTimeDate.Checked = False

                mnuViewUtcLocalTimes.Checked = False
            ElseIf My.Settings.WindowHeight = 131 And My.Settings.WindowWidth = 335 Then
                Me.Height = 131
                Me.Width = 335

                mnuViewDefault.Checked = False

                mnuViewUtcMini.Checked = False

                mnuViewUtcTime.Checked = False

                mnuViewUtcTimeDate.Checked = True

                mnuViewUtcLocalTimes.Checked = False
            ElseIf My.Settings.WindowHeight = 158 And My.Settings.WindowWidth = 335 Then
                Me.Height = 158
                Me.Width = 335

                mnuViewDefault.Checked = False

                mnuViewUtcMini.Checked = False

                mnuViewUtcTime.Checked = False

                mnuViewUtcTimeDate.Checked = False

                mnuViewUtcLocalTimes.Checked = True
            Else
                ' Any other saved size, including 0 from settings never written, falls back to the
                ' 184 by 335 default with no preset checked.
                If My.Settings.WindowHeight = 0 Then
                    Me.Height = 184
                    Me.Width = 335

                    mnuViewDefault.Checked = False

                    mnuViewUtcMini.Checked = False

                    mnuViewUtcTime.Checked = False

                    mnuViewUtcTimeDate.Checked = False

                    mnuViewUtcLocalTimes.Checked = False
                Else
                    Me.Height = 184
                    Me.Width = 335

                    mnuViewDefault.Checked = False

                    mnuViewUtcMini.Checked = False

                    mnuViewUtcTime.Checked = False

                    mnuViewUtcTimeDate.Checked = False

                    mnuViewUtcLocalTimes.Checked = False
                End If
            End If
        End If
SkipWindowSize:

        'Setup the sound filenames
        mgstrIdAlarm = My.Settings.IdAlarm
        mgstrWwvAlarm = My.Settings.WwvAlarm
        mgstrCustomAlarm = My.Settings.CustomAlarm
        mgstrAlarmClockSound = My.Settings.AlarmClockSound
        'Set public variables from settings file
        mgstrAlarmClockTarget = My.Settings.AlarmClockTarget
        mgstrAlarmAmPm = My.Settings.AlarmClockAmPm
        ' The ID interval in minutes is read once here; SetupIdTimer and SetupIdTimerTens both
        ' count down from this value.
        mgdblIdInterval = My.Settings.IdInterval

        'ID Reminder Timer
        If My.Settings.IdStartLaunch = True Then
            ' Runs the same handler as the menu click; because the menu starts unchecked, the call
            ' arms the ID reminder.
            mnuToolsStartId_Click(sender, e)
            GoTo SkipShowIdTimer
        End If
SkipShowIdTimer:

        'WWV Reminder Timer
        If My.Settings.WwvStartLaunch = True Then
            ' Runs the same handler as the menu click, which arms the WWV reminder while its menu
            ' item is unchecked.
            mnuToolsStartWwv_Click(sender, e)
            GoTo SkipShowWwvTimer
        End If
SkipShowWwvTimer:

        'Enable Alarm Clock if Set
        If My.Settings.AlarmClockTarget <> "" Then
            ' The alarm menu ends enabled only when both a target time and an AM/PM text are
            ' saved; the second test runs after the first and overrides it, so a target with an
            ' empty AM/PM ends disabled.
            mnuToolsStartAlarmClock.Enabled = True
        End If
        If My.Settings.AlarmClockTarget = "" Or My.Settings.AlarmClockAmPm = "" Then
            mnuToolsStartAlarmClock.Enabled = False
        End If

        'View Preferences
        If My.Settings.UtcLblColor = Nothing Then
            ' A Color compared with Nothing tests for the empty colour, so a colour that was never
            ' saved leaves the designer's colour in place; the same test guards each colour
            ' setting below.
            GoTo SkipUtcLabelColor
        Else
            Me.lblUtcTime.ForeColor = My.Settings.UtcLblColor
            Me.lblUtcLocalTime.ForeColor = My.Settings.UtcLblColor
            Me.lblUtcDate.ForeColor = My.Settings.UtcLblColor
        End If
SkipUtcLabelColor:

        If My.Settings.UtcTimeColor = Nothing Then
            GoTo SkipUtcTimeColor
        Else
            Me.txtUtcTime.ForeColor = My.Settings.UtcTimeColor
            Me.txtUtcLocalTime.ForeColor = My.Settings.UtcTimeColor
            Me.txtUtcDate.ForeColor = My.Settings.UtcTimeColor
        End If
SkipUtcTimeColor:

        If My.Settings.UtcBackColor = Nothing Then
            GoTo SkipUtcBackColor
        Else
            Me.txtUtcTime.BackColor = My.Settings.UtcBackColor
            Me.txtUtcLocalTime.BackColor = My.Settings.UtcBackColor
            Me.txtUtcDate.BackColor = My.Settings.UtcBackColor
        End If
SkipUtcBackColor:

        If My.Settings.LocalLblColor = Nothing Then
            GoTo SkipLocalLabelColor
        Else
            Me.lbl24HrLocalTime.ForeColor = My.Settings.LocalLblColor
            Me.lblLocalTime.ForeColor = My.Settings.LocalLblColor
            Me.lblLocalDate.ForeColor = My.Settings.LocalLblColor
        End If
SkipLocalLabelColor:

        If My.Settings.LocalTimeColor = Nothing Then
            GoTo SkipLocalTimeColor
        Else
            Me.txt24LocalTime.ForeColor = My.Settings.LocalTimeColor
            Me.txtLocalTime.ForeColor = My.Settings.LocalTimeColor
            Me.txtLocalDate.ForeColor = My.Settings.LocalTimeColor
        End If
SkipLocalTimeColor:

        If My.Settings.LocalBackColor = Nothing Then
            GoTo SkipLocalBackColor
        Else
            Me.txt24LocalTime.BackColor = My.Settings.LocalBackColor
            Me.txtLocalTime.BackColor = My.Settings.LocalBackColor
            Me.txtLocalDate.BackColor = My.Settings.LocalBackColor
        End If
SkipLocalBackColor:


        If My.Settings.LocalLblBackColor = Nothing Then
            GoTo SkipLocalLblBackColor
        Else
            ' The saved label background is copied into a module variable here; arming the alarm
            ' reads My.Settings.LocalLblBackColor itself.
            mgLocallblBackColor = My.Settings.LocalLblBackColor
        End If
SkipLocalLblBackColor:



        'Time Zone Code
        If My.Settings.ShowTimeZone = True Then
            ' The menu check and both status bar offset labels follow ShowTimeZone, the same three
            ' items the toggle handler keeps in step.
            mnuViewToggleTimeZone.Checked = True
            stalblUtcOffset.Visible = True
            stalblShowUtcOffset.Visible = True
        ElseIf My.Settings.ShowTimeZone = False Then
            mnuViewToggleTimeZone.Checked = False
            stalblUtcOffset.Visible = False
            stalblShowUtcOffset.Visible = False
        End If

        'Sets up calling of the help file. 
        hlpHelp.HelpNamespace = mgstrAppPath & "\HamTimer.chm"


        'Run to initialize changes made to the forms
        DisplayCurrentOffset()
        ' DisplayCurrentOffset must run first, because LoadCurrentOffset parses the label text
        ' that it writes.
        LoadCurrentOffset()

        'Enable the clock
        tmrClock.Enabled = True

    End Sub

    ''' <summary>
    ''' Fires when the user finishes dragging the border, not when code sets Height or Width. The
    ''' saved pair is what manual mode restores on the next Load, and with manual mode off a pair
    ''' that happens to equal a preset makes Load check that preset.
    ''' </summary>
    Private Sub frmMain_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        '''added Feb 11 2011 fix resize issue
        My.Settings.WindowHeight = Me.Height
        My.Settings.WindowWidth = Me.Width
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Double-clicking the menu strip shows or hides the minute box the reminders read, together
    ''' with the debug menu item; the two always change together.
    ''' </summary>
    Private Sub mnuMenu_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMenu.DoubleClick
        If txtMonitor.Visible = False Then
            txtMonitor.Visible = True
            txtMonitor.Top = -1
            mnuToolsConvertDebug.Visible = True
        ElseIf txtMonitor.Visible = True Then
            txtMonitor.Visible = False
            txtMonitor.Top = 0
            mnuToolsConvertDebug.Visible = False
        End If
    End Sub

    'File Menu
    Private Sub mnuFileOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOptions.Click
        ' ShowDialog keeps the options window modal, so this form waits until it closes.
        frmOptions.ShowDialog()
    End Sub

    'Preferences Menu - Reset the Colors to Defaults
    Private Sub mnuFilePreferencesResetUtcDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePreferencesResetUtcDefaults.Click
        ' Puts the UTC fields back to black labels and yellow text on a black background, both on
        ' screen and in the settings.
        lblUtcTime.ForeColor = Color.Black
        lblUtcLocalTime.ForeColor = Color.Black
        lblUtcDate.ForeColor = Color.Black
        txtUtcTime.ForeColor = Color.Yellow
        txtUtcLocalTime.ForeColor = Color.Yellow
        txtUtcDate.ForeColor = Color.Yellow
        txtUtcTime.BackColor = Color.Black
        txtUtcLocalTime.BackColor = Color.Black
        txtUtcDate.BackColor = Color.Black

        My.Settings.UtcLblColor = Color.Black
        My.Settings.UtcTimeColor = Color.Yellow
        My.Settings.UtcBackColor = Color.Black
        My.Settings.Save()
    End Sub
    Private Sub mnuFilePreferencesUtcLabelColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePreferencesUtcLabelColor.Click
        ' Cancel leaves the labels and the setting unchanged; Save runs either way. The other
        ' colour handlers below follow the same pattern.
        If colordlgColor.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
        Else
            lblUtcTime.ForeColor = colordlgColor.Color
            lblUtcLocalTime.ForeColor = colordlgColor.Color
            lblUtcDate.ForeColor = colordlgColor.Color
            My.Settings.UtcLblColor = colordlgColor.Color
        End If
        My.Settings.Save()
    End Sub

    Private Sub mnuFilePreferencesUtcTimeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePreferencesUtcTimeColor.Click
        If colordlgColor.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
        Else
            txtUtcTime.ForeColor = colordlgColor.Color
            txtUtcLocalTime.ForeColor = colordlgColor.Color
            txtUtcDate.ForeColor = colordlgColor.Color
            My.Settings.UtcTimeColor = colordlgColor.Color
        End If
        My.Settings.Save()
    End Sub
    Private Sub mnuFilePreferencesUtcTimeBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePreferencesUtcTimeBackground.Click
        If (colordlgColor.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
        Else
            txtUtcTime.BackColor = colordlgColor.Color
            txtUtcLocalTime.BackColor = colordlgColor.Color
            txtUtcDate.BackColor = colordlgColor.Color
            My.Settings.UtcBackColor = colordlgColor.Color
        End If
        My.Settings.Save()
    End Sub
    Private Sub mnuFilePreferencesResetLocalDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePreferencesResetLocalDefaults.Click
        ' Same defaults as the UTC reset: black labels and yellow text on black for the three
        ' local fields.
        lbl24HrLocalTime.ForeColor = Color.Black
        lblLocalTime.ForeColor = Color.Black
        lblLocalDate.ForeColor = Color.Black
        txt24LocalTime.ForeColor = Color.Yellow
        txtLocalTime.ForeColor = Color.Yellow
        txtLocalDate.ForeColor = Color.Yellow
        txt24LocalTime.BackColor = Color.Black
        txtLocalTime.BackColor = Color.Black
        txtLocalDate.BackColor = Color.Black

        My.Settings.LocalLblColor = Color.Black
        My.Settings.LocalTimeColor = Color.Yellow
        My.Settings.LocalBackColor = Color.Black
        My.Settings.Save()
    End Sub
    Private Sub mnuFilePreferencesLocalLabelColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePreferencesLocalLabelColor.Click
        If colordlgColor.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
        Else
            lbl24HrLocalTime.ForeColor = colordlgColor.Color
            lblLocalTime.ForeColor = colordlgColor.Color
            lblLocalDate.ForeColor = colordlgColor.Color
            My.Settings.LocalLblColor = colordlgColor.Color
        End If
        My.Settings.Save()
    End Sub
    Private Sub mnuFilePreferencesLocalTimeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePreferencesLocalTimeColor.Click
        If colordlgColor.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
        Else
            txt24LocalTime.ForeColor = colordlgColor.Color
            txtLocalTime.ForeColor = colordlgColor.Color
            txtLocalDate.ForeColor = colordlgColor.Color
            My.Settings.LocalTimeColor = colordlgColor.Color
        End If
        My.Settings.Save()
    End Sub
    Private Sub mnuFilePreferencesLocalTimeBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePreferencesLocalTimeBackground.Click
        If (colordlgColor.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
        Else
            txt24LocalTime.BackColor = colordlgColor.Color
            txtLocalTime.BackColor = colordlgColor.Color
            txtLocalDate.BackColor = colordlgColor.Color
            My.Settings.LocalBackColor = colordlgColor.Color
        End If
        My.Settings.Save()
    End Sub
    Private Sub mnuFilePreferencesLocalLabelBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePreferencesLocalLabelBackColor.Click

        ''apply the new background to the label right away only while the alarm is on
        If mnuToolsStartAlarmClock.Checked = True Then
            ' While the alarm is armed the new colour shows at once on lblLocalTime and is also
            ' stored.
            If (colordlgColor.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
            Else
                lblLocalTime.BackColor = colordlgColor.Color
                My.Settings.LocalLblBackColor = colordlgColor.Color
            End If
        ElseIf mnuToolsStartAlarmClock.Checked = False Then

            ' With the alarm off only the setting changes; mnuToolsStartAlarmClock_Click applies
            ' it to lblLocalTime the next time the alarm is armed.
            If (colordlgColor.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
            Else
                My.Settings.LocalLblBackColor = colordlgColor.Color
            End If

        End If
        My.Settings.Save()
    End Sub
    Private Sub MnuFilePreferencesResetTimeLabelBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFilePreferencesResetTimeLabelBackground.Click
        ' Only the stored colour changes; an armed alarm keeps its current label colour until it
        ' is next armed.
        My.Settings.LocalLblBackColor = Color.LightCoral
        My.Settings.Save()
    End Sub


    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        ' Close raises FormClosing, which disposes the timers and saves the window position.
        Me.Close()
    End Sub

    'View Menu 
    Private Sub mnuViewDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewDefault.Click
        ' Each View preset checks only itself, applies a fixed size and saves it, so Load can
        ' recognise the same pair on the next start; this one is the 184 by 335 default.
        mnuViewDefault.Checked = True

        mnuViewUtcMini.Checked = False

        mnuViewUtcTime.Checked = False

        mnuViewUtcTimeDate.Checked = False

        mnuViewUtcLocalTimes.Checked = False

        Me.Height = 184
        Me.Width = 335

        My.Settings.WindowHeight = 184
        My.Settings.WindowWidth = 335
        My.Settings.Save()

    End Sub
    Private Sub mnuViewUtcMini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewUtcMini.Click
        ' UTC Mini preset, 105 by 155, the only one narrower than 335.
        mnuViewDefault.Checked = False

        mnuViewUtcMini.Checked = True

        mnuViewUtcTime.Checked = False

        mnuViewUtcTimeDate.Checked = False

        mnuViewUtcLocalTimes.Checked = False

        Me.Height = 105
        Me.Width = 155

        My.Settings.WindowHeight = 105
        My.Settings.WindowWidth = 155
        My.Settings.Save()

    End Sub
    Private Sub mnuViewUtcTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewUtcTime.Click
        ' UTC Time preset, 105 by 335.
        mnuViewDefault.Checked = False

        mnuViewUtcMini.Checked = False

        mnuViewUtcTime.Checked = True

        mnuViewUtcTimeDate.Checked = False

        mnuViewUtcLocalTimes.Checked = False

        Me.Height = 105
        Me.Width = 335

        My.Settings.WindowHeight = 105
        My.Settings.WindowWidth = 335
        My.Settings.Save()

    End Sub
    Private Sub mnuViewUtcTimeDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewUtcTimeDate.Click
        ' UTC Time and Date preset, 131 by 335.
        mnuViewDefault.Checked = False

        mnuViewUtcMini.Checked = False

        mnuViewUtcTime.Checked = False

        mnuViewUtcTimeDate.Checked = True

        mnuViewUtcLocalTimes.Checked = False

        Me.Height = 131
        Me.Width = 335

        My.Settings.WindowHeight = 131
        My.Settings.WindowWidth = 335
        My.Settings.Save()

    End Sub
    Private Sub mnuViewUtcLocalTimes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewUtcLocalTimes.Click
        ' UTC and Local Times preset, 158 by 335.
        mnuViewDefault.Checked = False

        mnuViewUtcMini.Checked = False

        mnuViewUtcTime.Checked = False

        mnuViewUtcTimeDate.Checked = False

        mnuViewUtcLocalTimes.Checked = True

        Me.Height = 158
        Me.Width = 335

        My.Settings.WindowHeight = 158
        My.Settings.WindowWidth = 335
        My.Settings.Save()

    End Sub
    Private Sub mnuViewToggleTimeZone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewToggleTimeZone.Click

        ' Flips the menu check, shows or hides both offset labels and saves the choice, which Load
        ' reads back.
        If mnuViewToggleTimeZone.Checked = False Then
            mnuViewToggleTimeZone.Checked = True
            stalblUtcOffset.Visible = True
            stalblShowUtcOffset.Visible = True
            My.Settings.ShowTimeZone = True
            My.Settings.Save()

        ElseIf mnuViewToggleTimeZone.Checked = True Then
            mnuViewToggleTimeZone.Checked = False
            stalblUtcOffset.Visible = False
            stalblShowUtcOffset.Visible = False
            My.Settings.ShowTimeZone = False
            My.Settings.Save()

        End If

    End Sub
    ''' <summary>
    ''' Toggles the ID reminder through two separate blocks that run in order: the first handles the
    ''' repeating countdown when IdEnableNow is set, the second the mode that waits for a minute
    ''' ending in zero when IdTens is set. Each block flips mnuToolsStartId.Checked and reads the
    ''' value left by the block before it. An error in the first block is shown and the second still
    ''' runs.
    ''' </summary>
    Private Sub mnuToolsStartId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsStartId.Click
        Try

            If My.Settings.IdEnableNow = True Then

                If mnuToolsStartId.Checked = False Then
                    mnuToolsStartId.Checked = True

                    btnStartId.BackColor = Color.Green

                    ' SetupIdTimer sets the target and starts tmrId, so tmrId_Tick begins counting
                    ' down.
                    SetupIdTimer()

                    ' At launch Load calls this before tmrClock is enabled, so the timer is
                    ' stopped, one clock tick is run by hand to fill the time fields, and the
                    ' target is set again from a fresh Now.
                    If My.Settings.IdStartLaunch = True Then
                        tmrId.Stop()
                        tmrClock_Tick(sender, e)
                        SetupIdTimer()
                    End If

                ElseIf mnuToolsStartId.Checked = True Then
                    mnuToolsStartId.Checked = False
                    ' Both tmrId and tmrMonitor stop, so neither the countdown nor a pending wait
                    ' can fire after the reminder is switched off.
                    tmrId.Stop()
                    tmrMonitor.Stop()

                    ' Switching off re-enables the Options dialog's timer and interval groups and
                    ' returns the status and button to default colours.
                    frmOptions.grpOptionsTimer.Enabled = True
                    frmOptions.grpOptionsIdInterval.Enabled = True

                    stalblShowIdTimerStatus.BackColor = Control.DefaultBackColor
                    stalblShowIdTimerStatus.Text = "OFF"
                    btnStartId.BackColor = Control.DefaultBackColor
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Error starting ID Reminder timer." & vbNewLine & "Error was: " & ex.Message, "Error starting timer...")
        End Try

        Try

            '''Do the multiple ID setup if enabled'''

            If My.Settings.IdTens = True Then

                If mnuToolsStartId.Checked = False Then
                    mnuToolsStartId.Checked = True

                    ' Standby stays in the status until tmrMonitor sees a minute ending in zero
                    ' and hands over to tmrIdTens.
                    stalblShowIdTimerStatus.Text = "Standby"
                    btnStartId.BackColor = Color.Green

                    tmrMonitor.Start()

                    ' At launch txtMonitor is still empty, so one clock tick is run by hand to
                    ' give tmrMonitor a minute to compare.
                    If My.Settings.IdStartLaunch = True Then
                        tmrIdTens.Stop()
                        tmrClock_Tick(sender, e)
                    End If

                ElseIf mnuToolsStartId.Checked = True Then
                    mnuToolsStartId.Checked = False

                    ' Both the wait and the countdown stop, so neither can start or sound an alarm
                    ' afterwards.
                    tmrIdTens.Stop()
                    tmrMonitor.Stop()

                    frmOptions.grpOptionsTimer.Enabled = True
                    frmOptions.grpOptionsIdInterval.Enabled = True

                    stalblShowIdTimerStatus.BackColor = Control.DefaultBackColor
                    stalblShowIdTimerStatus.Text = "OFF"
                    btnStartId.BackColor = Control.DefaultBackColor
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Error starting ID Reminder timer." & vbNewLine & "Error was: " & ex.Message, "Error starting timer...")
        End Try

    End Sub
    Private Sub mnuToolsStartWwv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsStartWwv.Click

        ' Toggles the WWV reminder; turning it on computes the countdown to the next minute 16
        ' from the current minute.
        If mnuToolsStartWwv.Checked = False Then
            mnuToolsStartWwv.Checked = True

            btnStartWwv.BackColor = Color.Green

            SetupWwvTimer()

            ' At launch txtMonitor is still empty because tmrClock has not ticked, so the first
            ' SetupWwvTimer call matches no minute and reuses the previous count; the hand-run
            ' clock tick fills txtMonitor and the second call computes the real target.
            If My.Settings.WwvStartLaunch = True Then
                tmrWwv.Stop()
                tmrClock_Tick(sender, e)
                SetupWwvTimer()
            End If

        ElseIf mnuToolsStartWwv.Checked = True Then
            mnuToolsStartWwv.Checked = False
            ' Stopping tmrWwv ends the countdown; the status returns to OFF with the default
            ' colour.
            tmrWwv.Stop()
            stalblShowWwvStatus.BackColor = Control.DefaultBackColor
            stalblShowWwvStatus.Text = "OFF"
            btnStartWwv.BackColor = Control.DefaultBackColor
        End If
    End Sub
    ''' <summary>
    ''' Arming shows the target in the title bar and in a tooltip on lblLocalTime, colours that
    ''' label with the saved background, locks the Options hour choice and starts tmrAlarmClock,
    ''' which disarms itself after firing. Disarming puts the title, colour and hour choice back.
    ''' </summary>
    Public Sub mnuToolsStartAlarmClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsStartAlarmClock.Click


        If mnuToolsStartAlarmClock.Checked = False Then
            mnuToolsStartAlarmClock.Checked = True

            ' The target and AM/PM are joined with no space, so 7:30 and PM give "HamTimer - Alarm
            ' Set To: 7:30PM".
            Me.Text = "HamTimer" & " - Alarm Set To: " & mgstrAlarmClockTarget & mgstrAlarmAmPm

            lblLocalTime.BackColor = My.Settings.LocalLblBackColor

            ToolTip1.SetToolTip(lblLocalTime, mgstrAlarmClockTarget & mgstrAlarmAmPm)
            ' The hour choice stays locked while armed, so the target matched by
            ' tmrAlarmClock_Tick does not change under it.
            frmOptions.cboSelectHour.Enabled = False
            tmrAlarmClock.Start()
        ElseIf mnuToolsStartAlarmClock.Checked = True Then
            mnuToolsStartAlarmClock.Checked = False
            Me.Text = "HamTimer " & mgstrAppRev
            lblLocalTime.BackColor = Control.DefaultBackColor
            frmOptions.cboSelectHour.Enabled = True

            tmrAlarmClock.Dispose()
        End If
    End Sub

    Private Sub mnuToolsConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsConvert.Click
        frmConvert.ShowDialog()
    End Sub
    'Debug Menu
    Private Sub mnuToolsConvertDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsConvertDebug.Click
        ' mgblnDebug is a module-wide flag; this item is only visible after double-clicking the
        ' menu strip.
        If mnuToolsConvertDebug.Checked = False Then
            mnuToolsConvertDebug.Checked = True
            mgblnDebug = True
        ElseIf mnuToolsConvertDebug.Checked = True Then
            mnuToolsConvertDebug.Checked = False
            mgblnDebug = False
        End If
    End Sub

    'Window Menu
    Private Sub mnuWindowOpenCustomTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowOpenCustomTimer.Click
        ' The return value of openCustomTimer is not used here.
        openCustomTimer()
    End Sub
    ''' <summary>
    ''' Turning manual mode on makes the form sizable, disables the View presets and applies the
    ''' last saved size. Turning it off returns to the fixed 184 by 335 default with Default checked
    ''' and the presets enabled. The choice is saved either way, and Load reads it to pick the same
    ''' path on the next start.
    ''' </summary>
    Private Sub mnuWindowManualWindowSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowManualWindowSize.Click

        If mnuWindowManualWindowSize.Checked = False Then
            mnuWindowManualWindowSize.Checked = True

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

            My.Settings.ManualWindowSize = True

            mnuViewDefault.Checked = False
            mnuViewDefault.Enabled = False

            mnuViewUtcMini.Checked = False
            mnuViewUtcMini.Enabled = False

            mnuViewUtcTime.Checked = False
            mnuViewUtcTime.Enabled = False

            mnuViewUtcTimeDate.Checked = False
            mnuViewUtcTimeDate.Enabled = False

            mnuViewUtcLocalTimes.Checked = False
            mnuViewUtcLocalTimes.Enabled = False

            Me.Height = My.Settings.WindowHeight
            Me.Width = My.Settings.WindowWidth

        ElseIf mnuWindowManualWindowSize.Checked = True Then
            mnuWindowManualWindowSize.Checked = False

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D

            My.Settings.ManualWindowSize = False

            Me.Height = 184
            Me.Width = 335


            mnuViewDefault.Checked = True
            mnuViewDefault.Enabled = True

            mnuViewUtcMini.Checked = False
            mnuViewUtcMini.Enabled = True

            mnuViewUtcTime.Checked = False
            mnuViewUtcTime.Enabled = True

            mnuViewUtcTimeDate.Checked = False
            mnuViewUtcTimeDate.Enabled = True

            mnuViewUtcLocalTimes.Checked = False
            mnuViewUtcLocalTimes.Enabled = True

        End If
        My.Settings.Save()

    End Sub

    'Help Menu
    Private Sub mnuHelpHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpHelp.Click
        ' Opens the compiled help file whose path Load set from the application folder.
        Help.ShowHelp(Me, hlpHelp.HelpNamespace)

    End Sub
    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        ' Show is modeless, so the about window stays open alongside the clock.
        frmAbout.Show()

    End Sub
    Private Sub mnuHelpOpenWebPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpOpenWebPage.Click
        ' Mono cannot shell-open an address, so the desktop's opener is named; elsewhere the
        ' fallback in NavigateWebURL opens it with the default browser.
        NavigateWebURL("http://hamtimer.example/hamtimer.htm", "xdg-open")

    End Sub
    'ID Reminder Start/Stop Button Click Event
    Private Sub btnStartId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartId.Click
        ' The button and the menu item share one handler, so the menu check mark holds the on or
        ' off state for both.
        mnuToolsStartId_Click(sender, e)

    End Sub
    Private Sub btnStartWwv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartWwv.Click
        ' Same sharing for WWV: the menu check mark holds the state for the button too.
        mnuToolsStartWwv_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Each field reads DateTime.Now or DateTime.UtcNow on its own. txtMonitor gets the two-digit
    ''' local minute, for example 14:07:30 gives "07", and SetupWwvTimer and tmrMonitor_Tick compare
    ''' against that text. txtUtcLocalTime shows UTC in the culture's long time format beside the
    ''' 24-hour txtUtcTime. The handler ignores its arguments, so the start handlers call it
    ''' directly.
    ''' </summary>
    Private Sub tmrClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClock.Tick

        ''''***** Local Time *****
        Me.txtLocalDate.Text = FormatDateTime(DateTime.Now, DateFormat.LongDate)
        Me.txtLocalTime.Text = FormatDateTime(DateTime.Now, DateFormat.LongTime)

        Me.txt24LocalTime.Text = Format(DateTime.Now, "HH:mm:ss")

        txtMonitor.Text = Format(DateTime.Now, "mm")

        ''''***** UTC Time *****
        Me.txtUtcDate.Text = FormatDateTime(DateTime.UtcNow, DateFormat.LongDate)
        Me.txtUtcTime.Text = Format(DateTime.UtcNow, "HH:mm:ss")

        Me.txtUtcLocalTime.Text = FormatDateTime(DateTime.UtcNow, DateFormat.LongTime)

    End Sub

    ''' <summary>
    ''' Polls txtMonitor until the local minute is 00, 10, 20, 30, 40 or 50, then stops itself and
    ''' starts tmrIdTens counting mgdblIdInterval minutes from that moment. For example, arming at
    ''' 14:07 keeps the status yellow for about three minutes and then counts from 14:10. Any error
    ''' stops the poll and is shown.
    ''' </summary>
    Private Sub tmrMonitor_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrMonitor.Tick
        ''''multiple id reminder

        Try

            If My.Settings.IdTens = True Then
                ' Yellow marks waiting for the handover; tmrIdTens_Tick turns the status light
                ' green once counting starts.
                stalblShowIdTimerStatus.BackColor = Color.Yellow

                If txtMonitor.Text = "00" Then
                    tmrMonitor.Stop()
                    SetupIdTimerTens()
                    tmrIdTens.Start()
                ElseIf txtMonitor.Text = "10" Then
                    tmrMonitor.Stop()
                    SetupIdTimerTens()
                    tmrIdTens.Start()
                ElseIf txtMonitor.Text = "20" Then
                    tmrMonitor.Stop()
                    SetupIdTimerTens()
                    tmrIdTens.Start()
                ElseIf txtMonitor.Text = "30" Then
                    tmrMonitor.Stop()
                    SetupIdTimerTens()
                    tmrIdTens.Start()
                ElseIf txtMonitor.Text = "40" Then
                    tmrMonitor.Stop()
                    SetupIdTimerTens()
                    tmrIdTens.Start()
                ElseIf txtMonitor.Text = "50" Then
                    tmrMonitor.Stop()
                    SetupIdTimerTens()
                    tmrIdTens.Start()
                End If

            End If
            '''end multiple reminder Code
        Catch ex As Exception
            tmrMonitor.Stop()
            MessageBox.Show("The Monitor Timer had a problem." & vbNewLine & "The error was: " & ex.Message, "tmrMonitor_Click Error...")
        End Try

    End Sub

    ''' <summary>
    ''' Time left is target minus Now; while positive it shows as mm:ss, so 4 minutes 12.6 seconds
    ''' left shows "04:12". At zero or below the timer stops, the alarm runs, and SetupIdTimer takes
    ''' a new target from the current Now. Each cycle therefore starts after the previous alarm,
    ''' including any flash, not on a fixed grid.
    ''' </summary>
    Private Sub tmrId_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrId.Tick
        If My.Settings.IdEnableNow = True Then
            If mnuToolsStartId.Checked = True Then
                stalblShowIdTimerStatus.BackColor = Color.LightGreen

                mgtsId = mgdtIdTargetDT.Subtract(DateTime.Now)


                If mgtsId.TotalMilliseconds > 0 Then
                    stalblShowIdTimerStatus.Text = mgtsId.ToString("mm\:ss")

                Else
                    stalblShowIdTimerStatus.Text = "00:00"
                    tmrId.Stop()

                    'Check Settings for Alarm sound and screen flash here
                    If My.Settings.IdAlarm <> Nothing Then
                        If My.Settings.SoundIdAlarm = True Then
                            Try
                                My.Computer.Audio.Play(mgstrIdAlarm)
                            Catch ex As Exception
                                MessageBox.Show("Error encountered playing the ID Alarm sound..." & vbCrLf & "Error details: " & ex.Message, "Play computer audio error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        End If
                    End If

                    If My.Settings.ScreenFlashId = True Then
                        FlashScreen()
                    End If

                    ' SetupIdTimer already starts tmrId, so the timer runs again once this handler
                    ' returns.
                    SetupIdTimer()
                    tmrId.Start()
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Works like tmrId_Tick, but counts to the target that tmrMonitor_Tick set at a minute ending
    ''' in zero. After the first alarm, each new target is taken from the moment of that alarm, and
    ''' tmrMonitor is not restarted, so later cycles are not lined up to a minute ending in zero
    ''' again.
    ''' </summary>
    Private Sub tmrIdTens_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrIdTens.Tick
        If My.Settings.IdTens = True Then
            If mnuToolsStartId.Checked = True Then
                stalblShowIdTimerStatus.BackColor = Color.LightGreen

                mgtsIdTens = mgdtFixedIdTargetDT.Subtract(DateTime.Now)

                If mgtsIdTens.TotalMilliseconds > 0 Then
                    stalblShowIdTimerStatus.Text = mgtsIdTens.ToString("mm\:ss")

                Else
                    stalblShowIdTimerStatus.Text = "00:00"
                    tmrIdTens.Stop()

                    'Check Settings for Alarm sound and screen flash here
                    If My.Settings.IdAlarm <> Nothing Then
                        If My.Settings.SoundIdAlarm = True Then
                            Try
                                My.Computer.Audio.Play(mgstrIdAlarm)
                            Catch ex As Exception
                                MessageBox.Show("Error encountered playing the ID Alarm sound..." & vbCrLf & "Error details: " & ex.Message, "Play computer audio error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        End If
                    End If

                    If My.Settings.ScreenFlashId = True Then
                        FlashScreen()
                    End If

                    SetupIdTimerTens()
                    tmrIdTens.Start()


                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts down to the WWV target; at zero it shows Standby, plays the WWV sound and/or flashes,
    ''' then SetupWwvTimer reads the current minute again. An alarm at, say, 11:16:45 finds minute
    ''' "16" and sets a full 60-minute count.
    ''' </summary>
    Private Sub tmrWwv_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrWwv.Tick
        If mnuToolsStartWwv.Checked = True Then
            stalblShowWwvStatus.BackColor = Color.LightGreen

            mgtsWwv = mgdtWwvTargetDT.Subtract(DateTime.Now)

            If mgtsWwv.TotalMilliseconds > 0 Then
                stalblShowWwvStatus.Text = mgtsWwv.ToString("mm\:ss")
            Else
                stalblShowWwvStatus.Text = "Standby"
                tmrWwv.Stop()

                'Check Settings for Alarm sound and screen flash here
                If My.Settings.WwvAlarm <> Nothing Then
                    If My.Settings.SoundWwvAlarm = True Then
                        Try
                            My.Computer.Audio.Play(mgstrWwvAlarm)
                        Catch ex As Exception
                            MessageBox.Show("Error encountered playing the WWV Alarm sound..." & vbCrLf & "Error details: " & ex.Message, "Play computer audio error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                End If

                If My.Settings.ScreenFlashWwv = True Then
                    FlashScreen()
                End If

                SetupWwvTimer()
                tmrWwv.Start()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Matches the displayed long time text, so the result depends on the culture's time format:
    ''' with target 7:30 and PM, any text from 7:30:00 PM to 7:30:59 PM matches. Firing disarms the
    ''' alarm, so it sounds once per arming. The empty Catch discards errors and leaves the alarm
    ''' armed for the next tick.
    ''' </summary>
    Private Sub tmrAlarmClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAlarmClock.Tick
        Try

            If Me.txtLocalTime.Text.StartsWith(mgstrAlarmClockTarget) And Me.txtLocalTime.Text.EndsWith(mgstrAlarmAmPm) Then


                If My.Settings.AlarmClockSound <> "" Then
                    If My.Settings.SoundAlarmClock = True Then
                        ' A sound that cannot be played is reported once; the alarm still flashes
                        ' and disarms below.
                        Try
                            My.Computer.Audio.Play(mgstrAlarmClockSound)
                        Catch ex As Exception
                            tmrAlarmClock.Stop()
                            MessageBox.Show("Error encountered playing the Alarm Clock sound..." & vbCrLf & "Error details: " & ex.Message, "Play computer audio error...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                End If

                If My.Settings.AlarmClockFlash = True Then
                    FlashScreen()
                End If

                ' Disarming here repeats the menu's off steps directly rather than calling the
                ' menu handler, and it only stops tmrAlarmClock.
                tmrAlarmClock.Stop()
                Me.Text = "HamTimer " & mgstrAppRev
                frmOptions.cboSelectHour.Enabled = True
                mnuToolsStartAlarmClock.Checked = False
                lblLocalTime.BackColor = Control.DefaultBackColor

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' TimeSpan.ToString gives [-]hh:mm:ss, so an offset of minus 5 hours shows "-05:00:00" and
    ''' plus 5 hours 30 minutes shows "05:30:00", the texts LoadCurrentOffset looks for.
    ''' </summary>
    Private Sub DisplayCurrentOffset()
        stalblShowUtcOffset.Text = mgtsCurrentOffset.ToString()

    End Sub
    ''' <summary>
    ''' Maps the offset label text back to hours, with half and quarter hours as fractions, so
    ''' "05:45:00" gives 5.75 and "-03:30:00" gives -3.5. Text that matches no entry leaves
    ''' mgdblOffsetHours as it was.
    ''' </summary>
    Private Sub LoadCurrentOffset()
        If stalblShowUtcOffset.Text = "-12:00:00" Then
            mgdblOffsetHours = -12
        ElseIf stalblShowUtcOffset.Text = "-11:00:00" Then
            mgdblOffsetHours = -11
        ElseIf stalblShowUtcOffset.Text = "-10:00:00" Then
            mgdblOffsetHours = -10
        ElseIf stalblShowUtcOffset.Text = "-09:00:00" Then
            mgdblOffsetHours = -9
        ElseIf stalblShowUtcOffset.Text = "-08:00:00" Then
            mgdblOffsetHours = -8
        ElseIf stalblShowUtcOffset.Text = "-07:00:00" Then
            mgdblOffsetHours = -7
        ElseIf stalblShowUtcOffset.Text = "-06:00:00" Then
            mgdblOffsetHours = -6
        ElseIf stalblShowUtcOffset.Text = "-05:00:00" Then
            mgdblOffsetHours = -5
        ElseIf stalblShowUtcOffset.Text = "-04:30:00" Then
            mgdblOffsetHours = -4.5
        ElseIf stalblShowUtcOffset.Text = "-04:00:00" Then
            mgdblOffsetHours = -4
        ElseIf stalblShowUtcOffset.Text = "-03:30:00" Then
            mgdblOffsetHours = -3.5
        ElseIf stalblShowUtcOffset.Text = "-03:00:00" Then
            mgdblOffsetHours = -3
        ElseIf stalblShowUtcOffset.Text = "-02:00:00" Then
            mgdblOffsetHours = -2
        ElseIf stalblShowUtcOffset.Text = "-01:00:00" Then
            mgdblOffsetHours = -1
        ElseIf stalblShowUtcOffset.Text = "-00:00:00" Then
            mgdblOffsetHours = 0
        ElseIf stalblShowUtcOffset.Text = "01:00:00" Then
            mgdblOffsetHours = 1
        ElseIf stalblShowUtcOffset.Text = "02:00:00" Then
            mgdblOffsetHours = 2
        ElseIf stalblShowUtcOffset.Text = "03:00:00" Then
            mgdblOffsetHours = 3
        ElseIf stalblShowUtcOffset.Text = "03:30:00" Then
            mgdblOffsetHours = 3.5
        ElseIf stalblShowUtcOffset.Text = "04:00:00" Then
            mgdblOffsetHours = 4
        ElseIf stalblShowUtcOffset.Text = "04:30:00" Then
            mgdblOffsetHours = 4.5
        ElseIf stalblShowUtcOffset.Text = "04:45:00" Then
            mgdblOffsetHours = 4.75
        ElseIf stalblShowUtcOffset.Text = "05:00:00" Then
            mgdblOffsetHours = 5
        ElseIf stalblShowUtcOffset.Text = "05:30:00" Then
            mgdblOffsetHours = 5.5
        ElseIf stalblShowUtcOffset.Text = "05:45:00" Then
            mgdblOffsetHours = 5.75
        ElseIf stalblShowUtcOffset.Text = "06:00:00" Then
            mgdblOffsetHours = 6
        ElseIf stalblShowUtcOffset.Text = "06:30:00" Then
            mgdblOffsetHours = 6.5
        ElseIf stalblShowUtcOffset.Text = "07:00:00" Then
            mgdblOffsetHours = 7
        ElseIf stalblShowUtcOffset.Text = "08:00:00" Then
            mgdblOffsetHours = 8
        ElseIf stalblShowUtcOffset.Text = "09:00:00" Then
            mgdblOffsetHours = 9
        ElseIf stalblShowUtcOffset.Text = "09:30:00" Then
            mgdblOffsetHours = 9.5
        ElseIf stalblShowUtcOffset.Text = "10:00:00" Then
            mgdblOffsetHours = 10
        ElseIf stalblShowUtcOffset.Text = "11:00:00" Then
            mgdblOffsetHours = 11
        ElseIf stalblShowUtcOffset.Text = "12:00:00" Then
            mgdblOffsetHours = 12
        ElseIf stalblShowUtcOffset.Text = "13:00:00" Then
            mgdblOffsetHours = 13
        ElseIf stalblShowUtcOffset.Text = "14:00:00" Then
            mgdblOffsetHours = 14
        End If
    End Sub
    ''' <summary>
    ''' Minimises and restores the window four times with 200 ms pauses between steps, about 1.4
    ''' seconds in all. Thread.Sleep blocks the UI thread, so no Tick handler or repaint runs during
    ''' the flash, and the window always ends in Normal state, even if it was maximised before.
    ''' </summary>
    Private Sub FlashScreen()
        Me.WindowState = FormWindowState.Minimized
        Thread.Sleep(200)
        Me.WindowState = FormWindowState.Normal
        Thread.Sleep(200)
        Me.WindowState = FormWindowState.Minimized
        Thread.Sleep(200)
        Me.WindowState = FormWindowState.Normal
        Thread.Sleep(200)
        Me.WindowState = FormWindowState.Minimized
        Thread.Sleep(200)
        Me.WindowState = FormWindowState.Normal
        Thread.Sleep(200)
        Me.WindowState = FormWindowState.Minimized
        Thread.Sleep(200)
        Me.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' The target is Now plus the interval, so an interval of 10 at 14:03:20 gives 14:13:20. tmrId
    ''' is started here, so callers need only this call to begin counting.
    ''' </summary>
    Private Sub SetupIdTimer()
        mgdblIdTimerMinutes = mgdblIdInterval
        mgtsIdCountDownFrom = TimeSpan.FromMinutes(mgdblIdTimerMinutes)
        mgdtIdTargetDT = DateTime.Now.Add(mgtsIdCountDownFrom)
        tmrId.Start()

    End Sub
    ''' <summary>
    ''' Same calculation as SetupIdTimer, kept in separate variables so the two ID modes do not
    ''' share a target; it starts tmrIdTens.
    ''' </summary>
    Private Sub SetupIdTimerTens()
        mgdblFixedIdTimerMinutes = mgdblIdInterval
        mgtsFixedIdCountDownFrom = TimeSpan.FromMinutes(mgdblFixedIdTimerMinutes)
        mgdtFixedIdTargetDT = DateTime.Now.Add(mgtsFixedIdCountDownFrom)
        tmrIdTens.Start()

    End Sub

    ''' <summary>
    ''' Counts to the next minute 16 from the local minute in txtMonitor: minutes 00 to 15 give 16
    ''' minus the minute, 17 to 59 give 76 minus the minute, and 16 itself gives a full 60. For
    ''' example, at 10:20:45 the count is 56 and the target is 11:16:45, since the seconds of Now
    ''' carry over. Text that is not a two-digit minute matches nothing and reuses the previous
    ''' count.
    ''' </summary>
    Private Sub SetupWwvTimer()
        If txtMonitor.Text = "00" Then
            mgdblWwvTimerMinutes = 16
        ElseIf txtMonitor.Text = "01" Then
            mgdblWwvTimerMinutes = 15
        ElseIf txtMonitor.Text = "02" Then
            mgdblWwvTimerMinutes = 14
        ElseIf txtMonitor.Text = "03" Then
            mgdblWwvTimerMinutes = 13
        ElseIf txtMonitor.Text = "04" Then
            mgdblWwvTimerMinutes = 12
        ElseIf txtMonitor.Text = "05" Then
            mgdblWwvTimerMinutes = 11
        ElseIf txtMonitor.Text = "06" Then
            mgdblWwvTimerMinutes = 10
        ElseIf txtMonitor.Text = "07" Then
            mgdblWwvTimerMinutes = 9
        ElseIf txtMonitor.Text = "08" Then
            mgdblWwvTimerMinutes = 8
        ElseIf txtMonitor.Text = "09" Then
            mgdblWwvTimerMinutes = 7
        ElseIf txtMonitor.Text = "10" Then
            mgdblWwvTimerMinutes = 6
        ElseIf txtMonitor.Text = "11" Then
            mgdblWwvTimerMinutes = 5
        ElseIf txtMonitor.Text = "12" Then
            mgdblWwvTimerMinutes = 4
        ElseIf txtMonitor.Text = "13" Then
            mgdblWwvTimerMinutes = 3
        ElseIf txtMonitor.Text = "14" Then
            mgdblWwvTimerMinutes = 2
        ElseIf txtMonitor.Text = "15" Then
            mgdblWwvTimerMinutes = 1
        ElseIf txtMonitor.Text = "16" Then
            ' Minute 16 sets the target, starts the timer and exits by itself, taking the same
            ' steps as the shared lines at the end.
            mgdblWwvTimerMinutes = 60
            mgtsWwvCountDownFrom = TimeSpan.FromMinutes(mgdblWwvTimerMinutes)
            mgdtWwvTargetDT = DateTime.Now.Add(mgtsWwvCountDownFrom)
            tmrWwv.Start()
            Exit Sub
        ElseIf txtMonitor.Text = "17" Then
            mgdblWwvTimerMinutes = 59
        ElseIf txtMonitor.Text = "18" Then
            mgdblWwvTimerMinutes = 58
        ElseIf txtMonitor.Text = "19" Then
            mgdblWwvTimerMinutes = 57
        ElseIf txtMonitor.Text = "20" Then
            mgdblWwvTimerMinutes = 56
        ElseIf txtMonitor.Text = "21" Then
            mgdblWwvTimerMinutes = 55
        ElseIf txtMonitor.Text = "22" Then
            mgdblWwvTimerMinutes = 54
        ElseIf txtMonitor.Text = "23" Then
            mgdblWwvTimerMinutes = 53
        ElseIf txtMonitor.Text = "24" Then
            mgdblWwvTimerMinutes = 52
        ElseIf txtMonitor.Text = "25" Then
            mgdblWwvTimerMinutes = 51
        ElseIf txtMonitor.Text = "26" Then
            mgdblWwvTimerMinutes = 50
        ElseIf txtMonitor.Text = "27" Then
            mgdblWwvTimerMinutes = 49
        ElseIf txtMonitor.Text = "28" Then
            mgdblWwvTimerMinutes = 48
        ElseIf txtMonitor.Text = "29" Then
            mgdblWwvTimerMinutes = 47
        ElseIf txtMonitor.Text = "30" Then
            mgdblWwvTimerMinutes = 46
        ElseIf txtMonitor.Text = "31" Then
            mgdblWwvTimerMinutes = 45
        ElseIf txtMonitor.Text = "32" Then
            mgdblWwvTimerMinutes = 44
        ElseIf txtMonitor.Text = "33" Then
            mgdblWwvTimerMinutes = 43
        ElseIf txtMonitor.Text = "34" Then
            mgdblWwvTimerMinutes = 42
        ElseIf txtMonitor.Text = "35" Then
            mgdblWwvTimerMinutes = 41
        ElseIf txtMonitor.Text = "36" Then
            mgdblWwvTimerMinutes = 40
        ElseIf txtMonitor.Text = "37" Then
            mgdblWwvTimerMinutes = 39
        ElseIf txtMonitor.Text = "38" Then
            mgdblWwvTimerMinutes = 38
        ElseIf txtMonitor.Text = "39" Then
            mgdblWwvTimerMinutes = 37
        ElseIf txtMonitor.Text = "40" Then
            mgdblWwvTimerMinutes = 36
        ElseIf txtMonitor.Text = "41" Then
            mgdblWwvTimerMinutes = 35
        ElseIf txtMonitor.Text = "42" Then
            mgdblWwvTimerMinutes = 34
        ElseIf txtMonitor.Text = "43" Then
            mgdblWwvTimerMinutes = 33
        ElseIf txtMonitor.Text = "44" Then
            mgdblWwvTimerMinutes = 32
        ElseIf txtMonitor.Text = "45" Then
            mgdblWwvTimerMinutes = 31
        ElseIf txtMonitor.Text = "46" Then
            mgdblWwvTimerMinutes = 30
        ElseIf txtMonitor.Text = "47" Then
            mgdblWwvTimerMinutes = 29
        ElseIf txtMonitor.Text = "48" Then
            mgdblWwvTimerMinutes = 28
        ElseIf txtMonitor.Text = "49" Then
            mgdblWwvTimerMinutes = 27
        ElseIf txtMonitor.Text = "50" Then
            mgdblWwvTimerMinutes = 26
        ElseIf txtMonitor.Text = "51" Then
            mgdblWwvTimerMinutes = 25
        ElseIf txtMonitor.Text = "52" Then
            mgdblWwvTimerMinutes = 24
        ElseIf txtMonitor.Text = "53" Then
            mgdblWwvTimerMinutes = 23
        ElseIf txtMonitor.Text = "54" Then
            mgdblWwvTimerMinutes = 22
        ElseIf txtMonitor.Text = "55" Then
            mgdblWwvTimerMinutes = 21
        ElseIf txtMonitor.Text = "56" Then
            mgdblWwvTimerMinutes = 20
        ElseIf txtMonitor.Text = "57" Then
            mgdblWwvTimerMinutes = 19
        ElseIf txtMonitor.Text = "58" Then
            mgdblWwvTimerMinutes = 18
        ElseIf txtMonitor.Text = "59" Then
            mgdblWwvTimerMinutes = 17
        End If

        mgtsWwvCountDownFrom = TimeSpan.FromMinutes(mgdblWwvTimerMinutes)
        mgdtWwvTargetDT = DateTime.Now.Add(mgtsWwvCountDownFrom)
        tmrWwv.Start()

    End Sub

    ''' <summary>
    ''' Starts CustomTimer.exe as a separate process; the Process object is not kept, so this form
    ''' neither tracks nor closes that program.
    ''' </summary>
    Public Function openCustomTimer()
        Dim oNewP As New System.Diagnostics.Process
        Try
            ' CreateNoWindow only applies when UseShellExecute is False. The program is looked for
            ' beside this application. A start failure is shown, and the result is always False.
            oNewP.StartInfo.UseShellExecute = False
            oNewP.StartInfo.FileName = mgstrAppPath & "\CustomTimer.exe"
            oNewP.StartInfo.CreateNoWindow = True
            oNewP.Start()
        Catch ex As Exception
            MessageBox.Show("Error starting the Custom Timer." & vbNewLine & "The error was: " & ex.Message, "Open Custom Timer error...")
        End Try
        Return False
    End Function

    'Variable declaration in argument
    Private Sub NavigateWebURL(ByVal URL As String, Optional ByVal browser As String = "default")
        'Open default browser on default
        If browser <> "default" Then
            ' Any browser value other than "default" names a program that receives the URL as its
            ' argument; if that program cannot be started, the shell opens the URL instead. An
            ' error in that fallback is not caught here.
            Try
                'open in custom browser
                Process.Start(browser, URL)
            Catch ex As Exception
                'fallback to default browser
                Process.Start(URL)
            End Try
        Else
            ' With "default", Process.Start hands the URL to the shell, which on Windows opens the
            ' default browser.
            System.Diagnostics.Process.Start(URL)
        End If

    End Sub



End Class
