' Stand-in for the enums of the Windows Forms Chart control (System.Windows.Forms.DataVisualization):
' a plain stand-in written for this project, with only the members QUAREVAN uses.

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>How a series is drawn; the stand-in draws columns.</summary>
    Public Enum SeriesChartType
        Column
    End Enum

    ''' <summary>The type of the X or Y values of a series. Int32 Y values keep the axis steps whole.</summary>
    Public Enum ChartValueType
        Auto
        Int32
        [String]
    End Enum

    ''' <summary>The image format of Chart.SaveImage.</summary>
    Public Enum ChartImageFormat
        Png
    End Enum

End Namespace
