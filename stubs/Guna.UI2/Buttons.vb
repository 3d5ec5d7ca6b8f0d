' Stand-in for the Guna.UI2 WinForms control library: a plain stand-in written for this project.
' The button controls: flat WinForms buttons whose FillColor is the back colour and whose image is
' drawn at ImageSize.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms

    ''' <summary>A flat button filled with FillColor (DisabledState.FillColor while disabled).</summary>
    Public Class Guna2Button
        Inherits Button

        Private fill As Color = Color.Empty
        Private sourceImage As Image
        Private scaledImage As Image
        Private imageSizeValue As New Size(20, 20)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            FlatStyle = FlatStyle.Flat
            FlatAppearance.BorderSize = 0
        End Sub

        Public ReadOnly Property DisabledState As New DisabledStateSettings()

        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(value As Color)
                fill = value
                ApplyFill()
            End Set
        End Property

        Public Shadows Property Image As Image
            Get
                Return sourceImage
            End Get
            Set(value As Image)
                sourceImage = value
                ShowImage(Me, scaledImage, sourceImage, imageSizeValue)
            End Set
        End Property

        Public Property ImageSize As Size
            Get
                Return imageSizeValue
            End Get
            Set(value As Size)
                imageSizeValue = value
                ShowImage(Me, scaledImage, sourceImage, imageSizeValue)
            End Set
        End Property

        ''' <summary>
        ''' ImageOffset is only stored and the image is not moved in this stub, unlike Guna.UI2,
        ''' which shifts the image by this offset.
        ''' </summary>
        Public Property ImageOffset As Point

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            ApplyFill()
            MyBase.OnEnabledChanged(e)
        End Sub

        Private Sub ApplyFill()
            Dim color = If(Enabled, fill, DisabledState.FillColor)
            If Not color.IsEmpty Then MyBase.BackColor = color
        End Sub

        ''' <summary>Colours used while the button is disabled.</summary>
        Public NotInheritable Class DisabledStateSettings
            Public Property BorderColor As Color
            Public Property CustomBorderColor As Color
            Public Property FillColor As Color
            Public Property ForeColor As Color
        End Class

    End Class

    ''' <summary>
    ''' A flat button filled with FillColor, CheckedState.FillColor while Checked or
    ''' DisabledState.FillColor while disabled; the border is BorderThickness wide in BorderColor.
    ''' </summary>
    Public Class Guna2GradientButton
        Inherits Button

        Private fill As Color = Color.Empty
        Private isChecked As Boolean
        Private borderColorValue As Color
        Private sourceImage As Image
        Private scaledImage As Image
        Private imageSizeValue As New Size(20, 20)
        Private textAlignValue As HorizontalAlignment = HorizontalAlignment.Center
        Private imageAlignValue As HorizontalAlignment = HorizontalAlignment.Center

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            FlatStyle = FlatStyle.Flat
            FlatAppearance.BorderSize = 0
        End Sub

        Public ReadOnly Property CheckedState As New CheckedStateSettings()
        Public ReadOnly Property DisabledState As New DisabledStateSettings()
        Public ReadOnly Property CustomizableEdges As New CustomizableEdges()
        Public Property FillColor2 As Color
        ''' <summary>
        ''' FillColor2 and GradientMode are only stored, so this stub fills the button with one flat
        ''' colour, unlike Guna.UI2, whose gradient button paints a linear gradient from FillColor
        ''' to FillColor2 in the GradientMode direction.
        ''' </summary>
        Public Property GradientMode As LinearGradientMode
        Public Property PressedColor As Color
        ''' <summary>
        ''' BorderRadius is only stored, so the corners stay square in this stub, unlike Guna.UI2,
        ''' which rounds them by this radius.
        ''' </summary>
        Public Property BorderRadius As Integer
        Public Property ImageOffset As Point
        Public Property TextOffset As Point
        Public Property Tile As Boolean

        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(value As Color)
                fill = value
                ApplyFill()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return isChecked
            End Get
            Set(value As Boolean)
                isChecked = value
                ApplyFill()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return borderColorValue
            End Get
            Set(value As Color)
                borderColorValue = value
                ' The flat border cannot be transparent; such a colour leaves the default border colour.
                If IsOpaque(value) Then FlatAppearance.BorderColor = value
            End Set
        End Property

        Public Property BorderThickness As Integer
            Get
                Return FlatAppearance.BorderSize
            End Get
            Set(value As Integer)
                FlatAppearance.BorderSize = Math.Max(0, value)
            End Set
        End Property

        Public Shadows Property Image As Image
            Get
                Return sourceImage
            End Get
            Set(value As Image)
                sourceImage = value
                ShowImage(Me, scaledImage, sourceImage, imageSizeValue)
            End Set
        End Property

        Public Property ImageSize As Size
            Get
                Return imageSizeValue
            End Get
            Set(value As Size)
                imageSizeValue = value
                ShowImage(Me, scaledImage, sourceImage, imageSizeValue)
            End Set
        End Property

        Public Shadows Property TextAlign As HorizontalAlignment
            Get
                Return textAlignValue
            End Get
            Set(value As HorizontalAlignment)
                textAlignValue = value
                MyBase.TextAlign = ToContentAlignment(value)
            End Set
        End Property

        Public Shadows Property ImageAlign As HorizontalAlignment
            Get
                Return imageAlignValue
            End Get
            Set(value As HorizontalAlignment)
                imageAlignValue = value
                MyBase.ImageAlign = ToContentAlignment(value)
            End Set
        End Property

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            ApplyFill()
            MyBase.OnEnabledChanged(e)
        End Sub

        Protected Overrides Sub OnCreateControl()
            ' The designer sets CheckedState after Checked, so the fill is chosen again once built.
            ApplyFill()
            MyBase.OnCreateControl()
        End Sub

        Private Sub ApplyFill()
            Dim color = fill
            If Not Enabled Then
                color = DisabledState.FillColor
            ElseIf isChecked AndAlso Not CheckedState.FillColor.IsEmpty Then
                color = CheckedState.FillColor
            End If
            If Not color.IsEmpty Then MyBase.BackColor = color
        End Sub

        ''' <summary>Colours used while the button is checked.</summary>
        Public NotInheritable Class CheckedStateSettings
            Public Property FillColor As Color
            Public Property FillColor2 As Color
        End Class

        ''' <summary>Colours used while the button is disabled.</summary>
        Public NotInheritable Class DisabledStateSettings
            Public Property BorderColor As Color
            Public Property CustomBorderColor As Color
            Public Property FillColor As Color
            Public Property FillColor2 As Color
            Public Property ForeColor As Color
        End Class

    End Class

    ''' <summary>
    ''' A borderless button showing only its image at ImageSize; while Checked it shows
    ''' CheckedState.Image when one is set.
    ''' </summary>
    Public Class Guna2ImageButton
        Inherits Button

        Private isChecked As Boolean
        Private sourceImage As Image
        Private scaledImage As Image
        Private imageSizeValue As Size = Size.Empty

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            FlatStyle = FlatStyle.Flat
            FlatAppearance.BorderSize = 0
        End Sub

        Public ReadOnly Property CheckedState As New CheckedStateSettings()
        ''' <summary>
        ''' HoverState and PressedState sizes are only stored, so the image keeps ImageSize here,
        ''' unlike Guna.UI2, whose image button shows the image at HoverState.ImageSize while
        ''' hovered and at PressedState.ImageSize while pressed.
        ''' </summary>
        Public ReadOnly Property HoverState As New ImageStateSettings()
        Public ReadOnly Property PressedState As New ImageStateSettings()
        Public Property ImageOffset As Point
        ''' <summary>
        ''' ImageRotate is only stored and the image is never turned in this stub, unlike Guna.UI2,
        ''' which draws the image rotated by this angle.
        ''' </summary>
        Public Property ImageRotate As Single
        Public Property UseTransparentBackground As Boolean

        Public Property Checked As Boolean
            Get
                Return isChecked
            End Get
            Set(value As Boolean)
                isChecked = value
                UpdateImage()
            End Set
        End Property

        Public Shadows Property Image As Image
            Get
                Return sourceImage
            End Get
            Set(value As Image)
                sourceImage = value
                UpdateImage()
            End Set
        End Property

        Public Property ImageSize As Size
            Get
                Return imageSizeValue
            End Get
            Set(value As Size)
                imageSizeValue = value
                UpdateImage()
            End Set
        End Property

        Protected Overrides Sub OnCreateControl()
            ' The designer sets CheckedState.Image after Checked.
            UpdateImage()
            MyBase.OnCreateControl()
        End Sub

        Private Sub UpdateImage()
            Dim source = If(isChecked AndAlso CheckedState.Image IsNot Nothing, CheckedState.Image, sourceImage)
            ShowImage(Me, scaledImage, source, imageSizeValue)
        End Sub

        ''' <summary>Image shown while the button is checked.</summary>
        Public NotInheritable Class CheckedStateSettings
            Public Property Image As Image
            Public Property ImageSize As Size
        End Class

        ''' <summary>Image size for the hovered or pressed button.</summary>
        Public NotInheritable Class ImageStateSettings
            Public Property ImageSize As Size
        End Class

    End Class

End Namespace
