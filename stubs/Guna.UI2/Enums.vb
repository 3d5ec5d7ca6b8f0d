' Stand-in for the Guna.UI2 WinForms control library: a plain stand-in written for this project.
' The enumerations the project's forms use, the corner settings CustomizableEdges, and the
' namespaces the project imports without using them.

Namespace Guna.UI2.WinForms.Enums

    ''' <summary>Shape of the shadow drawn under a control.</summary>
    Public Enum ShadowMode
        Circle
    End Enum

    ''' <summary>How the thumb of a Guna2VScrollBar is drawn.</summary>
    Public Enum ThumbStyle
        None
        Inset
        Slim
    End Enum

End Namespace

Namespace Guna.UI2.WinForms

    ''' <summary>Where a Guna2TabControl shows its tab buttons.</summary>
    Public Enum TabMenuOrientation
        HorizontalTop
        VerticalLeft
    End Enum

End Namespace

Namespace Guna.UI2.WinForms.Suite

    ''' <summary>Which corners of a control are rounded.</summary>
    Public NotInheritable Class CustomizableEdges
        Public Property TopLeft As Boolean = True
        Public Property TopRight As Boolean = True
        Public Property BottomLeft As Boolean = True
        Public Property BottomRight As Boolean = True
    End Class

End Namespace

' The project imports these two namespaces but uses nothing from them; a type in each lets the
' imports resolve.
Namespace Guna.UI2.AnimatorNS
    Friend Module Anchor
    End Module
End Namespace

Namespace Guna.UI2.Shared
    Friend Module Anchor
    End Module
End Namespace
