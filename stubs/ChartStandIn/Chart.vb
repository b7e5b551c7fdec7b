' Stand-in for the chart control of System.Windows.Forms.DataVisualization.Charting, whose build in
' Debian's Mono is an empty skeleton. It holds only the members the program calls, keeps what the
' program sets, and paints each series as a line through its points. It is not the real chart.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        FastLine
    End Enum

    Public Enum ChartColorPalette
        None
    End Enum

    Public Enum LabelAutoFitStyles
        None
    End Enum

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Series As New Collection(Of Series)
        Public Property Palette As ChartColorPalette
        Public Property PaletteCustomColors As Color() = New Color() {}

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' The limits are worked out from the points at each paint, so resetting only repaints.
        Public Sub ResetAutoValues()
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim area As ChartArea = ChartAreas(0)
            Dim plot As New Rectangle(40, 8, Width - 50, Height - 20)
            If plot.Width < 2 OrElse plot.Height < 2 Then Return
            Dim xMin As Double = Double.MaxValue, xMax As Double = Double.MinValue
            Dim yMin As Double = Double.MaxValue, yMax As Double = Double.MinValue
            ' Every series is scaled together and drawn into the first area, whatever area its
            ' ChartArea names, unlike the library chart, which draws each series in the area that
            ' property names.
            For Each s As Series In Series
                For Each p As DataPoint In s.Points
                    xMin = Math.Min(xMin, p.XValue) : xMax = Math.Max(xMax, p.XValue)
                    yMin = Math.Min(yMin, p.YValue) : yMax = Math.Max(yMax, p.YValue)
                Next
            Next
            If Not Double.IsNaN(area.AxisY.Minimum) Then yMin = area.AxisY.Minimum
            If Not Double.IsNaN(area.AxisY.Maximum) Then yMax = area.AxisY.Maximum
            If xMax <= xMin OrElse yMax <= yMin Then yMax = yMin + 1 : xMax = xMin + 1
            Dim g As Graphics = e.Graphics
            g.DrawRectangle(Pens.Black, plot)
            Dim grid As Double = area.AxisX.MajorGrid.Interval
            If grid > 0 Then
                For x As Double = Math.Ceiling(xMin / grid) * grid To xMax Step grid
                    Dim px As Integer = plot.Left + CInt((x - xMin) / (xMax - xMin) * plot.Width)
                    g.DrawLine(Pens.LightGray, px, plot.Top, px, plot.Bottom)
                Next
            End If
            ' Only the two Y limits are printed, and no X labels or tick marks are drawn even
            ' while MajorTickMark is enabled, unlike the library chart, which labels and ticks its
            ' axes along their length.
            If area.AxisY.LabelStyle.Enabled Then
                g.DrawString(yMax.ToString(area.AxisY.LabelStyle.Format), Font, Brushes.Black, 0, plot.Top)
                g.DrawString(yMin.ToString(area.AxisY.LabelStyle.Format), Font, Brushes.Black, 0, plot.Bottom - Font.Height)
            End If
            g.SetClip(plot)
            For i As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(i)
                If s.Points.Count < 2 Then Continue For
                Dim c As Color = s.Color
                If c.IsEmpty AndAlso PaletteCustomColors.Length > 0 Then c = PaletteCustomColors(i Mod PaletteCustomColors.Length)
                Dim line(s.Points.Count - 1) As PointF
                For j As Integer = 0 To s.Points.Count - 1
                    line(j) = New PointF(CSng(plot.Left + (s.Points(j).XValue - xMin) / (xMax - xMin) * plot.Width),
                                         CSng(plot.Bottom - (s.Points(j).YValue - yMin) / (yMax - yMin) * plot.Height))
                Next
                Using pen As New Pen(If(c.IsEmpty, Color.Black, c))
                    g.DrawLines(pen, line)
                End Using
            Next
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis

        ' The chart scales its axes at each paint, so there is nothing to recalculate here.
        Public Sub RecalculateAxesScale()
        End Sub
    End Class

    Public Class Axis
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property MinorTickMark As New TickMark
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        ' NaN means the limit is taken from the points.
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
        Public Property Format As String = ""
    End Class

    Public Class Grid
        Public Property Interval As Double
    End Class

    Public Class TickMark
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
        Public Property Size As Single = 1
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValue As Double
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)

        Public Sub AddXY(xValue As Double, yValue As Double)
            Add(New DataPoint With {.XValue = xValue, .YValue = yValue})
        End Sub
    End Class

End Namespace
