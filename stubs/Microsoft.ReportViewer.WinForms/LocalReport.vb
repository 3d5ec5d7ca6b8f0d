' Stand-in for LocalReport of Microsoft Report Viewer (Microsoft.Reporting.WinForms): a plain stand-in
' written for this project. It does not lay out the report definition: it checks that the .rdlc file
' exists, is XML, and that every data set it declares has been given a data source, as the real
' processing would; Render("Image") then writes one EMF stream per page listing the report's name
' and the rows of its data.
Imports System.Data
Imports System.Drawing
Imports System.Globalization
Imports System.IO
Imports System.Xml
Imports System.Xml.Linq

Namespace Microsoft.Reporting.WinForms

    ''' <summary>A report processed on this machine from an .rdlc file.</summary>
    Public NotInheritable Class LocalReport

        Private Const ProcessingError As String = "An error occurred during local report processing."

        Friend Sub New()
        End Sub

        ''' <summary>Path of the .rdlc report definition.</summary>
        Public Property ReportPath As String

        ''' <summary>Whether images referenced by URL may be loaded.</summary>
        Public Property EnableExternalImages As Boolean

        Public ReadOnly Property DataSources As New ReportDataSourceCollection()

        ' Number of external images (Image with Source External) in the definition last processed.
        Private externalImages As Integer

        ''' <summary>The report's name: its file name without extension.</summary>
        Friend ReadOnly Property Title As String
            Get
                If String.IsNullOrEmpty(ReportPath) Then Return ""
                Return Path.GetFileNameWithoutExtension(ReportPath.Replace("\"c, "/"c))
            End Get
        End Property

        ''' <summary>
        ''' Reads the report definition and returns, in its order, the data source given for each of
        ''' its data sets. Throws with the processing error when the file is missing or not XML, or
        ''' when a data set has no data source.
        ''' </summary>
        Friend Function Process() As List(Of ReportDataSource)
            If String.IsNullOrEmpty(ReportPath) Then
                Throw New InvalidOperationException(ProcessingError & " The report definition for report '' has not been specified.")
            End If
            Dim file As String = ReportPath
            If Path.DirectorySeparatorChar = "/"c Then file = file.Replace("\"c, "/"c)
            Dim definition As XDocument
            Try
                definition = XDocument.Load(file)
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is XmlException OrElse TypeOf ex Is UnauthorizedAccessException
                Throw New InvalidOperationException(ProcessingError & " The report definition for report '" & Title & "' could not be read: " & ex.Message, ex)
            End Try

            externalImages = definition.Descendants().Count(Function(e) e.Name.LocalName = "Image" AndAlso
                                                                  CStr(e.Elements().FirstOrDefault(Function(c) c.Name.LocalName = "Source")) = "External")
            Dim used As New List(Of ReportDataSource)
            For Each dataSet In definition.Descendants().Where(Function(e) e.Name.LocalName = "DataSet")
                Dim name As String = CStr(dataSet.Attribute("Name"))
                Dim source = DataSources.Find(name)
                If source Is Nothing Then
                    Throw New InvalidOperationException(ProcessingError & " A data source instance has not been supplied for the data source '" & name & "'.")
                End If
                used.Add(source)
            Next
            Return used
        End Function

        ''' <summary>
        ''' Renders the report. Only format "Image" with OutputFormat EMF is supported: each page is
        ''' written as an enhanced metafile to a stream obtained from createStream.
        ''' deviceInfo may give PageWidth, PageHeight and the four margins (e.g. "3.15in", "80mm").
        ''' </summary>
        Public Sub Render(format As String, deviceInfo As String, createStream As CreateStreamCallback, ByRef warnings As Warning())
            If Not String.Equals(format, "Image", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("This stand-in renders only the ""Image"" format, not """ & format & """.")
            End If
            Dim info As XElement = If(String.IsNullOrWhiteSpace(deviceInfo), New XElement("DeviceInfo"), XElement.Parse(deviceInfo))
            Dim outputFormat As String = If(CStr(info.Element("OutputFormat")), "EMF")
            If Not String.Equals(outputFormat, "EMF", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("This stand-in renders images only as EMF, not " & outputFormat & ".")
            End If

            Dim sources = Process()
            Dim pageSize As New SizeF(Inches(info, "PageWidth", 8.5F), Inches(info, "PageHeight", 11.0F))
            Dim margins As New RectangleF(Inches(info, "MarginLeft", 0.25F), Inches(info, "MarginTop", 0.25F), 0, 0)
            margins.Width = pageSize.Width - margins.Left - Inches(info, "MarginRight", 0.25F)
            margins.Height = pageSize.Height - margins.Top - Inches(info, "MarginBottom", 0.25F)

            Dim tables = sources.Select(Function(s) TryCast(s.Value, DataTable)).ToList()
            Dim pages = PageImage.Draw(Title, tables, pageSize, margins)
            For i = 0 To pages.Count - 1
                Dim bytes = EmfPage.FromBitmap(pages(i))
                pages(i).Dispose()
                Dim stream = createStream(Title & "_" & (i + 1).ToString(CultureInfo.InvariantCulture), "emf", Nothing, "image/x-emf", True)
                stream.Write(bytes, 0, bytes.Length)
            Next
            If externalImages > 0 AndAlso Not EnableExternalImages Then
                warnings = {New Warning("The report has " & externalImages & " external image(s); they are not shown because EnableExternalImages is False.")}
            Else
                warnings = New Warning() {}
            End If
        End Sub

        ''' <summary>A length of the device info in inches ("in", "cm", "mm" or "pt"), or the default.</summary>
        Private Shared Function Inches(info As XElement, name As String, defaultValue As Single) As Single
            Dim text As String = CStr(info.Element(name))
            If String.IsNullOrWhiteSpace(text) Then Return defaultValue
            text = text.Trim().ToLowerInvariant()
            Dim units As New Dictionary(Of String, Single) From {{"in", 1.0F}, {"cm", 1 / 2.54F}, {"mm", 1 / 25.4F}, {"pt", 1 / 72.0F}}
            Dim unit As String = If(text.Length > 2, text.Substring(text.Length - 2), "")
            If Not units.ContainsKey(unit) Then Throw New ArgumentException("Unknown unit in device info " & name & ": " & text)
            Return Single.Parse(text.Substring(0, text.Length - 2), CultureInfo.InvariantCulture) * units(unit)
        End Function

    End Class

End Namespace
