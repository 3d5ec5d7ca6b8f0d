' Stand-in for the Guna.UI2 WinForms control library: a plain stand-in written for this project.
' The picture boxes: WinForms picture boxes filled with FillColor; rounding and rotation are kept
' as values and not drawn.
Imports System.Drawing
Imports System.Windows.Forms
Imports Guna.UI2.WinForms.Enums

Namespace Guna.UI2.WinForms

    ''' <summary>A picture box filled with FillColor.</summary>
    Public Class Guna2PictureBox
        Inherits PictureBox

        Private fill As Color = Color.Empty

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property BorderRadius As Integer
        Public Property ImageRotate As Single

        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(value As Color)
                fill = value
                If Not value.IsEmpty Then BackColor = value
            End Set
        End Property

    End Class

    ''' <summary>A picture box filled with FillColor, meant to show a round picture.</summary>
    Public Class Guna2CirclePictureBox
        Inherits PictureBox

        Private fill As Color = Color.Empty

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public ReadOnly Property ShadowDecoration As New ShadowSettings()
        Public Property ImageRotate As Single

        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(value As Color)
                fill = value
                If Not value.IsEmpty Then BackColor = value
            End Set
        End Property

        ''' <summary>The shadow drawn under the picture.</summary>
        Public NotInheritable Class ShadowSettings
            Public Property Mode As ShadowMode
        End Class

    End Class

End Namespace
