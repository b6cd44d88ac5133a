''' <summary>
''' Dialog for the countdown length and alarm file. Changes are saved to My.Settings at once and
''' also written straight into the controls of frmCustomTimer.
''' </summary>
Public Class frmSetPrefs


    ''' <summary>
    ''' Fills the labels from the saved settings, so the dialog shows what was last saved rather
    ''' than what the timer is currently using.
    ''' </summary>
    Private Sub frmSetPrefs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim strAlarmName As String

        ' Display the CustomMinutes amount in the lblCountdownTime label text field
        lblCountdownTime.Text = My.Settings.CustomMinutes

        ' Display the CustomAlarmName in the lblAlarmFile label text field
        strAlarmName = My.Settings.CustomAlarmName
        lblAlarmFile.Text = strAlarmName

    End Sub

    ''' <summary>
    ''' InputBox returns "" both for a blank entry and for Cancel, so either one resets the
    ''' countdown to 15 minutes.
    ''' </summary>
    Private Sub btnSetCountdownTime_Click(sender As Object, e As EventArgs) Handles btnSetCountdownTime.Click
        Dim strCustomMinutes As String

        ' The conversion to ctmgdblCustomTimerMinutes is inside this Try, so text that is not a
        ' number ends in the Catch and nothing is saved.
        Try
            'Display title and message to enter the number of minutes counting down
            strCustomMinutes = InputBox("Enter the number of minutes you want to count down:", "Enter the number of minutes...", 15)

            ' Check to see if the input box answer is null or blank
            If strCustomMinutes = "" Then
                ' If blank then display alert message and assign a countdown time of 15 minutes
                MessageBox.Show("You must enter a number only!" + vbCrLf + "Please do not enter a blank " _
                                + "space or letters." + vbCrLf + "Even if you click the Cancel button, the default time will " _
                                + "be 15 minutes.", "Countdown timer minutes entry problem...", _
                                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Reset to 15 minutes
                ctmgdblCustomTimerMinutes = 15
                ' Change text to Standby and custom time length of 15 minutes
                frmCustomTimer.lblTimeLeft.Text = "Standby:"
                ' Shows the minutes with a " Min." suffix, for example "15 Min.".
                frmCustomTimer.lblTime.Text = ctmgdblCustomTimerMinutes & " Min."
                frmCustomTimer.lblTime.BackColor = Color.Yellow
                lblCountdownTime.Text = ctmgdblCustomTimerMinutes
                ' Put the amount into My Settings - 15 minutes
                My.Settings.CustomMinutes = ctmgdblCustomTimerMinutes
                ' Save the setting
                My.Settings.Save()
            ElseIf strCustomMinutes.Length = 0 Then
                ' Check to see if the character length is = to 0 [zero]
                MessageBox.Show("You must enter a number only!" + vbCrLf + "Please do not enter a blank " _
                                                        + "space or letters." + vbCrLf + "Even if you click the Cancel button, the default time will " _
                                                        + "be 15 minutes.", "Countdown timer minutes entry problem...", _
                                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Reset to 15 minutes
                ctmgdblCustomTimerMinutes = 15
                ' Change text to Standby and custom time length of 15 minutes
                frmCustomTimer.lblTimeLeft.Text = "Standby:"
                frmCustomTimer.lblTime.Text = ctmgdblCustomTimerMinutes & " Min."
                frmCustomTimer.lblTime.BackColor = Color.Yellow
                lblCountdownTime.Text = ctmgdblCustomTimerMinutes
                ' Put the amount into My Settings - 15 minutes
                My.Settings.CustomMinutes = ctmgdblCustomTimerMinutes
                ' Save the setting
                My.Settings.Save()

            Else    'If the number is not equal to null or zero then do this...
                ' Check to see if the input box answer is not equal to a blank or the character length is not 0 [zero]
                If strCustomMinutes <> "" Or strCustomMinutes.Length <> 0 Then
                    ' Converts the typed text to a number here. For input such as "abc" this
                    ' throws, so the main form and the settings below stay unchanged.
                    ctmgdblCustomTimerMinutes = strCustomMinutes
                    frmCustomTimer.lblTimeLeft.Text = "Standby:"
                    frmCustomTimer.lblTime.Text = ctmgdblCustomTimerMinutes & " Min."
                    frmCustomTimer.lblTime.BackColor = Color.Yellow
                    ' Display the CustomMinutes amount in the lblCountdownTime label text field
                    lblCountdownTime.Text = ctmgdblCustomTimerMinutes
                    ' Put the amount into My Settings - planned countdown time in minutes
                    My.Settings.CustomMinutes = ctmgdblCustomTimerMinutes
                    ' Save the setting
                    My.Settings.Save()
                End If

            End If

        Catch ex As Exception       'else if it all fails
            ' Create error message display if entering of the setting fails or wrong info was inputted
            MessageBox.Show("You must enter a number only!" + vbCrLf + "Please do not enter a blank " _
                            + "space or letters." + vbCrLf + vbCrLf _
                            + "Error details: " & ex.Message, "Countdown timer minutes entry problem...", _
                                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Preselects Default.wav in the sound folder. The chosen path goes to ctmgstrCustomAlarm and
    ''' My.Settings.CustomAlarm, and the short name goes to CustomAlarmName.
    ''' </summary>
    Private Sub btnChooseAlarm_Click(sender As Object, e As EventArgs) Handles btnChooseAlarm.Click
        Dim intSearchPos As Integer
        Dim intStart As Integer
        Dim intLength As Integer
        Dim strFileName As String

        Try
            ' Set the initial directory to look for alarm sound *.wav files
            frmCustomTimer.dlgOpenFile.InitialDirectory = ctmgstrSoundFilePath
            ' Set the file name of the default alarm sound *.wav file
            frmCustomTimer.dlgOpenFile.FileName = ctmgstrSoundFilePath & "\Default.wav"
            ' Show the open dialog; Cancel keeps the alarm chosen before
            If frmCustomTimer.dlgOpenFile.ShowDialog() <> DialogResult.OK Then Exit Sub

            ' Get the alarm file name *.wav file path and name to pass to the module variable
            ctmgstrCustomAlarm = frmCustomTimer.dlgOpenFile.FileName
            ' Get the alarm file name *.wav file path and name to pass to the app settings variable
            My.Settings.CustomAlarm = ctmgstrCustomAlarm
            ' Save the value
            My.Settings.Save()

            ' check to see if the CustomAlarm app setting is not empty
            If My.Settings.CustomAlarm <> "" Then
                ' If not empty then this is assumed that a custom sound [.wav] file has been selected (opened)
                My.Settings.SoundCustomAlarm = True                                 ' Set the boolean flag to true
                ' The short name starts 7 characters after the "Sounds" match, which skips the
                ' word and the separator after it. Example: "C:\App\Sounds\Bell.wav" has "Sounds"
                ' at 8, so the name starts at 15 and gives "Bell.wav". If "Sounds" is not found,
                ' the name is the file's own name. Mid$ keeps at most 50 characters, so longer
                ' names are cut off.
                frmCustomTimer.mnuFileOptionsSoundAlarm.Checked = True                     ' Enable check for menu item - Sound Custom Alarm
                ' find position of the word "Sounds"
                intSearchPos = InStr(ctmgstrCustomAlarm, "Sounds")                  ' Try to find the word Sounds in the text string
                ' get start location of where the word Sounds is
                intStart = intSearchPos + 7                                         ' Get the start of the search position
                ' get length of characters to grab
                intLength = 50                                                       ' Length of text to capture -  50 characters long
                ' get the *.wav alarm file name
                strFileName = Mid$(ctmgstrCustomAlarm, intStart, intLength)         ' Assign the text string to a variable - editing the text string
                If intSearchPos = 0 Then strFileName = IO.Path.GetFileName(ctmgstrCustomAlarm)
                ' display file name of where audio alarm file name sound is stored on form
                lblAlarmFile.Text = strFileName                    ' Change the label to show  the alarm *.wav file name and subfolder
                ' store the *.wav audio file name to My settings
                My.Settings.CustomAlarmName = strFileName                           ' Store the sound file name in My Settings variable
                ' The empty-path branch disables this menu item, so it has to be turned back on
                ' whenever a file is set.
                frmCustomTimer.mnuFileOptionsSoundAlarm.Enabled = True                     ' Enable menu item - Sound Custom Alarm
                My.Settings.Save()                                                  ' Save the settings.

            ElseIf My.Settings.CustomAlarm = "" Then                            ' If app text string is blank (empty)
                ' uncheck the mnuFileSoundAlarm menu item [Sound Custom Alarm]
                frmCustomTimer.mnuFileOptionsSoundAlarm.Checked = False            ' Menu item checkbox not displayed
                ' disable the item to play as it is blank now
                frmCustomTimer.mnuFileOptionsSoundAlarm.Enabled = False
                ' Disable the alarm to play alarm sound for custom timer time expires
                My.Settings.SoundCustomAlarm = False      ' Set the boolean flag to false
                ' With no path saved, the custom alarm is switched off and its menu item cannot be
                ' used.
                My.Settings.Save()

            End If

        Catch ex As Exception
            ' Create error message display if entering of the setting fails or wrong info was inputted
            MessageBox.Show("Error encountered selecting the Alarm sound..." + vbCrLf + _
                            "Error details: " & ex.Message, "Selecting audio file error...", _
                                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Earlier changes were already saved. This Save only persists anything still pending before
    ''' the dialog closes.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub btnTestAlarm_Click(sender As Object, e As EventArgs) Handles btnTestAlarm.Click
        ' test alarm function
        Try
            ' Plays the module path in the background, so the dialog stays usable. An empty or
            ' missing file throws, and the Catch below reports it.
            My.Computer.Audio.Play(ctmgstrCustomAlarm)

        Catch ex As Exception
            ' Create error message for file not found
            MessageBox.Show("Please choose a sound file to test!" + vbCrLf + _
                            " Click menu: Options > Choose Alarm" + vbCrLf + vbCrLf + _
                            "Error details are: " & ex.Message, " Error testing alarm sound...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
