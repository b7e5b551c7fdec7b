Imports System.Windows.Forms.DataVisualization.Charting
Imports uSLC1GUI

''' <summary>
''' Each test starts its own RunningProgram, reads or changes the window's controls inside
''' program.Ui calls, and then checks the chart's series, its first area's Y limits and the labels
''' beside it.
''' </summary>
Public Class ChartTests

    ''' <summary>
    ''' NaN at both ends, as the Auto case expects, leaves the limits to the plotted points.
    ''' </summary>
    Private Shared Function Limits(w As MainForm) As Double()
        Return {w.Chart1.ChartAreas(0).AxisY.Minimum, w.Chart1.ChartAreas(0).AxisY.Maximum}
    End Function

    <Fact>
    Public Sub TraceButtonsSwitchSeriesUnitsRangesAndLabels()
        Using program As New RunningProgram()
            Dim w As MainForm = program.Window
            program.Ui(Sub() w.Heater_Button.PerformClick())
            ' Assert.Equal compares arrays element by element in order, so the P-mode series below
            ' must come before the S-mode one.
            Assert.Equal({w.HeaterSeries}, program.Ui(Function() w.Chart1.Series.ToArray()))
            Assert.Equal({"%", "Heater Drive Range", "Heater Drive (Brown)", "100"}, program.Ui(Function() New String() {w.UnitLabel.Text, w.Label_Range.Text, w.Graph_Label.Text, w.ComboBox_Range.Text}))
            Assert.Equal({0.0, 100.0}, program.Ui(Function() Limits(w)))

            program.Ui(Sub() w.Loop_Difference_Button.PerformClick())
            Assert.Equal({w.ModeDifferenceSeries}, program.Ui(Function() w.Chart1.Series.ToArray()))
            Assert.Equal({"V", "P-P Loop Difference Range", "Loop Difference (Blue)", "5"}, program.Ui(Function() New String() {w.UnitLabel.Text, w.Label_Range.Text, w.Graph_Label.Text, w.ComboBox_Range.Text}))
            Assert.Equal({-5.0, 5.0}, program.Ui(Function() Limits(w)))

            program.Ui(Sub() w.Pmode_Button.PerformClick())
            Assert.Equal({w.PmodeSeries, w.SmodeSeries}, program.Ui(Function() w.Chart1.Series.ToArray()))
            Assert.Equal({Color.FromArgb(0, 140, 0), Color.FromArgb(200, 0, 0)}, program.Ui(Function() New Color() {w.PmodeSeries.Color, w.SmodeSeries.Color}))
            Assert.Equal({"P-Mode and S-Mode Range", "P-Mode (Green) and S-Mode (Red)"}, program.Ui(Function() New String() {w.Label_Range.Text, w.Graph_Label.Text}))
            Assert.Equal({0.0, 5.0}, program.Ui(Function() Limits(w)))
        End Using
    End Sub

    <Fact>
    Public Sub RangeBoxFixesTheActiveTraceOrLeavesItAutomatic()
        Using program As New RunningProgram()
            Dim w As MainForm = program.Window
            program.Ui(Sub() w.ComboBox_Range.Text = "0.5")
            Assert.Equal({0.0, 0.5}, program.Ui(Function() Limits(w)))
            Assert.Equal("n2", program.Ui(Function() w.Chart1.ChartAreas(0).AxisY.LabelStyle.Format))
            Assert.Equal(0.5, w.PmodeRange)

            program.Ui(Sub() w.Loop_Difference_Button.PerformClick())
            program.Ui(Sub() w.ComboBox_Range.Text = "2")
            Assert.Equal({-2.0, 2.0}, program.Ui(Function() Limits(w)))
            Assert.Equal("n1", program.Ui(Function() w.Chart1.ChartAreas(0).AxisY.LabelStyle.Format))
            Assert.True(program.Ui(Function() w.RangeUnits.Visible))

            program.Ui(Sub() w.ComboBox_Range.Text = "Auto")
            ' Double.Equals counts NaN as equal to NaN, so this array comparison can pass where
            ' the = operator never would.
            Assert.Equal({Double.NaN, Double.NaN}, program.Ui(Function() Limits(w)))
            Assert.False(program.Ui(Function() w.RangeUnits.Visible))
            ' A trace chosen while the box reads Auto stays automatic.
            program.Ui(Sub() w.Heater_Button.PerformClick())
            Assert.Equal({Double.NaN, Double.NaN}, program.Ui(Function() Limits(w)))
        End Using
    End Sub

    <Fact>
    Public Sub TimeCompressionAndAveragingSliderSetTheirLabels()
        Using program As New RunningProgram()
            Dim w As MainForm = program.Window
            program.Ui(Sub() w.NumericUpDown_Scale.Value = 100)
            Assert.Equal("200", program.Ui(Function() w.Axis_Label_Samples.Text))
            program.Ui(Sub() w.NumericUpDown_Scale.Value = 1)
            Assert.Equal("2.0", program.Ui(Function() w.Axis_Label_Samples.Text))

            program.Ui(Sub() w.TrackBar1.Value = 666)
            ' Setting TrackBar.Value in code does not raise Scroll, so the test raises the
            ' protected OnScroll itself for the labels to follow.
            program.Raise(w.TrackBar1, "OnScroll")
            Assert.Equal("0.990", program.Ui(Function() w.AverageLabel.Text))
            Assert.Equal(Color.FromKnownColor(KnownColor.DarkGoldenrod), program.Ui(Function() w.AverageLabel.ForeColor))
            program.Ui(Sub() w.TrackBar1.Value = 950)
            program.Raise(w.TrackBar1, "OnScroll")
            Assert.Equal("0.999", program.Ui(Function() w.AverageLabel.Text))
            ' This checks the colour of Averaging_Label, which is not the AverageLabel checked
            ' above.
            Assert.Equal(Color.FromKnownColor(KnownColor.DarkViolet), program.Ui(Function() w.Averaging_Label.ForeColor))
        End Using
    End Sub

    Private Shared Function LastPoint(program As RunningProgram) As DataPoint
        ' An empty series makes the index -1, and List rejects that with
        ' ArgumentOutOfRangeException.
        Return program.Ui(Function() program.Window.PmodeSeries.Points(program.Window.PmodeSeries.Points.Count - 1))
    End Function

    <Fact>
    Public Sub GraphAveragingChartsSmoothedOrRawSamplesAndDisabledGraphChartsNone()
        Using program As New RunningProgram()
            Dim w As MainForm = program.Window
            program.Ui(Sub()
                           w.NumericUpDown_Scale.Value = 1
                           w.TrackBar1.Value = 333
                       End Sub)
            program.Raise(w.TrackBar1, "OnScroll")
            ' 1024 counts are 5 V; at 0.9 the average moves a tenth of the way from 0.
            program.Receive("1024 0 0 1 0 0")
            RunningProgram.WaitFor(Function() LastPoint(program).XValue = 1025, "the sample is charted")
            ' 1024 counts are 5 V, so one step of a 0.9 average from 0 gives 0.1 × 5 = 0.5. The
            ' nine-decimal tolerance absorbs floating-point rounding.
            Assert.Equal(0.5, LastPoint(program).YValue, 9)

            program.Ui(Sub() w.Graph_Averaging_CheckBox.Checked = False)
            program.Receive("1024 0 0 2 0 0")
            RunningProgram.WaitFor(Function() LastPoint(program).XValue = 1026, "the sample is charted")
            Assert.Equal(5.0, LastPoint(program).YValue, 9)

            program.Ui(Sub() w.GraphControl.PerformClick())
            ' Hiding the chart shrinks the window from 630 to 298 pixels and showing it brings
            ' back 630, so a layout change must also change these heights.
            Assert.Equal({"Enable Graph", "False", "298"}, program.Ui(Function() New String() {w.GraphControl.Text, w.Chart1.Visible.ToString(), w.Height.ToString()}))
            program.Receive("1024 0 0 3 0 0")
            program.Ui(Sub() w.GraphControl.PerformClick())
            Assert.Equal({"Disable Graph", "True", "630"}, program.Ui(Function() New String() {w.GraphControl.Text, w.Chart1.Visible.ToString(), w.Height.ToString()}))
            program.Receive("512 0 0 4 0 0")
            ' 512 counts are 2.5 V and averaging is still off, so waiting for Y = 2.5 tells the
            ' new point apart from the earlier 5.0 one.
            RunningProgram.WaitFor(Function() LastPoint(program).YValue = 2.5, "the next sample is charted")
            Assert.Equal(1027.0, LastPoint(program).XValue)
        End Using
    End Sub
End Class
