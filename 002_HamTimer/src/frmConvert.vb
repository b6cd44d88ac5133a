''' <summary>
''' Form that turns a chosen UTC start hour into local time, shown in 24-hour and 12-hour form. The
''' hour value comes from UtcToLocal. This form wraps it into one day and formats it for display.
''' </summary>
Public Class frmConvert
    ''' <summary>
    ''' Holds the last computed local hour as a decimal number of hours, for example 19.5 for 19:30.
    ''' The TextChanged handler sets it, ConformTo24HourFormat rewrites it in place, and
    ''' GetLocalTimeLabelText reads it. Each selection depends on that order.
    ''' </summary>
    Private ldblCalcHours As Double

#Region " Private Methods and Functions "

    ''' <summary>
    ''' Setting Text here runs cboUtcHour_TextChanged at once, before this handler returns, so the
    ''' whole If chain is evaluated on every activation. The placeholder therefore has to stay
    ''' different from the empty string and from every hour entry such as "00:00". If it matched one
    ''' of them, each reactivation would recompute the labels or blank them.
    ''' </summary>
    Private Sub frmConvert_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' Putting the placeholder back raises cboUtcHour.TextChanged, but the placeholder matches
        ' no branch there, so the result labels keep their last values. Activated fires whenever
        ' the form regains focus, which includes closing a message box this form has shown. After
        ' every such box, the combo shows the placeholder again.
        cboUtcHour.Text = "Select UTC Hour"
    End Sub

    ''' <summary>
    ''' This handler does not set e.Cancel, so it does not stop the close. Its only effect is the
    ''' Text reset, and because that reset runs through the TextChanged handler, the two value
    ''' labels are left blank as the form closes.
    ''' </summary>
    Private Sub frmConvert_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' An empty string goes through the first branch of cboUtcHour_TextChanged, which
        ' blanks both result labels.
        cboUtcHour.Text = ""
    End Sub

    ''' <summary>
    ''' Load runs before the first Activated event. The value labels are therefore already empty
    ''' when the placeholder's TextChanged runs and matches no branch, and nothing on screen
    ''' suggests a result before one is picked.
    ''' </summary>
    Private Sub frmConvert_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The captions are set here because the error branch of GetLocalTimeLabelText replaces
        ' them.
        lbl24HourLocal.Text = "Your 24 Hour Local Time:"
        ' Both captions are written together, so a form instance that showed the error captions
        ' starts its next load with the normal pair again.
        lbl12HourLocal.Text = "Your 12 Hour Local Time:"
        ' Clears the designer placeholder text, so no result shows until an hour is picked.
        lblShow12HourLocal.Text = ""
        ' ldblCalcHours is not reset here and keeps its default of 0.0. Within this form, nothing
        ' reads it before a branch of cboUtcHour_TextChanged assigns it.
        lblShow24HourLocal.Text = ""
    End Sub

    ''' <summary>
    ''' Takes no argument and returns nothing: it reads and rewrites the shared field, so callers
    ''' must read ldblCalcHours afterwards. Calling it twice is harmless, because every output, 0.0
    ''' to 14.0, matches none of its own tests. Any field value in -12.0 to 38.0 on half-hour steps,
    ''' or 5.75 or 7.75, lies in the range GetLocalTimeLabelText has entries for once this method
    ''' has run.
    ''' </summary>
    Private Sub ConformTo24HourFormat()
        ' Values from 24.0 to 38.0, in half-hour steps, are brought back into one day by
        ' subtracting 24. For example, 27.5 becomes 3.5. Anything else leaves the method
        ' unchanged, including negative values, 5.75, 7.75 and anything above 38.0. The tests are
        ' exact equality on Double. Whole, half and quarter hours are exact in binary floating
        ' point, so sums built from them match, but any other fraction never does.
        If ldblCalcHours = 24.0R Then
            ' This maps exactly midnight to 0.0, so it is shown as "00:00" rather than "24:00".
            ldblCalcHours = 0.0R
        ElseIf ldblCalcHours = 24.5R Then
            ' Each branch subtracts exactly 24. For example, 24.5 - 24 = 0.5, which
            ' GetLocalTimeLabelText shows as 00:30 and 12:30 AM. The ElseIf chain stops at the
            ' first match, and every test is a distinct constant, so at most one branch runs per
            ' call.
            ldblCalcHours = 0.5R
        ElseIf ldblCalcHours = 25.0R Then
            ldblCalcHours = 1.0R
        ElseIf ldblCalcHours = 25.5R Then
            ldblCalcHours = 1.5R
        ElseIf ldblCalcHours = 26.0R Then
            ldblCalcHours = 2.0R
        ElseIf ldblCalcHours = 26.5R Then
            ldblCalcHours = 2.5R
        ElseIf ldblCalcHours = 27.0R Then
            ldblCalcHours = 3.0R
        ElseIf ldblCalcHours = 27.5R Then
            ldblCalcHours = 3.5R
        ElseIf ldblCalcHours = 28.0R Then
            ldblCalcHours = 4.0R
        ElseIf ldblCalcHours = 28.5R Then
            ldblCalcHours = 4.5R
        ElseIf ldblCalcHours = 29.0R Then
            ' 29.0 becomes 5.0, shown as 05:00 and 5:00 AM. There is no test for 29.75, which is
            ' 24 above the 5.75 entry of the label method. That value leaves this method unchanged
            ' and ends in the label method's error branch.
            ldblCalcHours = 5.0R
        ElseIf ldblCalcHours = 29.5R Then
            ldblCalcHours = 5.5R
        ElseIf ldblCalcHours = 30.0R Then
            ldblCalcHours = 6.0R
        ElseIf ldblCalcHours = 30.5R Then
            ldblCalcHours = 6.5R
        ElseIf ldblCalcHours = 31.0R Then
            ' 31.0 becomes 7.0, and 31.5 two tests down becomes 7.5. These outputs match the 07:00
            ' and 07:30 entries of GetLocalTimeLabelText.
            ldblCalcHours = 7.0R
        ElseIf ldblCalcHours = 31.5R Then
            ldblCalcHours = 7.5R
        ElseIf ldblCalcHours = 32.0R Then
            ldblCalcHours = 8.0R
        ElseIf ldblCalcHours = 32.5R Then
            ldblCalcHours = 8.5R
        ElseIf ldblCalcHours = 33.0R Then
            ' 33.0 becomes 9.0. Every output is exactly 24 less than its test value, so any entry
            ' added to this chain has to follow the same rule or the labels will show the wrong
            ' hour.
            ldblCalcHours = 9.0R
        ElseIf ldblCalcHours = 33.5R Then
            ldblCalcHours = 9.5R
        ElseIf ldblCalcHours = 34.0R Then
            ldblCalcHours = 10.0R
        ElseIf ldblCalcHours = 34.5R Then
            ldblCalcHours = 10.5R
        ElseIf ldblCalcHours = 35.0R Then
            ldblCalcHours = 11.0R
        ElseIf ldblCalcHours = 35.5R Then
            ldblCalcHours = 11.5R
        ElseIf ldblCalcHours = 36.0R Then
            ' 36.0 becomes 12.0, which the label method shows as 12:00 and 12:00 PM, the noon
            ' entry.
            ldblCalcHours = 12.0R
        ElseIf ldblCalcHours = 36.5R Then
            ldblCalcHours = 12.5R
        ElseIf ldblCalcHours = 37.0R Then
            ldblCalcHours = 13.0R
        ElseIf ldblCalcHours = 37.5R Then
            ldblCalcHours = 13.5R
        ElseIf ldblCalcHours = 38.0R Then
            ' 38.0 is the last test, and its result of 14.0 shows as 14:00 and 2:00 PM. A value
            ' one half hour higher, 38.5, matches nothing, falls to the Else below and reaches the
            ' label method unchanged.
            ldblCalcHours = 14.0R
        Else : Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Sets both result labels from ldblCalcHours alone, and reads mgtsCurrentOffset only in the
    ''' error branch. It does no wrapping of its own, so the value must already lie in -12.0 to 24.0
    ''' when it is called.
    ''' </summary>
    Public Sub GetLocalTimeLabelText()
        ' A negative value is a local time on the previous day and is shown as the value plus 24
        ' hours. For example, -5.0 becomes 19.0 and shows "19:00" and "7:00 PM". -12.0 becomes
        ' 12.0 and shows "12:00" and "12:00 PM".
        If ldblCalcHours = -12.0R Then
            ' Each test is an exact Double equality, like those in ConformTo24HourFormat. The
            ' chain therefore works only for whole and half hours and for the two quarter-hour
            ' values further down. The first matching test sets both value labels, and the rest of
            ' the chain is skipped.
            lblShow24HourLocal.Text = "12:00"
            lblShow12HourLocal.Text = "12:00 PM"
        ElseIf ldblCalcHours = -11.5R Then
            lblShow24HourLocal.Text = "12:30"
            lblShow12HourLocal.Text = "12:30 PM"
        ElseIf ldblCalcHours = -11.0R Then
            ' From 13:00 on, the 12-hour text uses the 24-hour hour minus 12, written without a
            ' leading zero. Here 13 - 12 = 1 gives 1:00 PM.
            lblShow24HourLocal.Text = "13:00"
            lblShow12HourLocal.Text = "1:00 PM"
        ElseIf ldblCalcHours = -10.5R Then
            lblShow24HourLocal.Text = "13:30"
            lblShow12HourLocal.Text = "1:30 PM"
        ElseIf ldblCalcHours = -10.0R Then
            lblShow24HourLocal.Text = "14:00"
            lblShow12HourLocal.Text = "2:00 PM"
        ElseIf ldblCalcHours = -9.5R Then
            lblShow24HourLocal.Text = "14:30"
            lblShow12HourLocal.Text = "2:30 PM"
        ElseIf ldblCalcHours = -9.0R Then
            lblShow24HourLocal.Text = "15:00"
            lblShow12HourLocal.Text = "3:00 PM"
        ElseIf ldblCalcHours = -8.5R Then
            lblShow24HourLocal.Text = "15:30"
            lblShow12HourLocal.Text = "3:30 PM"
        ElseIf ldblCalcHours = -8.0R Then
            lblShow24HourLocal.Text = "16:00"
            lblShow12HourLocal.Text = "4:00 PM"
        ElseIf ldblCalcHours = -7.5R Then
            lblShow24HourLocal.Text = "16:30"
            lblShow12HourLocal.Text = "4:30 PM"
        ElseIf ldblCalcHours = -7.0R Then
            lblShow24HourLocal.Text = "17:00"
            lblShow12HourLocal.Text = "5:00 PM"
        ElseIf ldblCalcHours = -6.5R Then
            lblShow24HourLocal.Text = "17:30"
            lblShow12HourLocal.Text = "5:30 PM"
        ElseIf ldblCalcHours = -6.0R Then
            lblShow24HourLocal.Text = "18:00"
            lblShow12HourLocal.Text = "6:00 PM"
        ElseIf ldblCalcHours = -5.5R Then
            lblShow24HourLocal.Text = "18:30"
            lblShow12HourLocal.Text = "6:30 PM"
        ElseIf ldblCalcHours = -5.0R Then
            lblShow24HourLocal.Text = "19:00"
            lblShow12HourLocal.Text = "7:00 PM"
        ElseIf ldblCalcHours = -4.5R Then
            lblShow24HourLocal.Text = "19:30"
            lblShow12HourLocal.Text = "7:30 PM"
        ElseIf ldblCalcHours = -4.0R Then
            lblShow24HourLocal.Text = "20:00"
            lblShow12HourLocal.Text = "8:00 PM"
        ElseIf ldblCalcHours = -3.5R Then
            lblShow24HourLocal.Text = "20:30"
            lblShow12HourLocal.Text = "8:30 PM"
        ElseIf ldblCalcHours = -3.0R Then
            lblShow24HourLocal.Text = "21:00"
            lblShow12HourLocal.Text = "9:00 PM"
        ElseIf ldblCalcHours = -2.5R Then
            lblShow24HourLocal.Text = "21:30"
            lblShow12HourLocal.Text = "9:30 PM"
        ElseIf ldblCalcHours = -2.0R Then
            lblShow24HourLocal.Text = "22:00"
            lblShow12HourLocal.Text = "10:00 PM"
        ElseIf ldblCalcHours = -1.5R Then
            lblShow24HourLocal.Text = "22:30"
            lblShow12HourLocal.Text = "10:30 PM"
        ElseIf ldblCalcHours = -1.0R Then
            lblShow24HourLocal.Text = "23:00"
            lblShow12HourLocal.Text = "11:00 PM"
        ElseIf ldblCalcHours = -0.5R Then
            ' -0.5 + 24 = 23.5, half an hour before midnight. The next entry, 0.0, starts the
            ' local day itself and is the first to read AM.
            lblShow24HourLocal.Text = "23:30"
            lblShow12HourLocal.Text = "11:30 PM"
        ElseIf ldblCalcHours = 0.0R Then
            ' Midnight reads "12:00 AM" in 12-hour form, while 12.0 further down reads "12:00 PM".
            lblShow24HourLocal.Text = "00:00"
            lblShow12HourLocal.Text = "12:00 AM"
        ElseIf ldblCalcHours = 0.5R Then
            lblShow24HourLocal.Text = "00:30"
            ' Hour 0 is written as 12 in the 12-hour text for both 0.0 and 0.5, which gives 12:30
            ' AM rather than 0:30 AM.
            lblShow12HourLocal.Text = "12:30 AM"
        ElseIf ldblCalcHours = 1.0R Then
            lblShow24HourLocal.Text = "01:00"
            ' From here the 24-hour text keeps a leading zero, as in 01:00, while the 12-hour text
            ' drops it, as in 1:00 AM. Both forms keep this pattern through 9.5.
            lblShow12HourLocal.Text = "1:00 AM"
        ElseIf ldblCalcHours = 1.5R Then
            lblShow24HourLocal.Text = "01:30"
            lblShow12HourLocal.Text = "1:30 AM"
        ElseIf ldblCalcHours = 2.0R Then
            lblShow24HourLocal.Text = "02:00"
            lblShow12HourLocal.Text = "2:00 AM"
        ElseIf ldblCalcHours = 2.5R Then
            lblShow24HourLocal.Text = "02:30"
            lblShow12HourLocal.Text = "2:30 AM"
        ElseIf ldblCalcHours = 3.0R Then
            lblShow24HourLocal.Text = "03:00"
            lblShow12HourLocal.Text = "3:00 AM"
        ElseIf ldblCalcHours = 3.5R Then
            lblShow24HourLocal.Text = "03:30"
            lblShow12HourLocal.Text = "3:30 AM"
        ElseIf ldblCalcHours = 4.0R Then
            lblShow24HourLocal.Text = "04:00"
            lblShow12HourLocal.Text = "4:00 AM"
        ElseIf ldblCalcHours = 4.5R Then
            lblShow24HourLocal.Text = "04:30"
            lblShow12HourLocal.Text = "4:30 AM"
        ElseIf ldblCalcHours = 5.0R Then
            lblShow24HourLocal.Text = "05:00"
            lblShow12HourLocal.Text = "5:00 AM"
        ElseIf ldblCalcHours = 5.5R Then
            lblShow24HourLocal.Text = "05:30"
            lblShow12HourLocal.Text = "5:30 AM"
        ElseIf ldblCalcHours = 5.75R Then
            ' 5.75 is 5 hours plus 0.75 x 60 = 45 minutes, so it shows 05:45. It sits between 5.5
            ' and 6.0. Its position does not change the result, since each test is an exact match,
            ' but it keeps the chain in ascending order.
            lblShow24HourLocal.Text = "05:45"
            lblShow12HourLocal.Text = "5:45 AM"
        ElseIf ldblCalcHours = 6.0R Then
            lblShow24HourLocal.Text = "06:00"
            lblShow12HourLocal.Text = "6:00 AM"
        ElseIf ldblCalcHours = 6.5R Then
            lblShow24HourLocal.Text = "06:30"
            lblShow12HourLocal.Text = "6:30 AM"
        ElseIf ldblCalcHours = 7.0R Then
            lblShow24HourLocal.Text = "07:00"
            lblShow12HourLocal.Text = "7:00 AM"
        ElseIf ldblCalcHours = 7.5R Then
            lblShow24HourLocal.Text = "07:30"
            lblShow12HourLocal.Text = "7:30 AM"
        ElseIf ldblCalcHours = 7.75R Then
            ' 7.75 gives 7 hours and 0.75 x 60 = 45 minutes. These are the only two quarter-hour
            ' entries, so a value such as 6.25 reaches the error branch.
            lblShow24HourLocal.Text = "07:45"
            lblShow12HourLocal.Text = "7:45 AM"
        ElseIf ldblCalcHours = 8.0R Then
            lblShow24HourLocal.Text = "08:00"
            lblShow12HourLocal.Text = "8:00 AM"
        ElseIf ldblCalcHours = 8.5R Then
            lblShow24HourLocal.Text = "08:30"
            lblShow12HourLocal.Text = "8:30 AM"
        ElseIf ldblCalcHours = 9.0R Then
            lblShow24HourLocal.Text = "09:00"
            lblShow12HourLocal.Text = "9:00 AM"
        ElseIf ldblCalcHours = 9.5R Then
            lblShow24HourLocal.Text = "09:30"
            lblShow12HourLocal.Text = "9:30 AM"
        ElseIf ldblCalcHours = 10.0R Then
            lblShow24HourLocal.Text = "10:00"
            lblShow12HourLocal.Text = "10:00 AM"
        ElseIf ldblCalcHours = 10.5R Then
            lblShow24HourLocal.Text = "10:30"
            lblShow12HourLocal.Text = "10:30 AM"
        ElseIf ldblCalcHours = 11.0R Then
            lblShow24HourLocal.Text = "11:00"
            lblShow12HourLocal.Text = "11:00 AM"
        ElseIf ldblCalcHours = 11.5R Then
            lblShow24HourLocal.Text = "11:30"
            lblShow12HourLocal.Text = "11:30 AM"
        ElseIf ldblCalcHours = 12.0R Then
            lblShow24HourLocal.Text = "12:00"
            ' 12.0 is noon and the first non-negative value to read PM. Every entry from 12.0
            ' through 23.5 uses PM, and from 13.0 on the hour in the 12-hour text has 12 taken
            ' off.
            lblShow12HourLocal.Text = "12:00 PM"
        ElseIf ldblCalcHours = 12.5R Then
            lblShow24HourLocal.Text = "12:30"
            lblShow12HourLocal.Text = "12:30 PM"
        ElseIf ldblCalcHours = 13.0R Then
            lblShow24HourLocal.Text = "13:00"
            lblShow12HourLocal.Text = "1:00 PM"
        ElseIf ldblCalcHours = 13.5R Then
            lblShow24HourLocal.Text = "13:30"
            lblShow12HourLocal.Text = "1:30 PM"
        ElseIf ldblCalcHours = 14.0R Then
            lblShow24HourLocal.Text = "14:00"
            lblShow12HourLocal.Text = "2:00 PM"
        ElseIf ldblCalcHours = 14.5R Then
            lblShow24HourLocal.Text = "14:30"
            lblShow12HourLocal.Text = "2:30 PM"
        ElseIf ldblCalcHours = 15.0R Then
            lblShow24HourLocal.Text = "15:00"
            lblShow12HourLocal.Text = "3:00 PM"
        ElseIf ldblCalcHours = 15.5R Then
            lblShow24HourLocal.Text = "15:30"
            lblShow12HourLocal.Text = "3:30 PM"
        ElseIf ldblCalcHours = 16.0R Then
            lblShow24HourLocal.Text = "16:00"
            lblShow12HourLocal.Text = "4:00 PM"
        ElseIf ldblCalcHours = 16.5R Then
            lblShow24HourLocal.Text = "16:30"
            lblShow12HourLocal.Text = "4:30 PM"
        ElseIf ldblCalcHours = 17.0R Then
            lblShow24HourLocal.Text = "17:00"
            lblShow12HourLocal.Text = "5:00 PM"
        ElseIf ldblCalcHours = 17.5R Then
            lblShow24HourLocal.Text = "17:30"
            lblShow12HourLocal.Text = "5:30 PM"
        ElseIf ldblCalcHours = 18.0R Then
            lblShow24HourLocal.Text = "18:00"
            lblShow12HourLocal.Text = "6:00 PM"
        ElseIf ldblCalcHours = 18.5R Then
            lblShow24HourLocal.Text = "18:30"
            lblShow12HourLocal.Text = "6:30 PM"
        ElseIf ldblCalcHours = 19.0R Then
            lblShow24HourLocal.Text = "19:00"
            lblShow12HourLocal.Text = "7:00 PM"
        ElseIf ldblCalcHours = 19.5R Then
            lblShow24HourLocal.Text = "19:30"
            lblShow12HourLocal.Text = "7:30 PM"
        ElseIf ldblCalcHours = 20.0R Then
            lblShow24HourLocal.Text = "20:00"
            lblShow12HourLocal.Text = "8:00 PM"
        ElseIf ldblCalcHours = 20.5R Then
            lblShow24HourLocal.Text = "20:30"
            lblShow12HourLocal.Text = "8:30 PM"
        ElseIf ldblCalcHours = 21.0R Then
            lblShow24HourLocal.Text = "21:00"
            lblShow12HourLocal.Text = "9:00 PM"
        ElseIf ldblCalcHours = 21.5R Then
            lblShow24HourLocal.Text = "21:30"
            lblShow12HourLocal.Text = "9:30 PM"
        ElseIf ldblCalcHours = 22.0R Then
            lblShow24HourLocal.Text = "22:00"
            lblShow12HourLocal.Text = "10:00 PM"
        ElseIf ldblCalcHours = 22.5R Then
            lblShow24HourLocal.Text = "22:30"
            lblShow12HourLocal.Text = "10:30 PM"
        ElseIf ldblCalcHours = 23.0R Then
            lblShow24HourLocal.Text = "23:00"
            lblShow12HourLocal.Text = "11:00 PM"
        ElseIf ldblCalcHours = 23.5R Then
            lblShow24HourLocal.Text = "23:30"
            lblShow12HourLocal.Text = "11:30 PM"
        ElseIf ldblCalcHours = 24.0R Then
            ' ConformTo24HourFormat turns 24.0 into 0.0. This entry is therefore reached only when
            ' the field arrives here without passing through that step.
            lblShow24HourLocal.Text = "24:00"
            lblShow12HourLocal.Text = "12:00 PM"
        Else
            ' Reached for any value without an entry, such as 8.75 or anything outside -12.0 to
            ' 24.0. The captions on the left are rewritten to describe the error, and in this form
            ' only frmConvert_Load sets them back.
            lbl24HourLocal.Text = "Calc Error for this Offset:"
            ' mgtsCurrentOffset is read only here in this form. Its ToString text takes the place
            ' of a time, so whatever it holds appears next to the raw calculated value below.
            lblShow24HourLocal.Text = mgtsCurrentOffset.ToString
            lbl12HourLocal.Text = "Value Calculated was:"
            ' The Double becomes label text by implicit conversion, so the raw calculated value is
            ' shown as it stands.
            lblShow12HourLocal.Text = ldblCalcHours
            ' The box is modal, so this method, and the handler that called it, wait until it is
            ' dismissed. Closing it reactivates the form, and frmConvert_Activated then puts the
            ' placeholder back in the combo. The error captions and values stay on screen after
            ' that.
            MessageBox.Show("Sorry." & vbNewLine &
                            "If you live in the goofy Kathmandu Time Zone of UTC+05:45 hours, this calculation cannot be accomodated by this program." & vbNewLine &
                            "I guess I was just too lazy to put in all the possibilites for that time zone." & vbNewLine &
                            "I mean what are the chances that someone in that part of the world is going to be using this program anyway?" & vbNewLine & vbNewLine &
                            "But, if you are using this program and really would like this feature added, send your request to me via my email address at QRZ.com." & vbNewLine &
                            "73," & vbNewLine &
                            "de OBRORIO", "Time Zone not handled...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region

#Region " Event Methods and Functions "

    ''' <summary>
    ''' Runs on every text change, whether from a list pick, typing, or code setting Text. Only the
    ''' exact strings in the list produce a result. Anything else typed, and the "Select UTC Hour"
    ''' placeholder, matches no branch and changes nothing.
    ''' </summary>
    Private Sub cboUtcHour_TextChanged(sender As Object, e As System.EventArgs) Handles cboUtcHour.TextChanged
        ' Both the empty item at the top of the list and the reset in frmConvert_FormClosing land
        ' here.
        If cboUtcHour.Text = "" Then
            ' Only the value labels are blanked. The captions are not touched, so error captions
            ' from an earlier failed pick remain, and ldblCalcHours keeps its last value.
            lblShow24HourLocal.Text = ""
            lblShow12HourLocal.Text = ""
        ElseIf cboUtcHour.Text = "00:00" Then
            ' Each branch creates its own UtcToLocal and passes the whole UTC hour. The value
            ' returned has to fall in the range the two helper methods cover. That range is -12.0
            ' to 38.0 in half-hour steps, plus 5.75 and 7.75. Any other value ends in the error
            ' branch of GetLocalTimeLabelText.
            Dim NewUtcToLocal As Double
            ' The locals are declared inside each ElseIf block, so every branch can reuse the same
            ' names without clashing.
            Dim objUtcToLocal As UtcToLocal
            ' A fresh UtcToLocal is created per pick, so nothing from an earlier call on such an
            ' object carries over. The only state this form keeps between picks is ldblCalcHours.
            objUtcToLocal = New UtcToLocal
            ' The argument is the hour of the selected text as a whole number, 0 for "00:00". The
            ' Double that comes back is the value the rest of this branch wraps and formats.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(0)
            ' Writing to the field links the next two calls, which take no arguments and both work
            ' on ldblCalcHours.
            ldblCalcHours = NewUtcToLocal
            ' ConformTo24HourFormat has to run before GetLocalTimeLabelText. The label method only
            ' has entries up to 24.0, so a value such as 26.5 left unwrapped would land in its
            ' error branch instead of showing 02:30.
            ConformTo24HourFormat()
            ' In its error branch, GetLocalTimeLabelText shows a modal box, so when debugging is
            ' on, the debug box below waits until that one is dismissed.
            GetLocalTimeLabelText()
            ' The debug box appears only when mgblnDebug is true. It comes after the labels are
            ' updated, so the values it lists are the ones on screen. ldblCalcHours is read after
            ' ConformTo24HourFormat, so it can differ from NewUtcToLocal, for example 2.0 against
            ' 26.0.
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(0)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "01:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 1. If the call returned -4.0, ConformTo24HourFormat would leave it alone
            ' because it is negative, and the labels would show 20:00 and 8:00 PM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(1)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            ' Every operand is made a String before joining, with ToString on the two Doubles, so
            ' + concatenates text rather than attempting numeric addition.
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(1)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "02:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 2. A returned 27.0 would be wrapped to 3.0 and shown as 03:00 and 3:00 AM. The
            ' debug box would then list 27 and 3 as the two values.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(2)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            ' The source lines listed in this box are fixed text. Only the last two lines of the
            ' message carry values computed in this branch.
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(2)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "03:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 3. A returned 0.0 matches none of the wrapping tests and reaches the midnight
            ' entry, which shows 00:00 and 12:00 AM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(3)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(3)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "04:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 4. A returned 24.0 would become 0.0 in ConformTo24HourFormat and show as 00:00
            ' and 12:00 AM, not through the 24.0 entry of the label method.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(4)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(4)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "05:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 5. A returned 10.75 matches no wrapping test and no label entry, so the
            ' captions change to the error text, the raw 10.75 is shown, and the information box
            ' appears before any debug box.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(5)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(5)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "06:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 6. A returned 11.5 passes through ConformTo24HourFormat unchanged and shows as
            ' 11:30 and 11:30 AM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(6)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(6)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "07:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 7. A returned 2.0 reaches GetLocalTimeLabelText as 2.0 and shows as 02:00 and
            ' 2:00 AM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(7)
            ldblCalcHours = NewUtcToLocal
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(7)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "08:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 8. A returned 13.0 stays as it is and shows as 13:00 and 1:00 PM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(8)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(8)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "09:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 9. A returned -0.5 is left negative by the wrapping step and shows as 23:30 and
            ' 11:30 PM, a time on the previous local day.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(9)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(9)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "10:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 10. A returned 15.5 is within one day already and shows as 15:30 and 3:30 PM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(10)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(10)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "11:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 11. A returned 35.5 would become 35.5 - 24 = 11.5 and show as 11:30 and 11:30
            ' AM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(11)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble11)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "12:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 12. A returned 7.0 needs no wrapping and shows as 07:00 and 7:00 AM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(12)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(12)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "13:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 13. A returned 29.75 has no wrapping test, stays at 29.75, and sends
            ' GetLocalTimeLabelText to its error branch.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(13)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(13)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "14:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 14. A returned 38.0 is the highest value the wrapping step handles. It becomes
            ' 14.0 and shows as 14:00 and 2:00 PM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(14)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(14)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "15:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 15. A returned 5.75 is left as it is and reaches the quarter-hour entry, which
            ' shows 05:45 and 5:45 AM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(15)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(15)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "16:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 16. A returned 24.5 would become 0.5 and show as 00:30 and 12:30 AM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(16)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(16)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "17:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 17. A returned 12.0 shows as 12:00 and 12:00 PM, the noon entry.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(17)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(17)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "18:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 18. A returned 38.5 is beyond the last wrapping test, so it reaches the error
            ' branch and lblShow12HourLocal shows 38.5 as it stands.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(18)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(18)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "19:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 19. A returned 31.5 would become 7.5 and show as 07:30 and 7:30 AM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(19)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(19)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "20:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 20. A returned -6.5 is shown as -6.5 + 24 = 17.5, that is 17:30 and 5:30 PM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(20)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(20)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "21:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 21. A returned 18.0 needs no wrapping and shows as 18:00 and 6:00 PM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(21)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(21)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "22:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 22. A returned 33.0 would become 9.0 and show as 09:00 and 9:00 AM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(22)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(22)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "23:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' Hour 23. A returned 36.5 would become 12.5 and show as 12:30 and 12:30 PM.
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(23)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(23)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        ElseIf cboUtcHour.Text = "24:00" Then
            Dim NewUtcToLocal As Double
            Dim objUtcToLocal As UtcToLocal
            objUtcToLocal = New UtcToLocal
            ' "24:00" passes hour 0, so it gives the same local time as "00:00".
            NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(0)
            ldblCalcHours = NewUtcToLocal
            ConformTo24HourFormat()
            GetLocalTimeLabelText()
            If mgblnDebug Then MessageBox.Show("Dim NewUtcToLocal As Double" + vbNewLine _
                                               + "Dim objUtcToLocal As UtcToLocal" + vbNewLine _
                                               + "objUtcToLocal = New UtcToLocal" + vbNewLine _
                                               + "NewUtcToLocal = objUtcToLocal.ConvertHourToDouble(0)" + vbNewLine _
                                               + "ldblCalcHours = NewUtcToLocal" + vbNewLine + vbNewLine _
                                               + "Results from Class UtcToLocal.vb are:" + vbNewLine _
                                               + "NewUtcToLocal = " + NewUtcToLocal.ToString + vbNewLine _
                                               + "ldblCalcHours = " + ldblCalcHours.ToString, "Debug cboUtcHour selected text...")
        End If
    End Sub

    ''' <summary>
    ''' The form's AcceptButton and CancelButton both point at btnExit, so Enter and Escape close
    ''' the form as well.
    ''' </summary>
    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        ' Closing raises FormClosing, whose reset of the combo text blanks the value labels as the
        ' form goes.
        Me.Close()
    End Sub

#End Region

End Class
