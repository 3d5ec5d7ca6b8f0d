' Stand-in for the legend of the Windows Forms Chart control: a plain stand-in written for this
' project. The designer adds one by name; the stand-in keeps it but draws no legend.

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>A named legend.</summary>
    Public Class Legend

        Public Sub New()
            Me.New("")
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Name As String
    End Class

End Namespace
