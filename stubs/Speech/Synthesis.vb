' Stand-in for the framework's speech synthesizer, which Mono lacks: Debian's espeak-ng speaks the text.
Namespace System.Speech.Synthesis

    Public Class SpeechSynthesizer
        Implements IDisposable
        Private ReadOnly context As Threading.SynchronizationContext = ComponentModel.AsyncOperationManager.SynchronizationContext
        Private espeak As Diagnostics.Process
        Public Event SpeakCompleted As EventHandler(Of SpeakCompletedEventArgs)

        ' Starts espeak-ng and returns without waiting for it, as the real SpeakAsync does; when it
        ' ends, SpeakCompleted is raised on the thread that made the synthesizer.
        Public Sub SpeakAsync(textToSpeak As String)
            Dim start As New Diagnostics.ProcessStartInfo("espeak-ng", """" & textToSpeak & """")
            start.UseShellExecute = False
            espeak = New Diagnostics.Process With {.StartInfo = start, .EnableRaisingEvents = True}
            AddHandler espeak.Exited, Sub() context.Post(Sub(state) RaiseEvent SpeakCompleted(Me, New SpeakCompletedEventArgs()), Nothing)
            espeak.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            espeak?.Dispose()
        End Sub
    End Class

    Public Class SpeakCompletedEventArgs
        Inherits ComponentModel.AsyncCompletedEventArgs

        Friend Sub New()
            MyBase.New(Nothing, False, Nothing)
        End Sub
    End Class
End Namespace
