' Stand-in for the Guna.UI2 WinForms control library: a plain stand-in written for this project.
' The components the forms place in their component tray. Only Guna2DragControl does work: it
' lets the user move a form by dragging its TargetControl. The others keep their settings.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Guna.UI2.WinForms

    ''' <summary>Moves the form of TargetControl while the user drags that control with the left button.</summary>
    Public Class Guna2DragControl
        Inherits Component

        Private target As Control
        Private grip As Point

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property DockIndicatorTransparencyValue As Double
        Public Property UseTransparentDrag As Boolean

        Public Property TargetControl As Control
            Get
                Return target
            End Get
            Set(value As Control)
                If target IsNot Nothing Then
                    RemoveHandler target.MouseDown, AddressOf TargetMouseDown
                    RemoveHandler target.MouseMove, AddressOf TargetMouseMove
                End If
                target = value
                If target IsNot Nothing Then
                    AddHandler target.MouseDown, AddressOf TargetMouseDown
                    AddHandler target.MouseMove, AddressOf TargetMouseMove
                End If
            End Set
        End Property

        Private Sub TargetMouseDown(sender As Object, e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then grip = e.Location
        End Sub

        Private Sub TargetMouseMove(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim form = target.FindForm()
            If form Is Nothing OrElse form.WindowState <> FormWindowState.Normal Then Return
            form.Location = New Point(form.Left + e.X - grip.X, form.Top + e.Y - grip.Y)
        End Sub

    End Class

    ''' <summary>Settings for showing TargetForm with an animation; the form is shown as usual.</summary>
    Public Class Guna2AnimateWindow
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AnimationType As AnimateWindowType
        Public Property Interval As Integer
        Public Property TargetForm As Form

        ''' <summary>Kinds of animation.</summary>
        Public Enum AnimateWindowType
            AW_BLEND
        End Enum

    End Class

    ''' <summary>Settings for rounding the corners of TargetControl; the control keeps its square corners.</summary>
    Public Class Guna2Elipse
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property BorderRadius As Integer
        Public Property TargetControl As Control

    End Class

    ''' <summary>A shadow around a form; this stand-in draws none.</summary>
    Public Class Guna2ShadowForm
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

    End Class

    ''' <summary>Resizing of a borderless form by its edges; this stand-in adds none.</summary>
    Public Class Guna2ResizeForm
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

    End Class

End Namespace
