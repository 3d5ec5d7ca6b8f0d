' Stand-in for the Guna.UI2 WinForms control library: a plain stand-in written for this project.
' The data grid and the vertical scroll bar that scrolls a grid bound to it.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Guna.UI2.WinForms

    ''' <summary>
    ''' A data grid. The theme settings are kept as values; the forms set the same styles on the
    ''' grid itself.
    ''' </summary>
    Public Class Guna2DataGridView
        Inherits DataGridView

        ''' <summary>A click on a cell selects its whole row, as the control's callers read SelectedRows.</summary>
        Public Sub New()
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End Sub

        Public ReadOnly Property ThemeStyle As New ThemeStyleSettings()

        ''' <summary>The colours and fonts of the grid's theme.</summary>
        Public NotInheritable Class ThemeStyleSettings
            Public ReadOnly Property AlternatingRowsStyle As New AlternatingRowsStyleSettings()
            Public ReadOnly Property HeaderStyle As New HeaderStyleSettings()
            Public ReadOnly Property RowsStyle As New RowsStyleSettings()
            Public Property BackColor As Color
            Public Property GridColor As Color
            Public Property [ReadOnly] As Boolean
        End Class

        ''' <summary>Style of every second row.</summary>
        Public NotInheritable Class AlternatingRowsStyleSettings
            Public Property BackColor As Color
            Public Property Font As Font
            Public Property ForeColor As Color
            Public Property SelectionBackColor As Color
            Public Property SelectionForeColor As Color
        End Class

        ''' <summary>Style of the column headers.</summary>
        Public NotInheritable Class HeaderStyleSettings
            Public Property BackColor As Color
            Public Property BorderStyle As DataGridViewHeaderBorderStyle
            Public Property Font As Font
            Public Property ForeColor As Color
            Public Property HeaightSizeMode As DataGridViewColumnHeadersHeightSizeMode
            Public Property Height As Integer
        End Class

        ''' <summary>Style of the rows.</summary>
        Public NotInheritable Class RowsStyleSettings
            Public Property BackColor As Color
            Public Property BorderStyle As DataGridViewCellBorderStyle
            Public Property Font As Font
            Public Property ForeColor As Color
            Public Property Height As Integer
            Public Property SelectionBackColor As Color
            Public Property SelectionForeColor As Color
        End Class

    End Class

    ''' <summary>
    ''' A vertical scroll bar. Bound to a DataGridView through BindingContainer, it follows the
    ''' grid's rows and scrolls the grid; bound to any other control it scrolls nothing.
    ''' </summary>
    Public Class Guna2VScrollBar
        Inherits VScrollBar

        Private boundControl As Control
        Private grid As DataGridView
        Private syncing As Boolean
        Private fill As Color = Color.Empty

        Public Property AutoRoundedCorners As Boolean
        Public Property BorderRadius As Integer
        Public Property InUpdate As Boolean
        Public Property ScrollbarSize As Integer
        Public Property ThumbStyle As Global.Guna.UI2.WinForms.Enums.ThumbStyle

        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(value As Color)
                fill = value
                If IsOpaque(value) Then BackColor = value
            End Set
        End Property

        Public Property BindingContainer As Control
            Get
                Return boundControl
            End Get
            Set(value As Control)
                If grid IsNot Nothing Then
                    RemoveHandler grid.Paint, AddressOf GridPainted
                End If
                boundControl = value
                grid = TryCast(value, DataGridView)
                If grid IsNot Nothing Then
                    AddHandler grid.Paint, AddressOf GridPainted
                End If
            End Set
        End Property

        ''' <summary>
        ''' Follows the grid each time it is drawn, which it is after any change of its rows, size
        ''' or scroll position.
        ''' </summary>
        Private Sub GridPainted(sender As Object, e As PaintEventArgs)
            If syncing Then Return
            syncing = True
            Try
                ' Value runs from Minimum (first row at the top) to Minimum + rows - visible rows.
                Dim rows = grid.RowCount
                Dim shown = Math.Max(1, grid.DisplayedRowCount(False))
                Maximum = Minimum + Math.Max(rows, 1) - 1
                LargeChange = shown
                Dim first = Math.Max(0, grid.FirstDisplayedScrollingRowIndex)
                Value = Math.Min(Minimum + first, Math.Max(Minimum, Maximum - LargeChange + 1))
            Finally
                syncing = False
            End Try
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If syncing OrElse grid Is Nothing Then Return
            Dim row = Value - Minimum
            If row < 0 OrElse row >= grid.RowCount OrElse Not grid.Rows(row).Visible Then Return
            syncing = True
            Try
                grid.FirstDisplayedScrollingRowIndex = row
            Catch ex As InvalidOperationException
                ' The grid has no room to show rows yet.
            Finally
                syncing = False
            End Try
        End Sub

    End Class

End Namespace
