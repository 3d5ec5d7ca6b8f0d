' Stand-in for the Guna.UI2 WinForms control library: a plain stand-in written for this project.
' The separator: a control drawing one horizontal line across its middle.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Guna.UI2.WinForms

    ''' <summary>A horizontal line in FillColor, drawn with the dash style FillStyle.</summary>
    Public Class Guna2Separator
        Inherits Control

        Private fill As Color = Color.Silver
        Private style As DashStyle = DashStyle.Solid

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(value As Color)
                fill = value
                Invalidate()
            End Set
        End Property

        Public Property FillStyle As DashStyle
            Get
                Return style
            End Get
            Set(value As DashStyle)
                style = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim y = ClientSize.Height \ 2
            Using pen As New Pen(fill)
                ' A custom dash needs a pattern, which this control does not have; it draws solid.
                pen.DashStyle = If(style = DashStyle.Custom, DashStyle.Solid, style)
                e.Graphics.DrawLine(pen, 0, y, ClientSize.Width, y)
            End Using
        End Sub

    End Class

End Namespace
