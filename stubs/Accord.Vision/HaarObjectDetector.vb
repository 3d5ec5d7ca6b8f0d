' Stand-in for Accord.NET vision (Accord.Vision): a plain stand-in written for this project.
' No face detection is served on this machine, so ProcessFrame does not look for faces: it
' answers one centred square (half the smaller side of the image) for any picture, and no
' rectangle for an empty picture (one where every sampled pixel has the same colour). The
' search settings are kept but change nothing.
Imports System.Drawing

Namespace Accord.Vision.Detection
    Public Enum ObjectDetectorSearchMode
        Average
    End Enum

    Public Enum ObjectDetectorScalingMode
        GreaterToSmaller
    End Enum

    Public MustInherit Class HaarCascade
    End Class

    Public Class HaarObjectDetector
        Private Const SampleCount As Integer = 16

        Public Sub New(cascade As HaarCascade)
            If cascade Is Nothing Then Throw New ArgumentNullException(NameOf(cascade))
            Me.Cascade = cascade
        End Sub

        Public ReadOnly Property Cascade As HaarCascade
        Public Property SearchMode As ObjectDetectorSearchMode
        Public Property ScalingFactor As Single
        Public Property ScalingMode As ObjectDetectorScalingMode
        Public Property UseParallelProcessing As Boolean
        Public Property Suppression As Integer

        Public Function ProcessFrame(image As Bitmap) As Rectangle()
            If image Is Nothing Then Throw New ArgumentNullException(NameOf(image))
            If IsEmpty(image) Then Return New Rectangle() {}
            Dim side As Integer = Math.Min(image.Width, image.Height) \ 2
            Return New Rectangle() {New Rectangle((image.Width - side) \ 2, (image.Height - side) \ 2, side, side)}
        End Function

        Private Shared Function IsEmpty(image As Bitmap) As Boolean
            Dim first As Color = image.GetPixel(0, 0)
            For i As Integer = 0 To SampleCount - 1
                For j As Integer = 0 To SampleCount - 1
                    Dim x As Integer = i * (image.Width - 1) \ (SampleCount - 1)
                    Dim y As Integer = j * (image.Height - 1) \ (SampleCount - 1)
                    If image.GetPixel(x, y).ToArgb() <> first.ToArgb() Then Return False
                Next
            Next
            Return True
        End Function
    End Class
End Namespace

Namespace Accord.Vision.Detection.Cascades
    Public Class FaceHaarCascade
        Inherits HaarCascade
    End Class
End Namespace
