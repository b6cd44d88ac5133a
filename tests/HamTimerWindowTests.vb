Imports HamTimer.modGlobals

''' <summary>
''' Each test starts HamTimer from its default settings through FreshHam inside Ui.Run, so the form
''' and its menus are driven on the one thread that owns them.
''' </summary>
Public Class HamTimerWindowTests
    ''' <summary>Puts a script that writes down its arguments in a folder of the test HOME.</summary>
    Private Function Recorder(name As String) As String
        ' The script goes under HOME/bin, so a test that needs it found by name must put that
        ' folder on PATH itself.
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "bin")
        Directory.CreateDirectory(folder)
        Dim script As String = Path.Combine(folder, name)
        ' The script writes its arguments, joined by spaces, to a file named after itself plus
        ' ".args". For example, a script at HOME/bin/viewer writes HOME/bin/viewer.args, and tests
        ' wait for that file to know the program ran it.
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$@"" > """ & script & ".args""" & vbLf)
        ' Without the execute bit, the program's attempt to start the script would fail.
        Process.Start("chmod", "+x " & script).WaitForExit()
        Return script
    End Function

    <Fact>
    Public Sub OpenCustomTimer_StartsCustomTimerFromBesideHamTimer()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   ' Lists the ids of processes whose command line names CustomTimer.exe by
                   ' scanning the numeric entries of /proc. A process that ends while being read
                   ' throws, so it counts as not running.
                   Dim running = Function() Directory.GetDirectories("/proc").Where(Function(d) Path.GetFileName(d).All(AddressOf Char.IsDigit)).
                                     Where(Function(d)
                                               Try
                                                   Return File.ReadAllText(d & "/cmdline").Contains("CustomTimer.exe")
                                               Catch
                                                   Return False
                                               End Try
                                           End Function).Select(Function(d) CInt(Path.GetFileName(d))).ToList()
                   ' No timer may already run, or the count of one checked below could hold
                   ' without the click.
                   Assert.Empty(running())
                   f.mnuWindowOpenCustomTimer.PerformClick()
                   Assert.True(Ui.WaitFor(Function() running().Count = 1, 5000))
                   Dim timer = Process.GetProcessById(running()(0))
                   ' Pumping for two seconds before checking HasExited shows the started timer
                   ' stays up rather than failing soon after start.
                   Ui.Pump(2000)
                   Assert.False(timer.HasExited)
                   ' Killing it keeps a leftover CustomTimer from failing the empty check the next
                   ' time this runs.
                   timer.Kill()
               End Sub)
    End Sub

    <Fact>
    Public Sub HamTimerHelp_OpensHamTimerChmFromBesideTheExeInTheHelpViewer()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   Dim viewer As String = Recorder("viewer")
                   ' The help click is expected to run the program named by MONO_HELP_VIEWER, so
                   ' the recorder catches the path it is given.
                   Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
                   f.mnuHelpHelp.PerformClick()
                   Assert.True(Ui.WaitFor(Function() File.Exists(viewer & ".args"), 5000))
                   Dim chm As String = File.ReadAllText(viewer & ".args").Trim()
                   ' Backslashes become slashes because the path may be built Windows-style, as
                   ' DefaultWav is.
                   Assert.Equal(Path.Combine(mgstrAppPath, "HamTimer.chm"), chm.Replace("\", "/"))
                   ' A CHM file begins with "ITSF", so this shows the path names a real help file.
                   Assert.Equal("ITSF", File.ReadAllText(chm.Replace("\", "/")).Substring(0, 4))
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenWebPage_HandsThePageToTheDesktopsBrowser()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   Dim opener As String = Recorder("xdg-open")
                   Dim path As String = Environment.GetEnvironmentVariable("PATH")
                   ' The recorder's folder comes first on PATH, so it is the xdg-open found. The
                   ' Finally restores the old PATH for later tests.
                   Environment.SetEnvironmentVariable("PATH", IO.Path.GetDirectoryName(opener) & ":" & path)
                   Try
                       f.mnuHelpOpenWebPage.PerformClick()
                       Assert.True(Ui.WaitFor(Function() File.Exists(opener & ".args"), 5000))
                       Assert.Equal("http://hamtimer.example/hamtimer.htm", File.ReadAllText(opener & ".args").Trim())
                   Finally
                       Environment.SetEnvironmentVariable("PATH", path)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgram_AndExitKeepsTheWindowPositionForTheNextStart()
        Ui.Run(Sub()
                   Dim f = FreshHam()
                   f.mnuHelpAbout.PerformClick()
                   Dim about = HamTimer.My.MyProject.Forms.frmAbout
                   Assert.True(about.Visible)
                   Assert.Equal("About HamTimer", about.Text)
                   Assert.Equal("Version " & mgstrAppRev, about.lblVersion.Text)
                   about.btnOk.PerformClick()
                   Assert.False(about.Visible)

                   ' Exit has to save this location for RestartHam, which reloads the settings, to
                   ' show the window there again.
                   f.Location = New Point(123, 45)
                   f.mnuFileExit.PerformClick()
                   Assert.True(f.IsDisposed)
                   f = RestartHam()
                   Assert.Equal(New Point(123, 45), f.Location)
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_MakesTheSoundsFolderBesideTheExe()
        Ui.Run(Sub()
                   Dim sounds As String = Path.Combine(mgstrAppPath, "Sounds")
                   ' The folder is moved aside so start must create it. It is deleted after the
                   ' check because Directory.Move back fails when the target already exists.
                   Directory.Move(sounds, sounds & ".kept")
                   Try
                       FreshHam()
                       Assert.True(Directory.Exists(sounds))
                       Directory.Delete(sounds)
                   Finally
                       Directory.Move(sounds & ".kept", sounds)
                   End Try
               End Sub)
    End Sub
End Class
