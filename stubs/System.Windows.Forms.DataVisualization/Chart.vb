' Stand-in for the Windows Forms Chart control (System.Windows.Forms.DataVisualization.Charting.Chart):
' a plain stand-in written for this project, with only the members QUAREVAN uses. It is no chart
' renderer: it draws the first series of the first chart area as columns, with the Y grid, the
' point labels, the values above the columns and the axis titles, on screen and in SaveImage.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.IO

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>A control that draws its first series as a column chart.</summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' Draws only the first series of the first chart area, always as columns, whatever the
        ''' chart type; other series and areas are left out, and the legends are kept but never
        ''' drawn, unlike the library Chart, which draws every series, area and legend. OnPaint and
        ''' SaveImage both go through DrawChart. Changes to the collections call Repaint, which does
        ''' nothing between BeginInit and EndInit.
        ''' </summary>
        Private Const Gap As Integer = 6
        Private Const TickLength As Integer = 4
        Private Shared ReadOnly DefaultSeriesColor As Color = Color.FromArgb(65, 140, 240)

        Private _initializing As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw, True)
            ChartAreas = New ChartElementCollection(Of ChartArea)(AddressOf Repaint)
            Series = New ChartElementCollection(Of Charting.Series)(AddressOf Repaint,
                                                                    Sub(s) s.Changed = AddressOf Repaint)
            Legends = New ChartElementCollection(Of Legend)(AddressOf Repaint)
        End Sub

        Public ReadOnly Property ChartAreas As ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Series As ChartElementCollection(Of Charting.Series)
        Public ReadOnly Property Legends As ChartElementCollection(Of Legend)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Repaint()
        End Sub

        ''' <summary>Writes the chart, drawn at the control's size, to the stream as an image.</summary>
        Public Sub SaveImage(imageStream As Stream, format As ChartImageFormat)
            Using picture As New Bitmap(Math.Max(1, Width), Math.Max(1, Height)),
                  g As Graphics = Graphics.FromImage(picture)
                If BackColor.A > 0 Then g.Clear(BackColor)
                DrawChart(g, New Rectangle(0, 0, picture.Width, picture.Height))
                ' The format argument is ignored and the image is always written as PNG, unlike
                ' the library Chart, which writes the format asked for.
                picture.Save(imageStream, ImageFormat.Png)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not _initializing Then DrawChart(e.Graphics, ClientRectangle)
        End Sub

        Private Sub Repaint()
            If Not _initializing Then Invalidate()
        End Sub

        Private Sub DrawChart(g As Graphics, bounds As Rectangle)
            If ChartAreas.Count = 0 Then Return
            Dim area As ChartArea = ChartAreas(0)
            Dim serie As Charting.Series = If(Series.Count > 0, Series(0), Nothing)
            Dim points As New List(Of DataPoint)
            If serie IsNot Nothing Then points.AddRange(serie.Points)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim labelFont As Font = Font

            ' Y scale: from the lowest value (or 0) to the highest, in 5 or so round steps.
            Dim minY As Double = 0, maxY As Double = 0
            For Each p In points
                minY = Math.Min(minY, p.YValues(0))
                maxY = Math.Max(maxY, p.YValues(0))
            Next
            If maxY = minY Then maxY = minY + 1
            Dim wholeSteps As Boolean = serie IsNot Nothing AndAlso serie.YValueType = ChartValueType.Int32
            Dim stepY As Double = NiceStep((maxY - minY) / 5, wholeSteps)
            Dim bottomY As Double = Math.Floor(minY / stepY) * stepY
            Dim topY As Double = Math.Ceiling(maxY / stepY) * stepY
            Dim stepCount As Integer = CInt(Math.Round((topY - bottomY) / stepY))

            ' Margins: Y title and Y labels on the left, X labels and X title below.
            Dim yLabelWidth As Single = 0
            For k = 0 To stepCount
                yLabelWidth = Math.Max(yLabelWidth, g.MeasureString(FormatValue(bottomY + k * stepY), labelFont).Width)
            Next
            Dim yTitleHeight As Single = TitleHeight(g, area.AxisY)
            Dim xTitleHeight As Single = TitleHeight(g, area.AxisX)
            ' An Interval below 1, including the default 0, labels every point here, whereas the
            ' library Chart treats 0 as an automatic interval.
            Dim interval As Integer = If(area.AxisX.Interval >= 1, CInt(Math.Floor(area.AxisX.Interval)), 1)
            Dim angle As Double = area.AxisX.LabelStyle.Angle * Math.PI / 180
            Dim xLabelHeight As Single = labelFont.Height
            For i = 0 To points.Count - 1 Step interval
                Dim size As SizeF = g.MeasureString(PointLabel(points(i)), labelFont)
                xLabelHeight = Math.Max(xLabelHeight, CSng(Math.Abs(size.Width * Math.Sin(angle)) + Math.Abs(size.Height * Math.Cos(angle))))
            Next
            xLabelHeight = Math.Min(xLabelHeight, bounds.Height / 3.0F)

            Dim left As Integer = bounds.Left + Gap + CInt(Math.Ceiling(yTitleHeight + yLabelWidth)) + TickLength
            Dim top As Integer = bounds.Top + Gap + labelFont.Height
            Dim bottom As Integer = bounds.Bottom - Gap - CInt(Math.Ceiling(xTitleHeight + xLabelHeight)) - TickLength
            Dim plot As New Rectangle(left, top, bounds.Right - Gap - left, bottom - top)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            Dim toPixel = Function(v As Double) CSng(plot.Bottom - (v - bottomY) / (topY - bottomY) * plot.Height)

            If area.BackColor.A > 0 Then
                Using fill As New SolidBrush(area.BackColor)
                    g.FillRectangle(fill, plot)
                End Using
            End If

            Dim slot As Single = If(points.Count > 0, CSng(plot.Width / points.Count), plot.Width)
            Using labelRight As New StringFormat() With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center},
                  labelCentre As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Near}
                ' Y grid lines and labels.
                Using gridPen As New Pen(area.AxisY.MajorGrid.LineColor), yBrush As New SolidBrush(area.AxisY.LabelStyle.ForeColor)
                    For k = 0 To stepCount
                        Dim v As Double = bottomY + k * stepY
                        Dim y As Single = toPixel(v)
                        g.DrawLine(gridPen, plot.Left - TickLength, y, plot.Right, y)
                        g.DrawString(FormatValue(v), labelFont, yBrush, plot.Left - TickLength, y, labelRight)
                    Next
                End Using

                ' X grid lines through the labelled points.
                Using gridPen As New Pen(area.AxisX.MajorGrid.LineColor)
                    For i = 0 To points.Count - 1 Step interval
                        Dim x As Single = plot.Left + slot * (i + 0.5F)
                        g.DrawLine(gridPen, x, plot.Top, x, plot.Bottom + TickLength)
                    Next
                End Using

                ' Columns, with the value above each one.
                Dim zero As Single = toPixel(0)
                Using columnBrush As New SolidBrush(If(serie Is Nothing OrElse serie.Color.IsEmpty, DefaultSeriesColor, serie.Color)),
                      valueBrush As New SolidBrush(area.AxisY.LabelStyle.ForeColor),
                      valueFormat As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Far}
                    For i = 0 To points.Count - 1
                        Dim v As Double = points(i).YValues(0)
                        Dim y As Single = toPixel(v)
                        Dim width As Single = slot * 0.8F
                        Dim x As Single = plot.Left + slot * i + (slot - width) / 2
                        g.FillRectangle(columnBrush, x, Math.Min(y, zero), width, Math.Abs(zero - y))
                        ' Each column's value is always drawn above it, whereas the library Chart
                        ' shows point values only when the series asks for them
                        ' (IsValueShownAsLabel).
                        g.DrawString(FormatValue(v), labelFont, valueBrush, x + width / 2, Math.Min(y, zero) - 1, valueFormat)
                    Next
                End Using

                ' Axis lines.
                Using axisPen As New Pen(Color.FromArgb(255, area.AxisX.MajorGrid.LineColor))
                    g.DrawLine(axisPen, plot.Left, plot.Top, plot.Left, plot.Bottom)
                    g.DrawLine(axisPen, plot.Left, zero, plot.Right, zero)
                End Using

                ' X labels: centred under the point, or slanted so that the text ends (or starts) under it.
                Using xBrush As New SolidBrush(area.AxisX.LabelStyle.ForeColor),
                      slanted As New StringFormat() With {.LineAlignment = StringAlignment.Center}
                    Dim labelTop As Single = plot.Bottom + TickLength
                    slanted.Alignment = If(area.AxisX.LabelStyle.Angle < 0, StringAlignment.Far, StringAlignment.Near)
                    For i = 0 To points.Count - 1 Step interval
                        Dim x As Single = plot.Left + slot * (i + 0.5F)
                        If area.AxisX.LabelStyle.Angle = 0 Then
                            g.DrawString(PointLabel(points(i)), labelFont, xBrush, x, labelTop, labelCentre)
                        Else
                            Dim state As GraphicsState = g.Save()
                            g.TranslateTransform(x, labelTop + labelFont.Height / 2.0F)
                            g.RotateTransform(area.AxisX.LabelStyle.Angle)
                            g.DrawString(PointLabel(points(i)), labelFont, xBrush, 0, 0, slanted)
                            g.Restore(state)
                        End If
                    Next
                End Using

                ' Axis titles: X centred below, Y turned a quarter to the left of the labels.
                If xTitleHeight > 0 Then
                    Using brush As New SolidBrush(area.AxisX.TitleForeColor)
                        g.DrawString(area.AxisX.Title, area.AxisX.TitleFont, brush,
                                     New RectangleF(plot.Left, bounds.Bottom - Gap - xTitleHeight, plot.Width, xTitleHeight), labelCentre)
                    End Using
                End If
                If yTitleHeight > 0 Then
                    Using brush As New SolidBrush(area.AxisY.TitleForeColor)
                        Dim state As GraphicsState = g.Save()
                        g.TranslateTransform(bounds.Left + Gap, plot.Top + plot.Height / 2.0F)
                        g.RotateTransform(-90)
                        g.DrawString(area.AxisY.Title, area.AxisY.TitleFont, brush, 0, 0, labelCentre)
                        g.Restore(state)
                    End Using
                End If
            End Using
        End Sub

        Private Shared Function TitleHeight(g As Graphics, axis As Axis) As Single
            If String.IsNullOrEmpty(axis.Title) Then Return 0
            Return g.MeasureString(axis.Title, axis.TitleFont).Height + Gap
        End Function

        Private Shared Function PointLabel(point As DataPoint) As String
            If point.AxisLabel <> "" Then Return point.AxisLabel
            Return FormatValue(point.XValue)
        End Function

        Private Shared Function FormatValue(value As Double) As String
            Return value.ToString("0.##", CultureInfo.CurrentCulture)
        End Function

        ''' <summary>The round step (1, 2 or 5 times a power of ten) at least as large as rough.</summary>
        Private Shared Function NiceStep(rough As Double, whole As Boolean) As Double
            If rough <= 0 Then rough = 1
            Dim magnitude As Double = Math.Pow(10, Math.Floor(Math.Log10(rough)))
            Dim result As Double = 10 * magnitude
            For Each factor In {1.0, 2.0, 5.0}
                If factor * magnitude >= rough Then
                    result = factor * magnitude
                    Exit For
                End If
            Next
            If whole Then result = Math.Max(1, Math.Round(result))
            Return result
        End Function

    End Class

End Namespace
