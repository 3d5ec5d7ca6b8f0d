' Stand-in for iText 7's iText.Layout.Properties (UnitValue, TextAlignment, HorizontalAlignment):
' a plain stand-in written for this project.
Namespace iText.Layout.Properties

    ''' <summary>A length given as a percentage of the width available on the page.</summary>
    Public Class UnitValue

        Friend ReadOnly Percent As Single

        Private Sub New(percent As Single)
            Me.Percent = percent
        End Sub

        Public Shared Function CreatePercentValue(value As Single) As UnitValue
            Return New UnitValue(value)
        End Function

    End Class

    ''' <summary>Where the lines of a paragraph sit between the margins.</summary>
    Public Enum TextAlignment
        LEFT
        CENTER
        RIGHT
    End Enum

    ''' <summary>Where an image sits between the margins.</summary>
    Public Enum HorizontalAlignment
        LEFT
        CENTER
        RIGHT
    End Enum

End Namespace
