' Stand-in for the page layout of Microsoft Report Viewer's image renderer: a plain stand-in written
' for this project. It does not lay out the report's items: each page shows the report's name and
' then, for each data set, every row as "column: value" lines.
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Text

Namespace Microsoft.Reporting.WinForms

    Friend Module PageImage

        ''' <summary>Pixels per inch of the page bitmaps.</summary>
        Friend Const Dpi As Integer = 100

        ''' <summary>
        ''' Draws the pages in black on white. pageSize and margins are in inches; the lines flow from
        ''' page to page inside the margins.
        ''' </summary>
        Friend Function Draw(title As String, tables As List(Of DataTable), pageSize As SizeF, margins As RectangleF) As List(Of Bitmap)
            Dim lines As New List(Of String)
            For Each table In tables
                If table Is Nothing OrElse table.Rows.Count = 0 Then
                    lines.Add("(no rows)")
                    Continue For
                End If
                For Each row As DataRow In table.Rows
                    For Each column As DataColumn In table.Columns
                        lines.Add(column.ColumnName & ": " & CellText(row(column)))
                    Next
                    lines.Add("")
                Next
            Next

            Dim pages As New List(Of Bitmap)
            Dim area As New RectangleF(margins.X * Dpi, margins.Y * Dpi, margins.Width * Dpi, margins.Height * Dpi)
            Using titleFont As New Font(FontFamily.GenericSansSerif, 10, FontStyle.Bold),
                  rowFont As New Font(FontFamily.GenericSansSerif, 8)
                Dim g As Graphics = Nothing
                Dim y As Single = 0
                Dim newPage = Sub()
                                  g?.Dispose()
                                  Dim page As New Bitmap(CInt(pageSize.Width * Dpi), CInt(pageSize.Height * Dpi))
                                  page.SetResolution(Dpi, Dpi)
                                  pages.Add(page)
                                  g = Graphics.FromImage(page)
                                  g.Clear(Color.White)
                                  g.TextRenderingHint = TextRenderingHint.SingleBitPerPixelGridFit
                                  y = area.Top
                              End Sub
                newPage()
                Dim items = {title}.Concat(lines).ToList()
                Dim noClip As New StringFormat(StringFormatFlags.NoClip)
                For i = 0 To items.Count - 1
                    Dim font = If(i = 0, titleFont, rowFont)
                    Dim height = g.MeasureString(If(items(i) = "", " ", items(i)), font, CInt(area.Width)).Height
                    If y + height > area.Bottom AndAlso y > area.Top Then newPage()
                    g.DrawString(items(i), font, Brushes.Black, New RectangleF(area.Left, y, area.Width, height), noClip)
                    y += height
                Next
                g.Dispose()
            End Using
            Return pages
        End Function

        ''' <summary>A cell as text; byte arrays (database images) are named by their size.</summary>
        Friend Function CellText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim bytes = TryCast(value, Byte())
            If bytes IsNot Nothing Then Return "(image, " & bytes.Length & " bytes)"
            Return value.ToString()
        End Function

    End Module

End Namespace
