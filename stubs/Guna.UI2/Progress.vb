' Stand-in for the Guna.UI2 WinForms control library: a plain stand-in written for this project.
' The progress bars, and the spinning progress indicator.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms
Imports Guna.UI2.WinForms.Enums

Namespace Guna.UI2.WinForms

    ''' <summary>A progress bar filled with FillColor whose bar is drawn in ProgressColor.</summary>
    Public Class Guna2ProgressBar
        Inherits ProgressBar

        Private fill As Color = Color.Empty
        Private progress As Color = Color.Empty

        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Property ProgressColor2 As Color
        Public Property ShowText As Boolean
        Public Property TextRenderingHint As TextRenderingHint
        Public Property UseTransparentBackground As Boolean

        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(value As Color)
                fill = value
                If IsOpaque(value) Then MyBase.BackColor = value
            End Set
        End Property

        Public Property ProgressColor As Color
            Get
                Return progress
            End Get
            Set(value As Color)
                progress = value
                If IsOpaque(value) Then ForeColor = value
            End Set
        End Property

        ''' <summary>The back colour; a progress bar cannot show a transparent one, so such colours are ignored.</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If IsOpaque(value) Then MyBase.BackColor = value
            End Set
        End Property

    End Class

    ''' <summary>A progress bar filled with FillColor, meant to be drawn as a ring.</summary>
    Public Class Guna2CircleProgressBar
        Inherits ProgressBar

        Private fill As Color = Color.Empty

        Public ReadOnly Property ShadowDecoration As New ShadowSettings()
        Public Property FillThickness As Integer
        Public Property GradientMode As LinearGradientMode
        Public Property ImageSize As Size
        Public Property ProgressColor2 As Color
        Public Property ProgressEndCap As LineCap
        Public Property ProgressOffset As Integer
        Public Property ProgressStartCap As LineCap
        Public Property ProgressThickness As Integer
        Public Property ShowText As Boolean
        Public Property TextRenderingHint As TextRenderingHint

        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(value As Color)
                fill = value
                If IsOpaque(value) Then MyBase.BackColor = value
            End Set
        End Property

        ''' <summary>The back colour; a progress bar cannot show a transparent one, so such colours are ignored.</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If IsOpaque(value) Then MyBase.BackColor = value
            End Set
        End Property

        ''' <summary>The shadow drawn under the ring.</summary>
        Public NotInheritable Class ShadowSettings
            Public Property BorderRadius As Integer
            Public Property Color As Color
            Public Property Mode As ShadowMode
        End Class

    End Class

    ''' <summary>
    ''' A busy indicator: NumberOfCircles dots on a ring, one after another drawn brightest in
    ''' ProgressColor while the indicator runs. CircleSize scales the dots.
    ''' </summary>
    Public Class Guna2WinProgressIndicator
        Inherits Control

        Private ReadOnly ticker As New Timer() With {.Interval = 100}
        Private lead As Integer
        Private autoStartValue As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            AddHandler ticker.Tick, AddressOf Advance
        End Sub

        Public ReadOnly Property ShadowDecoration As New ShadowSettings()
        Public Property CircleSize As Single = 1.0F
        Public Property NumberOfCircles As Integer = 8
        Public Property ProgressColor As Color = Color.DodgerBlue

        ''' <summary>When set to True the indicator starts running.</summary>
        Public Property AutoStart As Boolean
            Get
                Return autoStartValue
            End Get
            Set(value As Boolean)
                autoStartValue = value
                If value Then Start()
            End Set
        End Property

        Public Sub Start()
            ticker.Start()
        End Sub

        Private Sub Advance(sender As Object, e As EventArgs)
            lead = (lead + 1) Mod Math.Max(1, NumberOfCircles)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim count = Math.Max(1, NumberOfCircles)
            Dim outer = Math.Min(ClientSize.Width, ClientSize.Height) / 2.0F
            If outer <= 1 Then Return
            ' Dot diameter: grows with CircleSize, but the dots never overlap on the ring.
            Dim d = Math.Min(outer * 0.06F * CircleSize, outer * 0.5F)
            d = Math.Min(d, CSng(2 * Math.PI * (outer - d / 2) / count * 0.8))
            Dim r = outer - d / 2
            Dim cx = ClientSize.Width / 2.0F
            Dim cy = ClientSize.Height / 2.0F
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            For i = 0 To count - 1
                ' Dots behind the leading one fade out.
                Dim behind = (lead - i + count) Mod count
                Dim alpha = CInt(255 * (count - behind) / count)
                Dim angle = 2 * Math.PI * i / count - Math.PI / 2
                Dim x = cx + r * CSng(Math.Cos(angle)) - d / 2
                Dim y = cy + r * CSng(Math.Sin(angle)) - d / 2
                Using brush As New SolidBrush(Color.FromArgb(alpha, ProgressColor))
                    e.Graphics.FillEllipse(brush, x, y, d, d)
                End Using
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then ticker.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>The shadow drawn under the indicator.</summary>
        Public NotInheritable Class ShadowSettings
            Public Property Color As Color
            Public Property Depth As Integer
            Public Property Mode As ShadowMode
        End Class

    End Class

End Namespace
