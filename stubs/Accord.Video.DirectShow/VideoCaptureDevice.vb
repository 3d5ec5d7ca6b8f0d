' Stand-in for Accord.NET DirectShow capture (Accord.Video.DirectShow): a plain stand-in written
' for this project. The camera makes its own pictures: a colour gradient that drifts over time
' with the clock drawn on it, 640x480, about 12 frames a second, from a background thread.
' Once stop is signalled no further NewFrame is raised. WaitForStop waits at most half a second:
' a NewFrame handler that synchronously Invokes onto the thread calling WaitForStop cannot finish
' until that thread is free again, and the capture thread then ends on its own.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Threading

Namespace Accord.Video.DirectShow
    Public Class VideoCaptureDevice
        Friend Const CameraName As String = "Caméra QUAREVAN (stand-in)"
        Friend Const CameraMoniker As String = "@device:quarevan:camera0"

        Private Const FrameWidth As Integer = 640
        Private Const FrameHeight As Integer = 480
        Private Const FrameInterval As Integer = 80
        Private Const StopWaitLimit As Integer = 500

        Private ReadOnly moniker As String
        Private captureThread As Thread
        Private stopSignal As ManualResetEvent

        Public Event NewFrame As Accord.Video.NewFrameEventHandler

        Public Sub New(deviceMoniker As String)
            moniker = deviceMoniker
        End Sub

        Public ReadOnly Property IsRunning As Boolean
            Get
                Dim t As Thread = captureThread
                Return t IsNot Nothing AndAlso t.IsAlive
            End Get
        End Property

        Public Sub Start()
            If moniker <> CameraMoniker Then
                Throw New ArgumentException("Périphérique vidéo inconnu : " & moniker)
            End If
            If IsRunning AndAlso Not stopSignal.WaitOne(0) Then Return
            ' Each run has its own stop signal, so a run still ending does not stop a new one.
            Dim signal As New ManualResetEvent(False)
            stopSignal = signal
            captureThread = New Thread(Sub() CaptureLoop(signal))
            captureThread.IsBackground = True
            captureThread.Start()
        End Sub

        Public Sub SignalToStop()
            If stopSignal IsNot Nothing Then stopSignal.Set()
        End Sub

        Public Sub WaitForStop()
            Dim t As Thread = captureThread
            If t Is Nothing OrElse t Is Thread.CurrentThread Then Return
            t.Join(StopWaitLimit)
        End Sub

        Private Sub CaptureLoop(signal As ManualResetEvent)
            Dim started As DateTime = DateTime.Now
            Do
                Using frame As Bitmap = MakeFrame(DateTime.Now - started)
                    If signal.WaitOne(0) Then Exit Do
                    RaiseEvent NewFrame(Me, New Accord.Video.NewFrameEventArgs(frame))
                End Using
            Loop Until signal.WaitOne(FrameInterval)
        End Sub

        Private Shared Function MakeFrame(elapsed As TimeSpan) As Bitmap
            Dim frame As New Bitmap(FrameWidth, FrameHeight)
            Dim hue As Integer = CInt(elapsed.TotalMilliseconds / 20) Mod 256
            Dim area As New Rectangle(0, 0, FrameWidth, FrameHeight)
            Using g As Graphics = Graphics.FromImage(frame),
                  gradient As New LinearGradientBrush(area, Color.FromArgb(hue, 80, 255 - hue), Color.FromArgb(255 - hue, 200, hue), CSng(hue * 360 / 256)),
                  font As New Font(FontFamily.GenericSansSerif, 28.0F)
                g.FillRectangle(gradient, area)
                g.DrawString(DateTime.Now.ToString("HH:mm:ss.f"), font, Brushes.White, 20, 20)
            End Using
            Return frame
        End Function
    End Class
End Namespace
