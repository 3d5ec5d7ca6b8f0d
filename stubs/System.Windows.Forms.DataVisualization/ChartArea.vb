' Stand-in for the chart area and axes of the Windows Forms Chart control (ChartArea, Axis,
' LabelStyle, Grid): a plain stand-in written for this project, with only the members QUAREVAN uses.
Imports System.Drawing

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>The plotting area: its background and its two axes.</summary>
    Public Class ChartArea

        Public Sub New()
            Me.New("")
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Name As String
        ''' <summary>Fill of the plot rectangle; Empty or Transparent leaves it unfilled.</summary>
        Public Property BackColor As Color = Color.Empty
        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
    End Class

    ''' <summary>One axis: its labels, grid lines and title.</summary>
    Public Class Axis
        Public ReadOnly Property LabelStyle As New LabelStyle()
        Public ReadOnly Property MajorGrid As New Grid()
        Public Property Title As String = ""
        Public Property TitleFont As Font = New Font(FontFamily.GenericSansSerif, 8)
        Public Property TitleForeColor As Color = Color.Black
        ''' <summary>On the X axis, a label every Interval points; 0 labels every point.</summary>
        Public Property Interval As Double
    End Class

    ''' <summary>How the labels of an axis look.</summary>
    Public Class LabelStyle
        ''' <summary>Rotation of the X labels in degrees; negative values slant them up to the right.</summary>
        Public Property Angle As Integer
        Public Property ForeColor As Color = Color.Black
    End Class

    ''' <summary>The grid lines of an axis.</summary>
    Public Class Grid
        Public Property LineColor As Color = Color.Black
    End Class

End Namespace
