' Stand-in for the Guna.UI2 WinForms control library: a plain stand-in written for this project.
' The text box, combo box and date picker controls: WinForms input controls filled with FillColor.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Guna.UI2.WinForms

    ''' <summary>
    ''' A text box filled with FillColor. DefaultText sets the text; the placeholder and the left
    ''' icon are kept as values and not drawn.
    ''' </summary>
    Public Class Guna2TextBox
        Inherits TextBox

        Private fill As Color = Color.Empty

        Public ReadOnly Property DisabledState As New DisabledStateSettings()
        Public ReadOnly Property FocusedState As New FocusedStateSettings()
        Public ReadOnly Property HoverState As New HoverStateSettings()
        Public Property AutoRoundedCorners As Boolean
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Shadows Property BorderStyle As DashStyle
        Public Property IconLeft As Image
        Public Property IconLeftOffset As Point
        Public Property IconLeftSize As Size
        Public Property PlaceholderForeColor As Color
        Public Property PlaceholderText As String = ""

        Public Property DefaultText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(value As Color)
                fill = value
                If IsOpaque(value) Then MyBase.BackColor = value
            End Set
        End Property

        ''' <summary>The back colour; a text box cannot show a transparent one, so such colours are ignored.</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If IsOpaque(value) Then MyBase.BackColor = value
            End Set
        End Property

        ''' <summary>Colours used while the box is disabled.</summary>
        Public NotInheritable Class DisabledStateSettings
            Public Property BorderColor As Color
            Public Property FillColor As Color
            Public Property ForeColor As Color
            Public Property PlaceholderForeColor As Color
        End Class

        ''' <summary>Colours used while the box has the focus.</summary>
        Public NotInheritable Class FocusedStateSettings
            Public Property BorderColor As Color
            Public Property FillColor As Color
            Public Property ForeColor As Color
        End Class

        ''' <summary>Colours used while the mouse is over the box.</summary>
        Public NotInheritable Class HoverStateSettings
            Public Property BorderColor As Color
        End Class

    End Class

    ''' <summary>
    ''' A combo box filled with FillColor. Items are drawn here when DrawMode is owner-drawn, as
    ''' the forms set OwnerDrawFixed without drawing the items themselves.
    ''' </summary>
    Public Class Guna2ComboBox
        Inherits ComboBox

        Private fill As Color = Color.Empty

        Public ReadOnly Property DisabledState As New DisabledStateSettings()
        Public ReadOnly Property FocusedState As New FocusedStateSettings()
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderStyle As DashStyle
        Public Property FocusedColor As Color

        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(value As Color)
                fill = value
                If IsOpaque(value) Then MyBase.BackColor = value
            End Set
        End Property

        ''' <summary>The back colour; a combo box cannot show a transparent one, so such colours are ignored.</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If IsOpaque(value) Then MyBase.BackColor = value
            End Set
        End Property

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim selected = (e.State And DrawItemState.Selected) = DrawItemState.Selected
                Dim color = If(selected, SystemColors.HighlightText, ForeColor)
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), If(e.Font, Font), e.Bounds, color,
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub

        ''' <summary>Colours used while the box is disabled.</summary>
        Public NotInheritable Class DisabledStateSettings
            Public Property BorderColor As Color
            Public Property FillColor As Color
            Public Property ForeColor As Color
        End Class

        ''' <summary>Colours used while the box has the focus.</summary>
        Public NotInheritable Class FocusedStateSettings
            Public Property BorderColor As Color
        End Class

    End Class

    ''' <summary>A date picker.</summary>
    Public Class Guna2DateTimePicker
        Inherits DateTimePicker

        Public Property BorderRadius As Integer

    End Class

End Namespace
