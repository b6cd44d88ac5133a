Imports System.Reflection
Imports HamForms = HamTimer.My.MyProject
Imports CtForms = CustomTimer.My.MyProject

''' <summary>
''' Starts the two programs' main forms as their application framework does, on the test's UI
''' thread, and starts them again to see what was saved.
''' </summary>
Module Programs
    Public ReadOnly Property HamSettings As HamTimer.My.MySettings
        Get
            Return HamTimer.My.MySettings.Default
        End Get
    End Property

    Public ReadOnly Property CtSettings As CustomTimer.My.MySettings
        Get
            Return CustomTimer.My.MySettings.Default
        End Get
    End Property

    Public Function Main() As HamTimer.frmMain
        Return HamForms.Forms.frmMain
    End Function

    Public Function Timer() As CustomTimer.frmCustomTimer
        Return CtForms.Forms.frmCustomTimer
    End Function

    ''' <summary>Closes HamTimer, as its Exit does, and starts it again with what was saved.</summary>
    Public Function RestartHam() As HamTimer.frmMain
        If Main().Visible Then Main().Close()
        HamForms.Forms.frmOptions = Nothing
        HamForms.Forms.frmConvert = Nothing
        HamSettings.Reload()
        Main().Show()
        Ui.Pump(300)
        Return Main()
    End Function

    ''' <summary>Starts HamTimer with its default settings, changed by the given step first.</summary>
    Public Function FreshHam(Optional settings As Action(Of HamTimer.My.MySettings) = Nothing) As HamTimer.frmMain
        If Main().Visible Then Main().Close()
        HamSettings.Reset()
        If settings IsNot Nothing Then settings(HamSettings)
        HamSettings.Save()
        Return RestartHam()
    End Function

    Public Function RestartTimer() As CustomTimer.frmCustomTimer
        If Timer().Visible Then Timer().Close()
        CtSettings.Reload()
        Timer().Show()
        Ui.Pump(300)
        Return Timer()
    End Function

    Public Function FreshTimer(Optional settings As Action(Of CustomTimer.My.MySettings) = Nothing) As CustomTimer.frmCustomTimer
        If Timer().Visible Then Timer().Close()
        CtSettings.Reset()
        If settings IsNot Nothing Then settings(CtSettings)
        CtSettings.Save()
        Return RestartTimer()
    End Function

    ''' <summary>Raises a control's own event as the mouse or keyboard would.</summary>
    Public Sub Raise(target As Object, handlerName As String, args As EventArgs)
        target.GetType().GetMethod(handlerName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public,
                                   Nothing, New Type() {args.GetType()}, Nothing).Invoke(target, New Object() {args})
    End Sub

    ''' <summary>
    ''' Tells whether the form flashed from now on. The flash minimises and restores the window
    ''' between pauses that hold its thread for more than a second, and the pauses are what shows
    ''' with no window manager to minimise it.
    ''' </summary>
    Public Function Flashes() As Func(Of Boolean)
        Ui.Longest = TimeSpan.Zero
        Return Function() Ui.Longest.TotalMilliseconds > 1300
    End Function

    ''' <summary>
    ''' The sound card of the tests: ALSA writes what is played to a file in the test HOME, so the
    ''' file's length tells whether a sound was played.
    ''' </summary>
    Private ReadOnly playedFile As String = SetUpSound()

    Private Function SetUpSound() As String
        Dim home As String = Environment.GetEnvironmentVariable("HOME")
        Dim played As String = Path.Combine(home, "played.raw")
        File.WriteAllText(Path.Combine(home, ".asoundrc"),
                          "pcm.!default { type file; slave.pcm ""null""; file """ & played & """; format ""raw""; truncate false }" & vbLf)
        Return played
    End Function

    Public Function Played() As Long
        Return Directory.GetFiles(Path.GetDirectoryName(playedFile), Path.GetFileName(playedFile) & "*").Length
    End Function

    Public ReadOnly Property DefaultWav As String
        Get
            Return HamTimer.modGlobals.mgstrAppPath & "\Sounds\Default.wav"
        End Get
    End Property
End Module

Module Clicks
    ''' <summary>Clicks a check box, radio button or button as the mouse does.</summary>
    Public Sub Click(target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Presses Tab, which moves on from the box and checks its entry.</summary>
    Public Sub Tab(f As Form, from As Control)
        f.SelectNextControl(from, True, True, True, True)
    End Sub
End Module
