' Stand-in for the series and data points of the Windows Forms Chart control (Series, DataPoint,
' Points): a plain stand-in written for this project, with only the members QUAREVAN uses.
Imports System.Drawing
Imports System.Globalization

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>A named list of points drawn in one colour.</summary>
    Public Class Series

        ''' <summary>Set by the chart that holds the series, so that new points repaint it.</summary>
        Friend Changed As Action

        Public Sub New()
            Me.New("")
        End Sub

        Public Sub New(name As String)
            Me.Name = name
            Points = New DataPointCollection(Sub() Changed?.Invoke())
        End Sub

        Public Property Name As String
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        ''' <summary>Fill of the columns; Empty gives the default blue.</summary>
        Public Property Color As Color = Color.Empty
        ''' <summary>Name of the chart area the series belongs to (the stand-in draws in the first area).</summary>
        Public Property ChartArea As String = ""
        ''' <summary>Name of the legend the series is listed in (the stand-in draws no legend).</summary>
        Public Property Legend As String = ""
        Public ReadOnly Property Points As DataPointCollection
    End Class

    ''' <summary>One point: its X label and Y value.</summary>
    Public Class DataPoint
        ''' <summary>Text under the point on the X axis; a string X value becomes this label.</summary>
        Public Property AxisLabel As String = ""
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
    End Class

    ''' <summary>The points of a series.</summary>
    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)

        Friend Sub New(changed As Action)
            MyBase.New(changed)
        End Sub

        ''' <summary>Adds a point and returns its index. A string X value is the point's label.</summary>
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Dim point As New DataPoint()
            If TypeOf xValue Is String Then
                point.AxisLabel = CStr(xValue)
            ElseIf xValue IsNot Nothing Then
                point.XValue = Convert.ToDouble(xValue, CultureInfo.CurrentCulture)
            End If
            point.YValues = {Convert.ToDouble(yValue, CultureInfo.CurrentCulture)}
            Add(point)
            Return Count - 1
        End Function
    End Class

End Namespace
