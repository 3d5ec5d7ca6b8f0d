' Stand-in for Accord.NET video (Accord.Video): a plain stand-in written for this project.
' The arguments of a video source's NewFrame event: the frame just made. The source disposes it
' once the handlers return, so a handler that keeps it clones it.
Imports System.Drawing

Namespace Accord.Video
    Public Delegate Sub NewFrameEventHandler(sender As Object, eventArgs As NewFrameEventArgs)

    Public Class NewFrameEventArgs
        Inherits EventArgs

        Public Sub New(frame As Bitmap)
            Me.Frame = frame
        End Sub

        Public Property Frame As Bitmap
    End Class
End Namespace
