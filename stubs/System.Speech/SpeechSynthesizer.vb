' Stand-in for System.Speech (speech synthesis, absent from Mono): a plain stand-in written for
' this project. SpeakAsync hands the text to VoiceLog at once; Volume and Rate are kept as set.

Namespace System.Speech.Synthesis
    Public Class SpeechSynthesizer
        Public Property Volume As Integer = 100
        Public Property Rate As Integer

        Public Sub SpeakAsync(textToSpeak As String)
            VoiceLog.Say(textToSpeak)
        End Sub
    End Class
End Namespace
