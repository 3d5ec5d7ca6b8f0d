' Stand-in for iText 7's iText.Kernel.Font (PdfFont, PdfFontFactory): a plain stand-in written for
' this project. The standard PDF font names (Helvetica, Courier, Times-Roman and their bold and
' italic faces) are drawn with the metric-compatible Liberation fonts of Debian's package
' fonts-liberation2, read from /usr/share/fonts by a PDFsharp font resolver.
Imports System.IO
Imports PdfSharp.Fonts

Namespace iText.Kernel.Font

    ''' <summary>A font a paragraph can be set in.</summary>
    Public Class PdfFont

        Friend ReadOnly Family As String
        Friend ReadOnly Bold As Boolean
        Friend ReadOnly Italic As Boolean

        Friend Sub New(family As String, bold As Boolean, italic As Boolean)
            Me.Family = family
            Me.Bold = bold
            Me.Italic = italic
        End Sub

    End Class

    Public Class PdfFontFactory

        Private Shared ReadOnly standardFonts As New Dictionary(Of String, PdfFont)(StringComparer.OrdinalIgnoreCase) From {
            {"Helvetica", New PdfFont("Liberation Sans", False, False)},
            {"Helvetica-Bold", New PdfFont("Liberation Sans", True, False)},
            {"Helvetica-Oblique", New PdfFont("Liberation Sans", False, True)},
            {"Helvetica-BoldOblique", New PdfFont("Liberation Sans", True, True)},
            {"Courier", New PdfFont("Liberation Mono", False, False)},
            {"Courier-Bold", New PdfFont("Liberation Mono", True, False)},
            {"Courier-Oblique", New PdfFont("Liberation Mono", False, True)},
            {"Courier-BoldOblique", New PdfFont("Liberation Mono", True, True)},
            {"Times-Roman", New PdfFont("Liberation Serif", False, False)},
            {"Times-Bold", New PdfFont("Liberation Serif", True, False)},
            {"Times-Italic", New PdfFont("Liberation Serif", False, True)},
            {"Times-BoldItalic", New PdfFont("Liberation Serif", True, True)}}

        ''' <summary>One of the standard PDF fonts by name, e.g. "Helvetica-Bold" or "Courier".</summary>
        Public Shared Function CreateFont(fontProgram As String) As PdfFont
            Dim font As PdfFont = Nothing
            If fontProgram Is Nothing OrElse Not standardFonts.TryGetValue(fontProgram, font) Then
                Throw New IOException("Font not found: " & fontProgram)
            End If
            ' A missing .ttf file fails here rather than when the document is drawn.
            LiberationFonts.FindFile(LiberationFonts.FaceName(font.Family, font.Bold, font.Italic))
            Return font
        End Function

    End Class

    ''' <summary>Hands PDFsharp the Liberation .ttf files for the families PdfFontFactory names.</summary>
    Friend Class LiberationFonts
        Implements IFontResolver

        Private Shared ReadOnly files As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>Installs the resolver, as the fallback one when another is already set.</summary>
        Friend Shared Sub Register()
            SyncLock files
                If TypeOf GlobalFontSettings.FontResolver Is LiberationFonts OrElse
                   TypeOf GlobalFontSettings.FallbackFontResolver Is LiberationFonts Then Return
                If GlobalFontSettings.FontResolver Is Nothing Then
                    GlobalFontSettings.FontResolver = New LiberationFonts()
                ElseIf GlobalFontSettings.FallbackFontResolver Is Nothing Then
                    GlobalFontSettings.FallbackFontResolver = New LiberationFonts()
                End If
            End SyncLock
        End Sub

        ''' <summary>"Liberation Sans" in bold gives "LiberationSans-Bold", the name of its file.</summary>
        Friend Shared Function FaceName(family As String, bold As Boolean, italic As Boolean) As String
            Dim style = If(bold, If(italic, "BoldItalic", "Bold"), If(italic, "Italic", "Regular"))
            Return family.Replace(" ", "") & "-" & style
        End Function

        ''' <summary>The path of the face's .ttf file under /usr/share/fonts.</summary>
        Friend Shared Function FindFile(face As String) As String
            SyncLock files
                If files.Count = 0 AndAlso Directory.Exists("/usr/share/fonts") Then
                    For Each file In Directory.GetFiles("/usr/share/fonts", "Liberation*.ttf", SearchOption.AllDirectories)
                        files(System.IO.Path.GetFileNameWithoutExtension(file)) = file
                    Next
                End If
                Dim found As String = Nothing
                If Not files.TryGetValue(face, found) Then
                    Throw New IOException("Font file " & face & ".ttf not found under /usr/share/fonts (Debian package fonts-liberation2).")
                End If
                Return found
            End SyncLock
        End Function

        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            If Not familyName.StartsWith("Liberation ", StringComparison.OrdinalIgnoreCase) Then Return Nothing
            Return New FontResolverInfo(FaceName(familyName, bold, italic))
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Return File.ReadAllBytes(FindFile(faceName))
        End Function

    End Class

End Namespace
