' Stand-in for one member of Visual Basic's run-time library: My.Computer.Audio.Play.
' Under Mono, Play with AudioPlayMode.Background loads the file on a worker thread, so a missing file
' ends the program there instead of throwing to the caller as it does under .NET on Windows. This
' Play throws FileNotFoundException at once when the file is not there, then hands on to the runtime's.
Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly m_Audio As New MyAudio

        Public Shadows ReadOnly Property Audio() As MyAudio
            Get
                Return m_Audio
            End Get
        End Property
    End Class

    Friend Class MyAudio
        Inherits Microsoft.VisualBasic.Devices.Audio

        Public Shadows Sub Play(ByVal location As String, ByVal playMode As AudioPlayMode)
            If Not System.IO.File.Exists(location) Then Throw New System.IO.FileNotFoundException("Sound file not found.", location)
            MyBase.Play(location, playMode)
        End Sub
    End Class
End Namespace
