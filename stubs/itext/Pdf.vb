' Stand-in for iText 7's iText.Kernel.Pdf (PdfWriter, PdfDocument): a plain stand-in written for
' this project. The PDF itself is built and saved by PDFsharp.
Imports System.IO
Imports SharpDocument = PdfSharp.Pdf.PdfDocument

Namespace iText.Kernel.Pdf

    ''' <summary>The file a PDF document is written to; the file is created at once.</summary>
    Public Class PdfWriter

        Friend ReadOnly Output As Stream

        Public Sub New(filename As String)
            Output = New FileStream(filename, FileMode.Create, FileAccess.Write)
        End Sub

    End Class

    ''' <summary>A PDF document that is saved to its writer when it is closed.</summary>
    Public Class PdfDocument

        Private ReadOnly writer As PdfWriter
        Friend ReadOnly Pages As New SharpDocument()

        Public Sub New(writer As PdfWriter)
            Me.writer = writer
        End Sub

        Friend Sub Save()
            Pages.Save(writer.Output, True)
        End Sub

    End Class

End Namespace
