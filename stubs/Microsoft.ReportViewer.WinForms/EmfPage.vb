' Stand-in for the EMF output of Microsoft Report Viewer's image renderer: a plain stand-in written
' for this project. A page bitmap becomes an enhanced metafile (EMF) whose dark pixels are filled
' rectangles (EMR_POLYPOLYGON16 with the stock black brush), records that both Windows GDI+ and
' Mono's libgdiplus play back, so the caller can load each page with New Metafile(stream).
Imports System.Drawing
Imports System.IO

Namespace Microsoft.Reporting.WinForms

    Friend Module EmfPage

        Private Const EmrHeader As Integer = 1
        Private Const EmrPolyPolygon16 As Integer = 91
        Private Const EmrSelectObject As Integer = 37
        Private Const EmrEof As Integer = 14
        Private Const BlackBrush As Integer = &H80000004
        Private Const NullPen As Integer = &H80000008
        Private Const RectanglesPerRecord As Integer = 1000

        ''' <summary>The EMF bytes of one page; pixels darker than mid-grey are drawn black.</summary>
        Friend Function FromBitmap(page As Bitmap) As Byte()
            Dim rectangles = DarkRectangles(page)
            Using stream As New MemoryStream(), w As New BinaryWriter(stream)
                Dim records As Integer = 4 + (rectangles.Count + RectanglesPerRecord - 1) \ RectanglesPerRecord

                ' Header (88 bytes): bounds in pixels, frame in 0.01 mm, a reference device of
                ' 1000 x 1000 pixels on 254 x 254 mm, so one pixel is 1/Dpi inch.
                w.Write(EmrHeader) : w.Write(88)
                w.Write(0) : w.Write(0) : w.Write(page.Width - 1) : w.Write(page.Height - 1)
                w.Write(0) : w.Write(0) : w.Write(page.Width * 2540 \ PageImage.Dpi - 1) : w.Write(page.Height * 2540 \ PageImage.Dpi - 1)
                w.Write(&H464D4520) : w.Write(&H10000) : w.Write(0) : w.Write(records)
                w.Write(CShort(1)) : w.Write(CShort(0))
                w.Write(0) : w.Write(0) : w.Write(0)
                w.Write(1000) : w.Write(1000) : w.Write(254) : w.Write(254)

                w.Write(EmrSelectObject) : w.Write(12) : w.Write(BlackBrush)
                w.Write(EmrSelectObject) : w.Write(12) : w.Write(NullPen)

                For first = 0 To rectangles.Count - 1 Step RectanglesPerRecord
                    Dim part = rectangles.Skip(first).Take(RectanglesPerRecord).ToList()
                    w.Write(EmrPolyPolygon16) : w.Write(32 + part.Count * (4 + 16))
                    w.Write(0) : w.Write(0) : w.Write(page.Width - 1) : w.Write(page.Height - 1)
                    w.Write(part.Count) : w.Write(part.Count * 4)
                    For Each r In part
                        w.Write(4)
                    Next
                    For Each r In part
                        For Each p In {New Point(r.Left, r.Top), New Point(r.Right, r.Top), New Point(r.Right, r.Bottom), New Point(r.Left, r.Bottom)}
                            w.Write(CShort(p.X)) : w.Write(CShort(p.Y))
                        Next
                    Next
                Next

                w.Write(EmrEof) : w.Write(20) : w.Write(0) : w.Write(16) : w.Write(20)
                w.Flush()
                Dim bytes = stream.ToArray()
                BitConverter.GetBytes(bytes.Length).CopyTo(bytes, 48) ' total size, in the header
                Return bytes
            End Using
        End Function

        ''' <summary>
        ''' The dark pixels as rectangles: runs of dark pixels in each row, a run growing downwards
        ''' while the next row has a run with the same ends.
        ''' </summary>
        Private Function DarkRectangles(page As Bitmap) As List(Of Rectangle)
            Dim rectangles As New List(Of Rectangle)
            Dim open As New Dictionary(Of Long, Integer) ' run ends -> index of the rectangle ending on the previous row
            For y = 0 To page.Height - 1
                Dim current As New Dictionary(Of Long, Integer)
                Dim x = 0
                While x < page.Width
                    If page.GetPixel(x, y).GetBrightness() >= 0.5F Then
                        x += 1
                        Continue While
                    End If
                    Dim start = x
                    While x < page.Width AndAlso page.GetPixel(x, y).GetBrightness() < 0.5F
                        x += 1
                    End While
                    Dim key = CLng(start) << 32 Or x
                    Dim index As Integer
                    If open.TryGetValue(key, index) Then
                        Dim r = rectangles(index)
                        rectangles(index) = New Rectangle(r.X, r.Y, r.Width, r.Height + 1)
                    Else
                        index = rectangles.Count
                        rectangles.Add(New Rectangle(start, y, x - start, 1))
                    End If
                    current(key) = index
                End While
                open = current
            Next
            Return rectangles
        End Function

    End Module

End Namespace
