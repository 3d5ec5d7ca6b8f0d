' Stand-in for the Guna.UI2 WinForms control library: a plain stand-in written for this project.
' The panel, group box and tab controls: WinForms containers filled with FillColor; borders,
' gradients and rounded corners are kept as values and not drawn. The tab control draws its
' tabs, so that a menu of tabs on the left reads level.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms

    ''' <summary>A panel filled with FillColor.</summary>
    Public Class Guna2Panel
        Inherits Panel

        Private fill As Color = Color.Empty

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Shadows Property BorderStyle As DashStyle
        Public Property CustomBorderColor As Color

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

    ''' <summary>A panel filled with FillColor, the first colour of its gradient.</summary>
    Public Class Guna2GradientPanel
        Inherits Panel

        Private fill As Color = Color.Empty

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Property FillColor2 As Color
        Public Property GradientMode As LinearGradientMode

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

    ''' <summary>A panel filled with FillColor, the first of its four corner colours.</summary>
    Public Class Guna2CustomGradientPanel
        Inherits Panel

        Private fill As Color = Color.Empty

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public ReadOnly Property CustomizableEdges As New CustomizableEdges()
        Public ReadOnly Property ShadowDecoration As New ShadowSettings()
        Public Property BorderRadius As Integer
        Public Property FillColor2 As Color
        Public Property FillColor3 As Color
        Public Property FillColor4 As Color

        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(value As Color)
                fill = value
                If Not value.IsEmpty Then BackColor = value
            End Set
        End Property

        ''' <summary>The shadow drawn under the panel.</summary>
        Public NotInheritable Class ShadowSettings
            Public Property Color As Color
        End Class

    End Class

    ''' <summary>A group box filled with FillColor.</summary>
    Public Class Guna2GroupBox
        Inherits GroupBox

        Private fill As Color = Color.Empty

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderStyle As DashStyle
        Public Property BorderThickness As Integer
        Public Property CustomBorderColor As Color
        Public Property CustomBorderThickness As Padding
        Public Property TextAlign As HorizontalAlignment
        Public Property TextOffset As Point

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

    ''' <summary>
    ''' A tab control whose tabs are buttons of TabButtonSize, at the top or, when
    ''' TabMenuOrientation is VerticalLeft or Alignment is Left, stacked on the left. The tabs are
    ''' drawn here in the colours and font of TabButtonIdleState or TabButtonSelectedState, with
    ''' the page's image from ImageList and level text, in a vertical menu too.
    ''' </summary>
    Public Class Guna2TabControl
        Inherits TabControl

        Private orientation As TabMenuOrientation = TabMenuOrientation.HorizontalTop
        Private buttonSize As Size = Size.Empty

        Public Sub New()
            SizeMode = TabSizeMode.Fixed
            DrawMode = TabDrawMode.OwnerDrawFixed
        End Sub

        Public ReadOnly Property TabButtonHoverState As New TabButtonStateSettings()
        Public ReadOnly Property TabButtonIdleState As New TabButtonStateSettings()
        Public ReadOnly Property TabButtonSelectedState As New TabButtonStateSettings()
        Public Property TabButtonImageAlign As HorizontalAlignment
        Public Property TabButtonTextAlign As HorizontalAlignment = HorizontalAlignment.Center
        Public Property TabButtonImageOffset As Point
        Public Property TabButtonTextOffset As Point
        Public Property TabMenuBackColor As Color

        ''' <summary>Width and height of one tab button, whichever side the tabs are on.</summary>
        Public Property TabButtonSize As Size
            Get
                Return If(buttonSize.IsEmpty, ItemSize, buttonSize)
            End Get
            Set(value As Size)
                buttonSize = value
                ApplyButtonSize()
            End Set
        End Property

        Public Property TabMenuOrientation As Global.Guna.UI2.WinForms.TabMenuOrientation
            Get
                Return orientation
            End Get
            Set(value As Global.Guna.UI2.WinForms.TabMenuOrientation)
                orientation = value
                Alignment = If(value = Global.Guna.UI2.WinForms.TabMenuOrientation.VerticalLeft, TabAlignment.Left, TabAlignment.Top)
                ApplyButtonSize()
            End Set
        End Property

        ''' <summary>
        ''' Mono's TabControl fits its pages to its display rectangle on a change of font even
        ''' before its handle exists; WinForms waits for the handle, so the pages keep their bounds
        ''' until then (their anchored controls are placed against them).
        ''' </summary>
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            Dim bornes = TabPages.Cast(Of TabPage)().Select(Function(p) p.Bounds).ToList()
            MyBase.OnFontChanged(e)
            If IsHandleCreated Then Return
            For i = 0 To bornes.Count - 1
                TabPages(i).Bounds = bornes(i)
            Next
        End Sub

        Private Sub ApplyButtonSize()
            If buttonSize.IsEmpty Then Return
            ' Tabs on a side are measured along the side: their width is the button's height.
            Dim vertical = Alignment = TabAlignment.Left OrElse Alignment = TabAlignment.Right
            ItemSize = If(vertical, New Size(buttonSize.Height, buttonSize.Width), buttonSize)
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            If e.Index >= 0 AndAlso e.Index < TabPages.Count Then
                Dim page = TabPages(e.Index)
                Dim state = If(e.Index = SelectedIndex, TabButtonSelectedState, TabButtonIdleState)
                Using brush As New SolidBrush(If(state.FillColor.IsEmpty, BackColor, state.FillColor))
                    e.Graphics.FillRectangle(brush, e.Bounds)
                End Using
                Dim textArea = e.Bounds
                Dim image = PageImage(page)
                If image IsNot Nothing Then
                    Dim x = e.Bounds.Left + 4 + TabButtonImageOffset.X
                    Dim y = e.Bounds.Top + (e.Bounds.Height - image.Height) \ 2 + TabButtonImageOffset.Y
                    e.Graphics.DrawImage(image, x, y, image.Width, image.Height)
                    textArea = Rectangle.FromLTRB(x + image.Width + 4, e.Bounds.Top, e.Bounds.Right, e.Bounds.Bottom)
                End If
                textArea.Offset(TabButtonTextOffset)
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
                Select Case TabButtonTextAlign
                    Case HorizontalAlignment.Left : flags = flags Or TextFormatFlags.Left
                    Case HorizontalAlignment.Right : flags = flags Or TextFormatFlags.Right
                    Case Else : flags = flags Or TextFormatFlags.HorizontalCenter
                End Select
                TextRenderer.DrawText(e.Graphics, page.Text, If(state.Font, Font), textArea,
                                      If(state.ForeColor.IsEmpty, ForeColor, state.ForeColor), flags)
            End If
            MyBase.OnDrawItem(e)
        End Sub

        ''' <summary>The page's image from ImageList, by index or key; Nothing when it has none.</summary>
        Private Function PageImage(page As TabPage) As Image
            If ImageList Is Nothing Then Return Nothing
            If page.ImageIndex >= 0 AndAlso page.ImageIndex < ImageList.Images.Count Then Return ImageList.Images(page.ImageIndex)
            If Not String.IsNullOrEmpty(page.ImageKey) AndAlso ImageList.Images.ContainsKey(page.ImageKey) Then Return ImageList.Images(page.ImageKey)
            Return Nothing
        End Function

        ''' <summary>How a tab button is drawn in one state.</summary>
        Public NotInheritable Class TabButtonStateSettings
            Public Property BorderColor As Color
            Public Property FillColor As Color
            Public Property Font As Font
            Public Property ForeColor As Color
            Public Property InnerColor As Color
        End Class

    End Class

End Namespace
