' Stand-in for the Windows speech (SAPI) interop: SpVoice hands the text to Debian's espeak-ng
' and waits until it has been spoken.
Namespace SpeechLib
    Public Class SpVoice
        Public Sub Speak(Text As String)
            Dim startInfo As New System.Diagnostics.ProcessStartInfo("espeak-ng") With {.UseShellExecute = False, .RedirectStandardInput = True}
            Using espeak As System.Diagnostics.Process = System.Diagnostics.Process.Start(startInfo)
                espeak.StandardInput.WriteLine(Text)
                espeak.StandardInput.Close()
                espeak.WaitForExit()
            End Using
        End Sub
    End Class
End Namespace
