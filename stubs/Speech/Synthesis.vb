' Stand-in for the framework's speech synthesizer, which Mono lacks: Debian's espeak-ng speaks the text.
Namespace System.Speech.Synthesis

    Public Class SpeechSynthesizer

        ' Starts espeak-ng and returns without waiting for it, as the real SpeakAsync does.
        Public Sub SpeakAsync(textToSpeak As String)
            Dim espeak As New Diagnostics.ProcessStartInfo("espeak-ng", """" & textToSpeak & """")
            espeak.UseShellExecute = False
            Diagnostics.Process.Start(espeak)
        End Sub
    End Class
End Namespace
