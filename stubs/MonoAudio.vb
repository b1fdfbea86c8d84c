' Stand-in for My.Computer.Audio, compiled into the plug-in only where it runs under Mono (see
' EigeneUhr.vbproj). There the real member looks for winmm.dll and plays nothing, and these
' machines have no sound device. Play checks the file as the real member does, then writes the
' full path of the file it plays to standard output, so the chime and "Test" can be seen.
Imports System.IO

Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Audio() As MonoAudio
            Get
                Return New MonoAudio
            End Get
        End Property
    End Class

    Friend Class MonoAudio
        Public Sub Play(ByVal location As String)
            If Not File.Exists(location) Then
                Throw New FileNotFoundException("Die Datei wurde nicht gefunden.", location)
            End If
            Console.WriteLine("Audio.Play: " & Path.GetFullPath(location))
        End Sub
    End Class
End Namespace
