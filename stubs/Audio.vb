' Stand-in for My.Computer.Audio.Play, compiled into both programs. Under Mono's Visual Basic
' run-time, Play("") does not throw and a missing file fails later on a pool thread, which ends
' the program. This one throws in the caller, as the forms' Try/Catch blocks expect: an empty
' location throws ArgumentNullException, and the file is loaded before it plays in the background.
Namespace My
    Partial Friend Class MyComputer
        Private ReadOnly mAudio As New MyAudio

        Public Shadows ReadOnly Property Audio As MyAudio
            Get
                Return mAudio
            End Get
        End Property
    End Class

    Friend Class MyAudio
        Public Sub Play(location As String)
            If String.IsNullOrEmpty(location) Then Throw New ArgumentNullException("location")
            Dim player As New System.Media.SoundPlayer(location)
            player.Load()
            player.Play()
        End Sub
    End Class
End Namespace
