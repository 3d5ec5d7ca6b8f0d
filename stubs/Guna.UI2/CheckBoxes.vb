' Stand-in for the Guna.UI2 WinForms control library: a plain stand-in written for this project.
' The check box, radio button and toggle switch controls: WinForms check boxes and radio buttons
' that keep the Guna colour settings as plain values.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Guna.UI2.WinForms

    ''' <summary>A check box.</summary>
    Public Class Guna2CheckBox
        Inherits CheckBox

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public ReadOnly Property CheckedState As New BoxStateSettings()
        Public ReadOnly Property UncheckedState As New BoxStateSettings()
        Public Property CheckMarkColor As Color

        ''' <summary>How the box is drawn in one state.</summary>
        Public NotInheritable Class BoxStateSettings
            Public Property BorderColor As Color
            Public Property BorderRadius As Integer
            Public Property BorderThickness As Integer
            Public Property FillColor As Color
        End Class

    End Class

    ''' <summary>
    ''' A check box drawn as its image alone: Image while unchecked, CheckedState.Image (when set)
    ''' while checked, each scaled to fit the control.
    ''' </summary>
    Public Class Guna2ImageCheckBox
        Inherits CheckBox

        Private sourceImage As Image
        Private scaledImage As Image

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Appearance = Appearance.Button
            FlatStyle = FlatStyle.Flat
            FlatAppearance.BorderSize = 0
        End Sub

        Public ReadOnly Property CheckedState As New CheckedStateSettings()
        Public Property ImageOffset As Point
        Public Property ImageRotate As Single

        Public Shadows Property Image As Image
            Get
                Return sourceImage
            End Get
            Set(value As Image)
                sourceImage = value
                UpdateImage()
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            UpdateImage()
            MyBase.OnCheckedChanged(e)
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            UpdateImage()
            MyBase.OnSizeChanged(e)
        End Sub

        Private Sub UpdateImage()
            Dim source = If(Checked AndAlso CheckedState.Image IsNot Nothing, CheckedState.Image, sourceImage)
            Dim side = Math.Max(1, Math.Min(ClientSize.Width, ClientSize.Height) - 4)
            ShowImage(Me, scaledImage, source, New Size(side, side))
        End Sub

        ''' <summary>Image shown while the box is checked.</summary>
        Public NotInheritable Class CheckedStateSettings
            Public Property Image As Image
        End Class

    End Class

    ''' <summary>A radio button.</summary>
    Public Class Guna2RadioButton
        Inherits RadioButton

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public ReadOnly Property CheckedState As New CheckedStateSettings()
        Public ReadOnly Property UncheckedState As New UncheckedStateSettings()

        ''' <summary>How the circle is drawn while checked.</summary>
        Public NotInheritable Class CheckedStateSettings
            Public Property BorderColor As Color
            Public Property BorderThickness As Integer
            Public Property FillColor As Color
            Public Property InnerColor As Color
            Public Property InnerOffset As Integer
        End Class

        ''' <summary>How the circle is drawn while unchecked.</summary>
        Public NotInheritable Class UncheckedStateSettings
            Public Property BorderColor As Color
            Public Property BorderThickness As Integer
            Public Property FillColor As Color
            Public Property InnerColor As Color
        End Class

    End Class

    ''' <summary>An on/off switch, shown as a check box.</summary>
    Public Class Guna2ToggleSwitch
        Inherits CheckBox

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public ReadOnly Property CheckedState As New CheckedStateSettings()
        Public ReadOnly Property UncheckedState As New UncheckedStateSettings()

        ''' <summary>How the switch is drawn while on.</summary>
        Public NotInheritable Class CheckedStateSettings
            Public Property BorderColor As Color
            Public Property BorderThickness As Integer
            Public Property FillColor As Color
            Public Property InnerBorderColor As Color
            Public Property InnerBorderThickness As Integer
            Public Property InnerColor As Color
        End Class

        ''' <summary>How the switch is drawn while off.</summary>
        Public NotInheritable Class UncheckedStateSettings
            Public Property BorderColor As Color
            Public Property FillColor As Color
            Public Property InnerBorderColor As Color
            Public Property InnerColor As Color
        End Class

    End Class

End Namespace
