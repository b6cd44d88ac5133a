Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one thread that owns all the forms, as the programs' own UI thread
''' does, and answers their modal windows from a timer.
''' </summary>
Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each a As Action In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Private answerFailure As ExceptionDispatchInfo

    Public Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        answerFailure = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If answerFailure IsNot Nothing Then answerFailure.Throw()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Lets timers and events run for the given time.</summary>
    Public Sub Pump(ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < until
            DoEvents()
        Loop
    End Sub

    ''' <summary>The longest time one round of events took, since it was last cleared.</summary>
    Public Longest As TimeSpan

    Private Sub DoEvents()
        Dim before As Date = Date.Now
        Application.DoEvents()
        If Date.Now - before > Longest Then Longest = Date.Now - before
        Thread.Sleep(10)
    End Sub

    ''' <summary>Pumps until the condition holds, at most the given time.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional ms As Integer = 10000) As Boolean
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do Until condition()
            If Date.Now > until Then Return False
            DoEvents()
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Hands each modal window that opens from now on to the answer, in turn, and returns the
    ''' captions of the windows answered.
    ''' </summary>
    Public Function Answer(ParamArray answers As Action(Of Form)()) As List(Of String)
        Dim captions As New List(Of String)
        Dim seen As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Dim timer As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f) Then
                                           seen.Add(f)
                                           captions.Add(f.Text)
                                           Dim reply As Action(Of Form) = answers(captions.Count - 1)
                                           Dim window As Form = f
                                           f.BeginInvoke(Sub()
                                                             Try
                                                                 reply(window)
                                                                 ' A file window is shown again by the same form.
                                                                 seen.Remove(window)
                                                             Catch ex As Exception
                                                                 answerFailure = ExceptionDispatchInfo.Capture(ex)
                                                                 window.Close()
                                                             End Try
                                                         End Sub)
                                           If captions.Count = answers.Length Then timer.Stop()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Return captions
    End Function

    ''' <summary>Closes the window as its Close or Cancel would.</summary>
    Public Sub Dismiss(f As Form)
        f.Close()
    End Sub

    Public Function Controls(Of T As Control)(parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(DirectCast(c, T))
            found.AddRange(Controls(Of T)(c))
        Next
        Return found
    End Function

    ''' <summary>Types the text into the window's text box and presses its OK button.</summary>
    Public Function Enter(text As String) As Action(Of Form)
        Return Sub(f As Form)
                   Controls(Of TextBox)(f).First().Text = text
                   Ok(f)
               End Sub
    End Function

    ''' <summary>Presses the file window's Open button.</summary>
    Public Sub Open(f As Form)
        Controls(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
    End Sub

    ''' <summary>Presses the window's OK button.</summary>
    Public Sub Ok(f As Form)
        Controls(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
    End Sub
End Module
