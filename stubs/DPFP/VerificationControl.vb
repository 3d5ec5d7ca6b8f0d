' Stand-in for the DigitalPersona fingerprint SDK (DPFP): a plain stand-in written for this project.
' VerificationControl reads one touch: the finger named in its box (or given to LayFinger)
' becomes a FeatureSet handed to OnComplete. Nothing is read while the control is disabled or
' not Active.
Imports System.Windows.Forms

Namespace DPFP.Gui.Verification
    Public Class VerificationControl
        Inherits UserControl

        Private WithEvents reader As New FingerReader()
        Private activeValue As Boolean = True

        Public Event OnComplete(Control As Object, FeatureSet As DPFP.FeatureSet, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus)

        Public Property ReaderSerialNumber As String = ""

        Public Property Active As Boolean
            Get
                Return activeValue
            End Get
            Set(value As Boolean)
                activeValue = value
                reader.Enabled = value
            End Set
        End Property

        Public Sub New()
            reader.Dock = DockStyle.Fill
            Controls.Add(reader)
        End Sub

        ''' <summary>Lays the named finger on the reader, as the button "Poser le doigt" does.</summary>
        Public Sub LayFinger(fingerName As String)
            If InvokeRequired Then
                Invoke(New Action(Of String)(AddressOf LayFinger), fingerName)
                Return
            End If
            If Not Enabled OrElse Not Active Then Return
            If String.IsNullOrWhiteSpace(fingerName) Then
                reader.ShowStatus("Nommer le doigt")
                Return
            End If

            Dim status As EventHandlerStatus = EventHandlerStatus.Success
            RaiseEvent OnComplete(Me, New DPFP.FeatureSet(Finger.Digest(fingerName)), status)
            reader.ShowStatus(If(status = EventHandlerStatus.Success, "Empreinte acceptée", "Empreinte refusée"))
        End Sub

        Private Sub reader_FingerGiven(fingerName As String) Handles reader.FingerGiven
            LayFinger(fingerName)
        End Sub
    End Class
End Namespace
