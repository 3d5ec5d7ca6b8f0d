' Stand-in for the DigitalPersona fingerprint SDK (DPFP): a plain stand-in written for this project.
' EnrollmentControl enrols one finger per touch: the finger named in its box (or given to
' LayFinger) gets the lowest finger bit (0..9) not yet in EnrolledFingerMask, and OnEnroll is
' raised with that bit and a template of the finger. A handler that answers Failure takes the
' bit back out of the mask. Nothing is read while the control is disabled or once
' MaxEnrollFingerCount fingers are enrolled.
Imports System.Windows.Forms

Namespace DPFP.Gui.Enrollment
    Public Class EnrollmentControl
        Inherits UserControl

        Private Const FingerCount As Integer = 10

        Private WithEvents reader As New FingerReader()

        Public Event OnEnroll(Control As Object, FingerMask As Integer, Template As DPFP.Template, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus)

        Public Property EnrolledFingerMask As Integer
        Public Property MaxEnrollFingerCount As Integer = FingerCount
        Public Property ReaderSerialNumber As String = ""

        Public Sub New()
            ' Not docked: the designers set AutoSize with GrowAndShrink, so the control takes the
            ' reader's size.
            Controls.Add(reader)
        End Sub

        ''' <summary>Lays the named finger on the reader, as the button "Poser le doigt" does.</summary>
        Public Sub LayFinger(fingerName As String)
            If InvokeRequired Then
                Invoke(New Action(Of String)(AddressOf LayFinger), fingerName)
                Return
            End If
            If Not Enabled Then Return
            If String.IsNullOrWhiteSpace(fingerName) Then
                reader.ShowStatus("Nommer le doigt")
                Return
            End If

            Dim mask As Integer = 0
            Dim enrolled As Integer = 0
            For i As Integer = 0 To FingerCount - 1
                If (EnrolledFingerMask And (1 << i)) <> 0 Then
                    enrolled += 1
                ElseIf mask = 0 Then
                    mask = 1 << i
                End If
            Next
            If mask = 0 OrElse enrolled >= MaxEnrollFingerCount Then
                reader.ShowStatus("Plus de doigt possible")
                Return
            End If

            ' The bit is set before the event, so a handler that clears the mask keeps it clear.
            EnrolledFingerMask = EnrolledFingerMask Or mask
            Dim status As EventHandlerStatus = EventHandlerStatus.Success
            RaiseEvent OnEnroll(Me, mask, New DPFP.Template(Finger.Digest(fingerName)), status)
            If status = EventHandlerStatus.Success Then
                reader.ShowStatus("Doigt enregistré")
            Else
                EnrolledFingerMask = EnrolledFingerMask And Not mask
                reader.ShowStatus("Doigt refusé")
            End If
        End Sub

        Private Sub reader_FingerGiven(fingerName As String) Handles reader.FingerGiven
            LayFinger(fingerName)
        End Sub
    End Class
End Namespace
