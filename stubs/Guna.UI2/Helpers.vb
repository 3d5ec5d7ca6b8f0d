' Stand-in for the Guna.UI2 WinForms control library: a plain stand-in written for this project.
' Small helpers shared by the controls of this stand-in (not part of the library's surface).
Imports System.Drawing
Imports System.Windows.Forms

Namespace Guna.UI2.WinForms

    Friend Module Helpers

        ''' <summary>True for a colour a control without transparency support can show.</summary>
        Function IsOpaque(color As Color) As Boolean
            Return Not color.IsEmpty AndAlso color.A = 255
        End Function

        ''' <summary>The image drawn at the given size; the image itself when no size is given or it already fits.</summary>
        Function Resized(image As Image, size As Size) As Image
            If image Is Nothing OrElse size.Width <= 0 OrElse size.Height <= 0 OrElse image.Size = size Then Return image
            Return New Bitmap(image, size)
        End Function

        ''' <summary>
        ''' Shows source on the button at the given size. copy holds the scaled bitmap made by the
        ''' previous call; it is disposed once the new image is shown.
        ''' </summary>
        Sub ShowImage(button As ButtonBase, ByRef copy As Image, source As Image, size As Size)
            Dim shown = Resized(source, size)
            button.Image = shown
            If copy IsNot Nothing AndAlso copy IsNot shown Then copy.Dispose()
            copy = If(shown IsNot source, shown, Nothing)
        End Sub

        ''' <summary>The middle-row content alignment for a horizontal alignment.</summary>
        Function ToContentAlignment(alignment As HorizontalAlignment) As ContentAlignment
            Select Case alignment
                Case HorizontalAlignment.Left : Return ContentAlignment.MiddleLeft
                Case HorizontalAlignment.Right : Return ContentAlignment.MiddleRight
                Case Else : Return ContentAlignment.MiddleCenter
            End Select
        End Function

    End Module

End Namespace
