' Stand-in for the element collections of the Windows Forms Chart control (ChartAreas, Series,
' Legends, Points): a plain stand-in written for this project. Each change lets the chart repaint.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>A list of chart elements (Add, Clear, Count, Item(index)) that reports its changes.</summary>
    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)

        Private ReadOnly _changed As Action
        Private ReadOnly _attach As Action(Of T)

        Friend Sub New(changed As Action, Optional attach As Action(Of T) = Nothing)
            _changed = changed
            _attach = attach
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            _attach?.Invoke(item)
            _changed?.Invoke()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            _attach?.Invoke(item)
            _changed?.Invoke()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _changed?.Invoke()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _changed?.Invoke()
        End Sub
    End Class

End Namespace
