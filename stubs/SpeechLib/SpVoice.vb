' Stand-in for the SAPI voice (SpeechLib, ProgId SAPI.SpVoice): a plain stand-in written for this
' project. The program makes it with CreateObject("sapi.spvoice"), which under Mono finds the
' class by its ProgId in the assemblies beside the program, and calls it late-bound. Speak hands
' the text to VoiceLog at once, whatever the flags (0 = wait, 1 = asynchronous). The one voice
' offered is a French one.
Imports System.Collections.ObjectModel
Imports System.Runtime.InteropServices

Namespace SpeechLib
    <ComVisible(True), ProgId("SAPI.SpVoice")>
    Public Class SpVoice
        Private Shared ReadOnly voices As New ReadOnlyCollection(Of SpObjectToken)(
            {New SpObjectToken("Voix QUAREVAN - French (France)")})

        Public Property Voice As SpObjectToken = voices(0)
        Public Property Rate As Integer
        Public Property Volume As Integer = 100

        Public Function GetVoices() As ReadOnlyCollection(Of SpObjectToken)
            Return voices
        End Function

        Public Sub Speak(text As String, Optional flags As Integer = 0)
            VoiceLog.Say(text)
        End Sub
    End Class

    <ComVisible(True)>
    Public Class SpObjectToken
        Private ReadOnly description As String

        Friend Sub New(description As String)
            Me.description = description
        End Sub

        Public Function GetDescription() As String
            Return description
        End Function
    End Class
End Namespace
