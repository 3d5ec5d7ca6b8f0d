' Stand-in for the ReportViewer control of Microsoft Report Viewer (Microsoft.Reporting.WinForms): a
' plain stand-in written for this project. It does not draw the report's layout: RefreshReport shows
' the report's name and, for each data set of the report, a grid with every row and column of the
' data given to it; a processing error (missing .rdlc, missing data source) is shown in the viewer's
' area instead, as the real viewer does.
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly titleLabel As New Label With {.Dock = DockStyle.Top, .Height = 28, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly body As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1}
        Private report As New LocalReport()
        Private mode As DisplayMode = DisplayMode.Normal
        Private zoom As Integer = 100

        Public Sub New()
            Controls.Add(body)
            Controls.Add(titleLabel)
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return report
            End Get
        End Property

        Public ReadOnly Property DisplayMode As DisplayMode
            Get
                Return mode
            End Get
        End Property

        Public Property ZoomMode As ZoomMode = ZoomMode.Percent

        ''' <summary>Zoom in percent; the grids' font is scaled by it.</summary>
        Public Property ZoomPercent As Integer
            Get
                Return zoom
            End Get
            Set(value As Integer)
                If value <= 0 Then Throw New ArgumentOutOfRangeException(NameOf(value))
                zoom = value
                For Each grid In body.Controls.OfType(Of DataGridView)()
                    ApplyZoom(grid)
                Next
            End Set
        End Property

        Public Sub SetDisplayMode(mode As DisplayMode)
            Me.mode = mode
        End Sub

        ''' <summary>Processes the report again and shows its data, or the processing error.</summary>
        Public Sub RefreshReport()
            ClearView()
            titleLabel.Text = report.Title
            Dim sources As List(Of ReportDataSource)
            Try
                sources = report.Process()
            Catch ex As InvalidOperationException
                body.Controls.Add(New Label With {.Dock = DockStyle.Fill, .ForeColor = Color.Red, .Text = ex.Message})
                Return
            End Try
            body.RowCount = Math.Max(1, sources.Count)
            For Each source In sources
                body.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / sources.Count))
                body.Controls.Add(NewGrid(TryCast(source.Value, DataTable)))
            Next
        End Sub

        ''' <summary>Back to a new, empty viewer: a new LocalReport, nothing shown, default zoom.</summary>
        Public Sub Reset()
            report = New LocalReport()
            mode = DisplayMode.Normal
            ZoomMode = ZoomMode.Percent
            zoom = 100
            ClearView()
            titleLabel.Text = ""
        End Sub

        ''' <summary>A read-only grid with a text column for every column of the table.</summary>
        Private Function NewGrid(table As DataTable) As DataGridView
            Dim grid As New DataGridView With {
                .Dock = DockStyle.Fill,
                .ReadOnly = True,
                .AllowUserToAddRows = False,
                .AllowUserToDeleteRows = False,
                .RowHeadersVisible = False,
                .AutoGenerateColumns = False,
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
            ApplyZoom(grid)
            If table Is Nothing Then Return grid
            For Each column As DataColumn In table.Columns
                grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = column.ColumnName, .HeaderText = column.ColumnName, .DataPropertyName = column.ColumnName})
            Next
            AddHandler grid.CellFormatting, Sub(sender, e)
                                                If TypeOf e.Value Is Byte() Then
                                                    e.Value = PageImage.CellText(e.Value)
                                                    e.FormattingApplied = True
                                                End If
                                            End Sub
            grid.DataSource = table
            Return grid
        End Function

        Private Sub ClearView()
            For Each control In body.Controls.Cast(Of Control)().ToList()
                control.Dispose()
            Next
            body.Controls.Clear()
            body.RowStyles.Clear()
        End Sub

        ''' <summary>The viewer's font scaled by the zoom, for the cells and the column headers.</summary>
        Private Sub ApplyZoom(grid As DataGridView)
            Dim zoomed As New Font(Font.FontFamily, Font.Size * zoom / 100.0F)
            grid.Font = zoomed
            grid.DefaultCellStyle.Font = zoomed
            grid.ColumnHeadersDefaultCellStyle.Font = zoomed
            grid.RowTemplate.Height = zoomed.Height + 8
            For Each row As DataGridViewRow In grid.Rows
                row.Height = grid.RowTemplate.Height
            Next
        End Sub

    End Class

End Namespace
