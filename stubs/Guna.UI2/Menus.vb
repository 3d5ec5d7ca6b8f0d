' Stand-in for the Guna.UI2 WinForms control library: a plain stand-in written for this project.
' The context menu: a WinForms context menu whose render settings are kept as values.
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Windows.Forms

Namespace Guna.UI2.WinForms

    ''' <summary>A context menu.</summary>
    Public Class Guna2ContextMenuStrip
        Inherits ContextMenuStrip

        Public ReadOnly Property RenderStyle As New RenderStyleSettings()

        ''' <summary>How the menu is drawn.</summary>
        Public NotInheritable Class RenderStyleSettings
            Public Property ArrowColor As Color
            Public Property BorderColor As Color
            Public Property ColorTable As ProfessionalColorTable
            Public Property RoundedEdges As Boolean
            Public Property SelectionArrowColor As Color
            Public Property SelectionBackColor As Color
            Public Property SelectionForeColor As Color
            Public Property SeparatorColor As Color
            Public Property TextRenderingHint As TextRenderingHint
        End Class

    End Class

End Namespace
