' Stand-in for iText 7's iText.Layout.Document: a plain stand-in written for this project. It lays
' paragraphs, tables and images out from top to bottom on A4 pages with PDFsharp, starting a new
' page when the next line, table row or image does not fit above the bottom margin.
Imports iText.Kernel.Font
Imports iText.Layout.Element
Imports iText.Layout.Properties
Imports PdfSharp.Drawing
Imports PdfDocument = iText.Kernel.Pdf.PdfDocument

Namespace iText.Layout

    Public Class Document

        Private Const LineSpacing As Double = 1.2
        Private Const CellPadding As Double = 2
        Private Const DefaultFontSize As Single = 12

        Private ReadOnly pdf As PdfDocument
        Private ReadOnly defaultFont As PdfFont
        Private page As PdfSharp.Pdf.PdfPage
        Private gfx As XGraphics
        Private y As Double
        Private marginTop As Double = 36, marginRight As Double = 36, marginBottom As Double = 36, marginLeft As Double = 36

        Public Sub New(pdfDoc As PdfDocument)
            LiberationFonts.Register()
            pdf = pdfDoc
            defaultFont = PdfFontFactory.CreateFont("Helvetica")
        End Sub

        ''' <summary>Sets the page margins in points; they apply from the current page on.</summary>
        Public Sub SetMargins(topMargin As Single, rightMargin As Single, bottomMargin As Single, leftMargin As Single)
            If gfx IsNot Nothing AndAlso y = marginTop Then y = topMargin
            marginTop = topMargin
            marginRight = rightMargin
            marginBottom = bottomMargin
            marginLeft = leftMargin
        End Sub

        Public Function Add(element As Paragraph) As Document
            EnsurePage()
            Dim font = MakeFont(If(element.Font, defaultFont), element.FontSize)
            Dim lineHeight = element.FontSize * LineSpacing
            For Each line In Wrap(element.Text, font, AvailableWidth)
                MakeRoom(lineHeight)
                Dim x = marginLeft
                Select Case element.Alignment
                    Case TextAlignment.CENTER : x += (AvailableWidth - gfx.MeasureString(line, font).Width) / 2
                    Case TextAlignment.RIGHT : x += AvailableWidth - gfx.MeasureString(line, font).Width
                End Select
                DrawLine(line, font, x, y, lineHeight)
                y += lineHeight
            Next
            Return Me
        End Function

        Public Function Add(element As Table) As Document
            EnsurePage()
            Dim font = MakeFont(defaultFont, DefaultFontSize)
            Dim columnWidth = AvailableWidth * element.WidthPercent / 100 / element.Columns
            Dim headerRows = SplitRows(element.HeaderCells, element.Columns)
            For Each row In headerRows
                DrawRow(row, font, columnWidth, Nothing)
            Next
            For Each row In SplitRows(element.Cells, element.Columns)
                DrawRow(row, font, columnWidth, headerRows)
            Next
            Return Me
        End Function

        Public Function Add(element As Image) As Document
            EnsurePage()
            ' A picture wider than the margins allow, or taller than a page, is shrunk to fit.
            Dim scale = Math.Min(1, Math.Min(AvailableWidth / element.Width, PageAreaHeight / element.Height))
            Dim width = element.Width * scale
            Dim height = element.Height * scale
            MakeRoom(height)
            Dim x = marginLeft
            Select Case element.Alignment
                Case HorizontalAlignment.CENTER : x += (AvailableWidth - width) / 2
                Case HorizontalAlignment.RIGHT : x += AvailableWidth - width
            End Select
            gfx.DrawImage(element.Data.Picture, x, y, width, height)
            y += height
            Return Me
        End Function

        ''' <summary>Saves the PDF to its writer's file and closes the file.</summary>
        Public Sub Close()
            EnsurePage()
            gfx.Dispose()
            pdf.Save()
        End Sub

        Private ReadOnly Property AvailableWidth As Double
            Get
                Return page.Width.Point - marginLeft - marginRight
            End Get
        End Property

        Private ReadOnly Property PageAreaHeight As Double
            Get
                Return page.Height.Point - marginTop - marginBottom
            End Get
        End Property

        Private Sub EnsurePage()
            If page Is Nothing Then NewPage()
        End Sub

        Private Sub NewPage()
            If gfx IsNot Nothing Then gfx.Dispose()
            page = pdf.Pages.AddPage()
            page.Size = PdfSharp.PageSize.A4
            gfx = XGraphics.FromPdfPage(page)
            y = marginTop
        End Sub

        ''' <summary>Starts a new page unless the height fits above the bottom margin, or the page is still empty.</summary>
        Private Function MakeRoom(height As Double) As Boolean
            If y + height <= page.Height.Point - marginBottom OrElse y = marginTop Then Return False
            NewPage()
            Return True
        End Function

        ''' <summary>Draws one table row; on a new page the header rows come first again.</summary>
        Private Sub DrawRow(row As List(Of String), font As XFont, columnWidth As Double, headerRows As List(Of List(Of String)))
            Dim lineHeight = font.Size * LineSpacing
            Dim wrapped = row.Select(Function(cell) Wrap(cell, font, columnWidth - 2 * CellPadding)).ToList()
            Dim height = wrapped.Max(Function(lines) lines.Count) * lineHeight + 2 * CellPadding
            If MakeRoom(height) AndAlso headerRows IsNot Nothing Then
                For Each header In headerRows
                    DrawRow(header, font, columnWidth, Nothing)
                Next
            End If
            For column = 0 To wrapped.Count - 1
                Dim x = marginLeft + column * columnWidth
                gfx.DrawRectangle(New XPen(XColors.Black, 0.5), x, y, columnWidth, height)
                For i = 0 To wrapped(column).Count - 1
                    DrawLine(wrapped(column)(i), font, x + CellPadding, y + CellPadding + i * lineHeight, lineHeight)
                Next
            Next
            y += height
        End Sub

        Private Sub DrawLine(line As String, font As XFont, x As Double, top As Double, lineHeight As Double)
            If line.Length = 0 Then Return
            ' The line's height is shared above and below the font's own height.
            Dim baseline = top + (lineHeight - font.GetHeight()) / 2 + font.GetHeight() * font.Metrics.Ascent / font.Metrics.LineSpacing
            gfx.DrawString(line, font, XBrushes.Black, x, baseline)
        End Sub

        ''' <summary>Breaks text into lines no wider than width: at line breaks, then between words,
        ''' and inside a word only when the word alone is too wide.</summary>
        Private Function Wrap(text As String, font As XFont, width As Double) As List(Of String)
            Dim lines As New List(Of String)
            Dim paragraphs = text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ChrW(10))
            ' A closing line break ends the last line rather than starting an empty one.
            Dim count = If(paragraphs.Length > 1 AndAlso paragraphs(paragraphs.Length - 1).Length = 0, paragraphs.Length - 1, paragraphs.Length)
            For p = 0 To count - 1
                Dim current = ""
                For Each word In paragraphs(p).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                    Dim candidate = If(current.Length = 0, word, current & " " & word)
                    If gfx.MeasureString(candidate, font).Width <= width Then
                        current = candidate
                        Continue For
                    End If
                    If current.Length > 0 Then lines.Add(current)
                    Do While word.Length > 1 AndAlso gfx.MeasureString(word, font).Width > width
                        Dim take = word.Length - 1
                        Do While take > 1 AndAlso gfx.MeasureString(word.Substring(0, take), font).Width > width
                            take -= 1
                        Loop
                        lines.Add(word.Substring(0, take))
                        word = word.Substring(take)
                    Loop
                    current = word
                Next
                lines.Add(current)
            Next
            Return lines
        End Function

        Private Shared Function SplitRows(cells As List(Of String), columns As Integer) As List(Of List(Of String))
            Dim rows As New List(Of List(Of String))
            For start = 0 To cells.Count - 1 Step columns
                rows.Add(cells.Skip(start).Take(columns).ToList())
            Next
            Return rows
        End Function

        Private Shared Function MakeFont(font As PdfFont, size As Single) As XFont
            Dim style = If(font.Bold, If(font.Italic, XFontStyleEx.BoldItalic, XFontStyleEx.Bold), If(font.Italic, XFontStyleEx.Italic, XFontStyleEx.Regular))
            Return New XFont(font.Family, size, style)
        End Function

    End Class

End Namespace
