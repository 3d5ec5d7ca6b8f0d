' Stand-in for the DigitalPersona fingerprint SDK (DPFP): a plain stand-in written for this project.
' EventHandlerStatus is what an OnEnroll / OnComplete handler hands back to the control.
' FingerReader is the reader drawn inside both controls: a box naming the finger, a button
' "Poser le doigt" that lays it on the reader, and a line telling how the last touch went.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DPFP.Gui
    Public Enum EventHandlerStatus
        Success = 0
        Failure = 1
    End Enum

    Friend Class FingerReader
        Inherits Panel

        Private ReadOnly fingerBox As New TextBox()
        Private ReadOnly layButton As New Button()
        Private ReadOnly statusLabel As New Label()

        Public Event FingerGiven(fingerName As String)

        Public Sub New()
            Size = New Size(200, 90)
            fingerBox.Dock = DockStyle.Top
            statusLabel.Dock = DockStyle.Bottom
            statusLabel.Height = 16
            statusLabel.TextAlign = ContentAlignment.MiddleCenter
            layButton.Dock = DockStyle.Fill
            layButton.Text = "Poser le doigt"
            layButton.AutoEllipsis = True
            AddHandler layButton.Click, Sub() RaiseEvent FingerGiven(fingerBox.Text)
            Controls.Add(layButton)
            Controls.Add(statusLabel)
            Controls.Add(fingerBox)
        End Sub

        Public Sub ShowStatus(text As String)
            statusLabel.Text = text
        End Sub
    End Class
End Namespace
