' Stand-in for ReportDataSource and the LocalReport.DataSources collection of Microsoft Report Viewer
' (Microsoft.Reporting.WinForms): a plain stand-in written for this project.
Imports System.Collections.ObjectModel
Imports System.Data

Namespace Microsoft.Reporting.WinForms

    ''' <summary>Data handed to the report under the name of one of its data sets.</summary>
    Public NotInheritable Class ReportDataSource
        Public Sub New(name As String, dataSourceValue As DataTable)
            Me.Name = name
            Value = dataSourceValue
        End Sub

        Public Property Name As String
        Public Property Value As Object
    End Class

    ''' <summary>The data sources of a LocalReport (Clear, Add, Count, indexer).</summary>
    Public NotInheritable Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)

        Friend Sub New()
        End Sub

        ''' <summary>The data source with this name (ignoring case), or Nothing.</summary>
        Friend Function Find(name As String) As ReportDataSource
            For Each source In Me
                If String.Equals(source.Name, name, StringComparison.OrdinalIgnoreCase) Then Return source
            Next
            Return Nothing
        End Function
    End Class

End Namespace
