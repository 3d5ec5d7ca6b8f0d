' Stand-in for the SAPI voice (SpeechLib, ProgId SAPI.SpVoice): a plain stand-in written for this
' project. Nothing is said aloud: each text "spoken" is written to standard output as
' "[voix] text" and the same line is appended to voice.log in Path.GetTempPath() (so a test can
' point TMPDIR at a folder of its own).
Imports System.IO

Namespace SpeechLib
    Friend Module VoiceLog
        Private ReadOnly gate As New Object()

        Public Sub Say(text As String)
            Dim line As String = "[voix] " & text
            SyncLock gate
                Console.WriteLine(line)
                File.AppendAllText(Path.Combine(Path.GetTempPath(), "voice.log"), line & Environment.NewLine)
            End SyncLock
        End Sub
    End Module
End Namespace
