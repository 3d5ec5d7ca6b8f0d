' Stand-in for the enums and small types of Microsoft Report Viewer (Microsoft.Reporting.WinForms): a
' plain stand-in written for this project, with only the members QUAREVAN uses.
Imports System.IO
Imports System.Text

Namespace Microsoft.Reporting.WinForms

    ''' <summary>How the viewer presents the report: Normal, or PrintLayout (pages as printed).</summary>
    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    ''' <summary>How the zoom is chosen; Percent uses ReportViewer.ZoomPercent.</summary>
    Public Enum ZoomMode
        Percent
    End Enum

    ''' <summary>A message the renderer gives back from LocalReport.Render.</summary>
    Public NotInheritable Class Warning
        Friend Sub New(message As String)
            Me.Message = message
        End Sub

        Public ReadOnly Property Message As String
    End Class

    ''' <summary>Called by LocalReport.Render once for each output stream (one per page).</summary>
    Public Delegate Function CreateStreamCallback(name As String, extension As String, encoding As Encoding,
                                                  mimeType As String, willSeek As Boolean) As Stream

End Namespace
