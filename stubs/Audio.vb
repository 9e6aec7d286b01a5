' Stand-in for My.Computer.Audio.Play of Microsoft.VisualBasic: Mono's runtime loads the sound on a
' background thread, so a missing or unreadable file never reaches the caller. This one loads the file
' before it plays, as the runtime on Windows does. Compiled into the program (src/ includes this file).
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Audio() As Tonwiedergabe
            Get
                Return New Tonwiedergabe()
            End Get
        End Property
    End Class

    Friend Class Tonwiedergabe
        Public Sub Play(ByVal location As String)
            Dim Spieler As New System.Media.SoundPlayer(location)
            Spieler.Load()
            Spieler.Play()
        End Sub
    End Class
End Namespace
