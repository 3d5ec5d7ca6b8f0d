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

    ''' <summary>
    ''' A progress bar drawn as a ring: the ring in FillColor at FillThickness, the arc for Value
    ''' (from Minimum to Maximum) in ProgressColor2 at ProgressThickness and, with ShowText, the
    ''' value as a percentage at the centre in the control's Font and ForeColor.
    ''' </summary>
    Public Class Guna2CircleProgressBar
        Inherits Control

        Private valueField As Integer

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property ShadowDecoration As New ShadowSettings()
        Public Property FillThickness As Integer = 10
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

        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100

        ''' <summary>The value; a change redraws the ring.</summary>
        Public Property Value As Integer
            Get
                Return valueField
            End Get
            Set(value As Integer)
                valueField = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' The ring and the arc share one centre line, inside the wider of the two.
            Dim band = Math.Max(FillThickness, ProgressThickness)
            Dim side = Math.Min(ClientSize.Width, ClientSize.Height) - band
            If side <= 0 Then Return
            Dim circle As New RectangleF((ClientSize.Width - side) / 2.0F, (ClientSize.Height - side) / 2.0F, side, side)
            If FillThickness > 0 Then
                Using pen As New Pen(FillColor, FillThickness)
                    g.DrawEllipse(pen, circle)
                End Using
            End If
            Dim share = If(Maximum > Minimum, Math.Min(Math.Max((valueField - Minimum) / CDbl(Maximum - Minimum), 0), 1), 0)
            If share > 0 AndAlso ProgressThickness > 0 Then
                Using pen As New Pen(ProgressColor2, ProgressThickness) With {.StartCap = ProgressStartCap, .EndCap = ProgressEndCap}
                    g.DrawArc(pen, circle, -90, CSng(360 * share))
                End Using
            End If
            If ShowText Then
                g.TextRenderingHint = TextRenderingHint
                Dim format As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                Using brush As New SolidBrush(ForeColor)
                    g.DrawString(CInt(share * 100) & "%", Font, brush, New RectangleF(0, 0, ClientSize.Width, ClientSize.Height), format)
                End Using
            End If
        End Sub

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
