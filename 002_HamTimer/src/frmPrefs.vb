''' <summary>
''' Lets the user recolour the time and date displays on frmMain, and saves every choice so it is
''' kept for the next run. Each button handler borrows frmMain's shared colour dialog, repaints a
''' related group of frmMain controls, copies the colour into My.Settings and then saves. Because
''' the handlers write straight into frmMain's default instance, changes show live while this form
''' stays open. The alarm-clock, ID and WWV menu check states decide which colours a control finally
''' keeps. Those are the alarm background on lblLocalTime and green on the start buttons.
''' </summary>
Public Class frmPrefs

    Private Sub frmPrefs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the stored alarm background into the preview label, so a colour chosen in an
        ' earlier session shows before any button is pressed.
        lblPreviewLocalTime.BackColor = My.Settings.LocalLblBackColor
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Nothing needs committing on close, because every handler below has already saved its
        ' change.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the fore colour of the three UTC caption labels together and stores that one colour as
    ''' UtcLblColor.
    ''' </summary>
    Private Sub btnUtcLabelColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUtcLabelColor.Click
        'lblUtcTime
        'lblUtcLocalTime
        'lblUtcDate

        If frmMain.colordlgColor.ShowDialog <> DialogResult.Cancel Then
            frmMain.lblUtcTime.ForeColor = frmMain.colordlgColor.Color
            frmMain.lblUtcLocalTime.ForeColor = frmMain.colordlgColor.Color
            frmMain.lblUtcDate.ForeColor = frmMain.colordlgColor.Color
            My.Settings.UtcLblColor = frmMain.colordlgColor.Color
        End If

        ' Save runs even after Cancel, when it only rewrites the unchanged stored values.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Sets the text colour of the three UTC value boxes, as a group separate from their captions.
    ''' </summary>
    Private Sub btnUtcTimeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUtcTimeColor.Click
        'txtUtcTime
        'txtUtcLocalTime
        'txtUtcDate

        If frmMain.colordlgColor.ShowDialog <> DialogResult.Cancel Then
            frmMain.txtUtcTime.ForeColor = frmMain.colordlgColor.Color
            frmMain.txtUtcLocalTime.ForeColor = frmMain.colordlgColor.Color
            frmMain.txtUtcDate.ForeColor = frmMain.colordlgColor.Color
            My.Settings.UtcTimeColor = frmMain.colordlgColor.Color
        End If

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Sets the background of the same three UTC boxes and stores it as UtcBackColor.
    ''' </summary>
    Private Sub btnUtcTimeBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUtcTimeBackground.Click
        If frmMain.colordlgColor.ShowDialog <> DialogResult.Cancel Then
            frmMain.txtUtcTime.BackColor = frmMain.colordlgColor.Color
            frmMain.txtUtcLocalTime.BackColor = frmMain.colordlgColor.Color
            frmMain.txtUtcDate.BackColor = frmMain.colordlgColor.Color
            My.Settings.UtcBackColor = frmMain.colordlgColor.Color
        End If

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Restores system defaults: ControlText for the captions, WindowText on Window for the boxes.
    ''' The same defaults go into settings so the reset survives a restart.
    ''' </summary>
    Private Sub btnResetUtcColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetUtcColors.Click
        frmMain.lblUtcTime.ForeColor = SystemColors.ControlText
        frmMain.lblUtcLocalTime.ForeColor = SystemColors.ControlText
        frmMain.lblUtcDate.ForeColor = SystemColors.ControlText
        frmMain.txtUtcTime.ForeColor = SystemColors.WindowText
        frmMain.txtUtcLocalTime.ForeColor = SystemColors.WindowText
        frmMain.txtUtcDate.ForeColor = SystemColors.WindowText
        frmMain.txtUtcTime.BackColor = SystemColors.Window
        frmMain.txtUtcLocalTime.BackColor = SystemColors.Window
        frmMain.txtUtcDate.BackColor = SystemColors.Window

        My.Settings.UtcLblColor = SystemColors.ControlText
        My.Settings.UtcTimeColor = SystemColors.WindowText
        My.Settings.UtcBackColor = SystemColors.Window

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The local-time group mirrors the UTC handlers, with the 24-hour, local time and local date
    ''' controls as one set.
    ''' </summary>
    Private Sub btnLocalLabelColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocalLabelColor.Click
        'lbl24HrLocalTime
        'lblLocalTime
        'lblLocalDate

        If frmMain.colordlgColor.ShowDialog <> DialogResult.Cancel Then
            frmMain.lbl24HrLocalTime.ForeColor = frmMain.colordlgColor.Color
            frmMain.lblLocalTime.ForeColor = frmMain.colordlgColor.Color
            frmMain.lblLocalDate.ForeColor = frmMain.colordlgColor.Color
            My.Settings.LocalLblColor = frmMain.colordlgColor.Color
        End If

        My.Settings.Save()
    End Sub

    Private Sub btnLocalTimecolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocalTimecolor.Click
        'txt24LocalTime
        'txtLocalTime
        'txtLocalDate

        If frmMain.colordlgColor.ShowDialog <> DialogResult.Cancel Then
            frmMain.txt24LocalTime.ForeColor = frmMain.colordlgColor.Color
            frmMain.txtLocalTime.ForeColor = frmMain.colordlgColor.Color
            frmMain.txtLocalDate.ForeColor = frmMain.colordlgColor.Color
            My.Settings.LocalTimeColor = frmMain.colordlgColor.Color
        End If

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Sets the background of the local value boxes only; lblLocalTime's background is handled by
    ''' the alarm and window handlers.
    ''' </summary>
    Private Sub btnLocalTimeBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocalTimeBackground.Click
        If frmMain.colordlgColor.ShowDialog <> DialogResult.Cancel Then
            frmMain.txt24LocalTime.BackColor = frmMain.colordlgColor.Color
            frmMain.txtLocalTime.BackColor = frmMain.colordlgColor.Color
            frmMain.txtLocalDate.BackColor = frmMain.colordlgColor.Color
            My.Settings.LocalBackColor = frmMain.colordlgColor.Color
        End If

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Restores the local group to the same system defaults used by the UTC reset.
    ''' </summary>
    Private Sub btnResetLocalColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetLocalColors.Click
        frmMain.lbl24HrLocalTime.ForeColor = SystemColors.ControlText
        frmMain.lblLocalTime.ForeColor = SystemColors.ControlText
        frmMain.lblLocalDate.ForeColor = SystemColors.ControlText
        frmMain.txt24LocalTime.ForeColor = SystemColors.WindowText
        frmMain.txtLocalTime.ForeColor = SystemColors.WindowText
        frmMain.txtLocalDate.ForeColor = SystemColors.WindowText
        frmMain.txt24LocalTime.BackColor = SystemColors.Window
        frmMain.txtLocalTime.BackColor = SystemColors.Window
        frmMain.txtLocalDate.BackColor = SystemColors.Window

        My.Settings.LocalLblColor = SystemColors.ControlText
        My.Settings.LocalTimeColor = SystemColors.WindowText
        My.Settings.LocalBackColor = SystemColors.Window

        My.Settings.Save()
    End Sub

    Private Sub btnChooseAlarmLabelBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChooseAlarmLabelBackground.Click

        ' lblLocalTime carries the alarm background only while the alarm clock is running, so it
        ' is repainted only in that case. Otherwise the colour is just stored and previewed for
        ' the next time the alarm starts. The ElseIf on False covers every other case of the
        ' Boolean.
        If frmMain.mnuToolsStartAlarmClock.Checked = True Then
            'Only executes if the alarm clock is active because it affects that label
            If frmMain.colordlgColor.ShowDialog <> DialogResult.Cancel Then
                frmMain.lblLocalTime.BackColor = frmMain.colordlgColor.Color
                My.Settings.LocalLblBackColor = frmMain.colordlgColor.Color
                ' The preview reads the colour back from settings, so it always shows what was
                ' stored.
                lblPreviewLocalTime.BackColor = My.Settings.LocalLblBackColor
            End If
        ElseIf frmMain.mnuToolsStartAlarmClock.Checked = False Then
            If frmMain.colordlgColor.ShowDialog <> DialogResult.Cancel Then
                My.Settings.LocalLblBackColor = frmMain.colordlgColor.Color
                lblPreviewLocalTime.BackColor = My.Settings.LocalLblBackColor
            End If

        End If
        My.Settings.Save()
    End Sub

    Private Sub btnResetAlarmLabelBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAlarmLabelBackground.Click
        ' LightCoral is the default alarm background. It is stored and previewed whatever the
        ' alarm state.
        My.Settings.LocalLblBackColor = Color.LightCoral
        If frmMain.mnuToolsStartAlarmClock.Checked = True Then
            ' Only a running alarm shows this colour on the live label.
            frmMain.lblLocalTime.BackColor = Color.LightCoral
        End If
        lblPreviewLocalTime.BackColor = Color.LightCoral
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Paints the window, menu, status strip labels and both start buttons one colour. The buttons
    ''' are then turned green again if their timer is running.
    ''' </summary>
    Private Sub btnWindowColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWindowColor.Click

        If frmMain.colordlgColor.ShowDialog <> DialogResult.Cancel Then
            frmMain.BackColor = frmMain.colordlgColor.Color
            frmMain.mnuMenu.BackColor = frmMain.colordlgColor.Color
            frmMain.staTimeZone.BackColor = frmMain.colordlgColor.Color
            frmMain.stalblShowIdTimerStatus.BackColor = frmMain.colordlgColor.Color
            frmMain.stalblShowWwvStatus.BackColor = frmMain.colordlgColor.Color

            frmMain.btnStartId.BackColor = frmMain.colordlgColor.Color
            frmMain.btnStartWwv.BackColor = frmMain.colordlgColor.Color

            ' Only the plain window colour is stored; the green state is rebuilt from the menu
            ' checks, not saved.
            My.Settings.frmMainBackColor = frmMain.colordlgColor.Color

            ' This override must come after the plain button colouring above, or a running ID or
            ' WWV timer would lose its green marker.
            If frmMain.mnuToolsStartId.Checked = True Then
                frmMain.btnStartId.BackColor = Color.Green
            End If
            If frmMain.mnuToolsStartWwv.Checked = True Then
                frmMain.btnStartWwv.BackColor = Color.Green
            End If
            ' lblLocalTime follows the window colour only while the alarm is off, since a running
            ' alarm keeps its own background.
            If frmMain.mnuToolsStartAlarmClock.Checked = False Then
                frmMain.lblLocalTime.BackColor = frmMain.colordlgColor.Color
            End If
        End If

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Resets the window, menu, status labels and start buttons to the Control system colour, using
    ''' the same ordering rules as the colour chooser.
    ''' </summary>
    Private Sub btnResetWindowColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetWindowColor.Click
        frmMain.BackColor = SystemColors.Control
        frmMain.mnuMenu.BackColor = SystemColors.Control
        frmMain.staTimeZone.BackColor = SystemColors.Control
        frmMain.stalblShowIdTimerStatus.BackColor = SystemColors.Control
        frmMain.stalblShowWwvStatus.BackColor = SystemColors.Control

        frmMain.btnStartId.BackColor = SystemColors.Control
        frmMain.btnStartWwv.BackColor = SystemColors.Control

        'Turn on the label backgrounds
        If frmMain.mnuToolsStartId.Checked = True Then
            frmMain.btnStartId.BackColor = Color.Green
        End If
        If frmMain.mnuToolsStartWwv.Checked = True Then
            frmMain.btnStartWwv.BackColor = Color.Green
        End If

        ' With the alarm running, lblLocalTime keeps its alarm colour rather than taking the reset
        ' window colour.
        If frmMain.mnuToolsStartAlarmClock.Checked = False Then
            frmMain.lblLocalTime.BackColor = SystemColors.Control
        End If

        ' Stores Control as the window colour, so the reset look persists after a restart.
        My.Settings.frmMainBackColor = SystemColors.Control

        My.Settings.Save()
    End Sub
End Class
