' Stand-in for System.Speech.Synthesis of the System.Speech assembly, which Mono lacks.
' The speaker is standard output: each text spoken is written there as "Speaking: " and the text.
Namespace Synthesis

    Public Class SpeechSynthesizer

        Public Sub Speak(ByVal textToSpeak As String)
            Console.WriteLine("Speaking: " & textToSpeak)
        End Sub

        Public Sub SpeakAsync(ByVal textToSpeak As String)
            Console.WriteLine("Speaking: " & textToSpeak)
        End Sub

    End Class

End Namespace
