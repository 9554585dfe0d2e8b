' Stand-in for the desktop's speech recognizer and microphone, which Mono lacks: each line typed on
' the program's standard input is one utterance. While the recognizer is enabled, an utterance that
' is a word of a loaded grammar's choices (case aside) raises SpeechRecognized with that word, on the
' thread that loaded the grammar; other utterances raise nothing.
Namespace System.Speech.Recognition

    Public Class SpeechRecognizer
        Private ReadOnly grammars As New List(Of Grammar)
        Private context As Threading.SynchronizationContext
        Public Property Enabled As Boolean
        Public Event SpeechRecognized As EventHandler(Of SpeechRecognizedEventArgs)

        Public Sub New()
            Dim listener As New Threading.Thread(AddressOf Listen)
            listener.IsBackground = True
            listener.Start()
        End Sub

        Public Sub LoadGrammar(grammar As Grammar)
            context = Threading.SynchronizationContext.Current
            grammars.Add(grammar)
        End Sub

        Private Sub Listen()
            Dim utterance As String = Console.In.ReadLine()
            Do Until utterance Is Nothing
                Hear(utterance.Trim())
                utterance = Console.In.ReadLine()
            Loop
        End Sub

        Private Sub Hear(utterance As String)
            If Not Enabled Then Return
            For Each grammar In grammars.ToArray()
                For Each word In grammar.Builder.Choices.Words
                    If String.Equals(word, utterance, StringComparison.OrdinalIgnoreCase) Then
                        ' The result carries only Text, the word as spelled in the Choices; the
                        ' real RecognitionResult also reports Confidence, Words and Alternates.
                        Dim args As New SpeechRecognizedEventArgs(New RecognitionResult(word))
                        context.Post(Sub(state) RaiseEvent SpeechRecognized(Me, args), Nothing)
                        Return
                    End If
                Next
            Next
        End Sub
    End Class

    Public Class Grammar
        Friend ReadOnly Builder As GrammarBuilder

        Public Sub New(builder As GrammarBuilder)
            Me.Builder = builder
        End Sub
    End Class

    Public Class GrammarBuilder
        Friend ReadOnly Choices As Choices

        Public Sub New(choices As Choices)
            Me.Choices = choices
        End Sub
    End Class

    Public Class Choices
        Friend ReadOnly Words As String()

        Public Sub New(ParamArray words As String())
            Me.Words = words
        End Sub
    End Class

    Public Class RecognitionResult
        Public ReadOnly Property Text As String

        Friend Sub New(text As String)
            Me.Text = text
        End Sub
    End Class

    Public Class RecognitionEventArgs
        Inherits EventArgs
        Public ReadOnly Property Result As RecognitionResult

        Friend Sub New(result As RecognitionResult)
            Me.Result = result
        End Sub
    End Class

    Public Class SpeechRecognizedEventArgs
        Inherits RecognitionEventArgs

        Friend Sub New(result As RecognitionResult)
            MyBase.New(result)
        End Sub
    End Class

    ''' <summary>
    ''' Never raised here: this stub's SpeechRecognizer declares no SpeechRecognitionRejected event,
    ''' which the real one has.
    ''' </summary>
    Public Class SpeechRecognitionRejectedEventArgs
        Inherits RecognitionEventArgs

        Friend Sub New(result As RecognitionResult)
            MyBase.New(result)
        End Sub
    End Class
End Namespace
