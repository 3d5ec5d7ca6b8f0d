' Stand-in for iText 7's iText.Layout.Element (Paragraph, Table, Image) and iText.IO.Image
' (ImageData, ImageDataFactory): a plain stand-in written for this project. The elements only hold
' what the caller sets; iText.Layout.Document lays them out with PDFsharp.
Imports System.IO
Imports iText.Kernel.Font
Imports iText.Layout.Properties
Imports PdfSharp.Drawing

Namespace iText.IO.Image

    ''' <summary>The bytes of a PNG, JPEG or BMP image, read by PDFsharp.</summary>
    Public Class ImageData

        Friend ReadOnly Picture As XImage

        Friend Sub New(picture As XImage)
            Me.Picture = picture
        End Sub

    End Class

    Public Class ImageDataFactory

        ''' <summary>Reads the image at once, so bytes that are no image fail here.</summary>
        Public Shared Function Create(bytes As Byte()) As ImageData
            Return New ImageData(XImage.FromStream(New MemoryStream(bytes, False)))
        End Function

    End Class

End Namespace

Namespace iText.Layout.Element

    ''' <summary>Text that is wrapped between the margins; a line break in it starts a new line.</summary>
    Public Class Paragraph

        Friend ReadOnly Text As String
        Friend Font As PdfFont
        Friend FontSize As Single = 12
        Friend Alignment As TextAlignment = TextAlignment.LEFT

        Public Sub New(text As String)
            Me.Text = If(text, "")
        End Sub

        Public Function SetFont(font As PdfFont) As Paragraph
            Me.Font = font
            Return Me
        End Function

        Public Function SetFontSize(fontSize As Single) As Paragraph
            Me.FontSize = fontSize
            Return Me
        End Function

        Public Function SetTextAlignment(alignment As TextAlignment) As Paragraph
            Me.Alignment = alignment
            Return Me
        End Function

    End Class

    ''' <summary>A grid of text cells filled row by row; header rows repeat on each page.</summary>
    Public Class Table

        Friend ReadOnly Columns As Integer
        Friend ReadOnly HeaderCells As New List(Of String)
        Friend ReadOnly Cells As New List(Of String)
        Friend WidthPercent As Single = 100

        Public Sub New(numColumns As Integer)
            If numColumns < 1 Then Throw New ArgumentOutOfRangeException(NameOf(numColumns))
            Columns = numColumns
        End Sub

        Public Function SetWidth(width As UnitValue) As Table
            WidthPercent = width.Percent
            Return Me
        End Function

        Public Function AddHeaderCell(content As String) As Table
            HeaderCells.Add(If(content, ""))
            Return Me
        End Function

        Public Function AddCell(content As String) As Table
            Cells.Add(If(content, ""))
            Return Me
        End Function

    End Class

    ''' <summary>A picture drawn at one point per pixel unless scaled.</summary>
    Public Class Image

        Friend ReadOnly Data As iText.IO.Image.ImageData
        Friend Width As Double
        Friend Height As Double
        Friend Alignment As HorizontalAlignment = HorizontalAlignment.LEFT

        Public Sub New(img As iText.IO.Image.ImageData)
            Data = img
            Width = img.Picture.PixelWidth
            Height = img.Picture.PixelHeight
        End Sub

        ''' <summary>Scales the picture, keeping its proportions, to the largest size within the box.</summary>
        Public Function ScaleToFit(fitWidth As Single, fitHeight As Single) As Image
            Dim scale = Math.Min(fitWidth / Width, fitHeight / Height)
            Width *= scale
            Height *= scale
            Return Me
        End Function

        Public Function SetHorizontalAlignment(alignment As HorizontalAlignment) As Image
            Me.Alignment = alignment
            Return Me
        End Function

    End Class

End Namespace
