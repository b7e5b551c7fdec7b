' Reacts to front-panel controls on the main form. The range box sets the chart's Y axis and the
' stored range for the active display mode. The averaging slider maps its position to a log-style
' averaging value with a color cue, and a click on the state label sends a command over the serial
' port. The scale spinner sets the seconds shown per grid line. The active mode is read from which
' mode button's text color is ActiveCaptionText, so those button colors act as shared state.
Imports System.IO.Ports
Imports System.Math

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub ComboBox_Range_TextChanged(sender As Object, e As EventArgs) Handles ComboBox_Range.TextChanged
        ' Text that does not parse sets the Y limits to NaN, which the chart treats as automatic,
        ' and hides the units label.
        If Not Double.TryParse(ComboBox_Range.Text, range) Then
            Chart1.ChartAreas(0).AxisY.Minimum = Double.NaN
            Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
            RangeUnits.Visible = False
        Else
            ' Label decimals follow the decade of the range: 250 gives n0, 5 gives n1, 0.5 gives
            ' n2 and 0.05 gives n3. Below 0.01 no branch matches, so the previous format stays.
            If range >= 10 Then Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "n0"
            If range >= 1 And range < 10 Then Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "n1"
            If range >= 0.1 And range < 1 Then Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "n2"
            If range >= 0.01 And range < 0.1 Then Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "n3"
            Chart1.ChartAreas(0).AxisY.Maximum = range

            ' Only the first mode button whose text color matches gets its stored range updated.
            ' If none matches, only the maximum set above changes and the minimum keeps its
            ' earlier value.
            If Pmode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText) Then
                Chart1.ChartAreas(0).AxisY.Minimum = 0
                Chart1.ChartAreas(0).AxisY.Maximum = range
                PmodeRange = range
            ElseIf Smode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText) Then
                Chart1.ChartAreas(0).AxisY.Minimum = 0
                Chart1.ChartAreas(0).AxisY.Maximum = range
                SmodeRange = range
            ElseIf Loop_Difference_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText) Then
                ' Difference mode centres the axis on zero, so a range of 2 shows -2 to 2.
                Chart1.ChartAreas(0).AxisY.Minimum = -range
                Chart1.ChartAreas(0).AxisY.Maximum = range
                ModeDifferenceRange = range
            ElseIf Heater_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText) Then
                Chart1.ChartAreas(0).AxisY.Minimum = 0
                Chart1.ChartAreas(0).AxisY.Maximum = range
                HeaterRange = range
            End If
            RangeUnits.Text = UnitLabel.Text
            RangeUnits.Visible = True
        End If
        ' Forces the chart to recompute its axes so new limits, or the return to automatic
        ' scaling, take effect at once.
        Chart1.ResetAutoValues()
        Chart1.ChartAreas(0).RecalculateAxesScale()
    End Sub

    'handle averaging slider
    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        'because log10 is most sensitive near 0, keep the bottom of the log scale small to increase dynamic range
        averagingValue = 1000.0 * (1.0 - 1 / 10 ^ (TrackBar1.Value / 333.0))
        ' Slider position v maps to 1000*(1-10^(-v/333)). For example, v=0 gives 0, and v=333
        ' gives 900, shown divided by 1000 as 0.900.
        AverageLabel.Text = (averagingValue / 1000.0).ToString("F3")
        ' Values from 900 up fall to DarkViolet.
        If TrackBar1.Value >= 0 And TrackBar1.Value < 100 Then
            Averaging_Label.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText)
            AverageLabel.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText)
        ElseIf TrackBar1.Value >= 100 And TrackBar1.Value < 300 Then
            Averaging_Label.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Brown)
            AverageLabel.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Brown)
        ElseIf TrackBar1.Value >= 300 And TrackBar1.Value < 500 Then
            Averaging_Label.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.DarkRed)
            AverageLabel.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.DarkRed)
        ElseIf TrackBar1.Value >= 500 And TrackBar1.Value < 600 Then
            Averaging_Label.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.DarkOrange)
            AverageLabel.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.DarkOrange)
        ElseIf TrackBar1.Value >= 600 And TrackBar1.Value < 700 Then
            Averaging_Label.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.DarkGoldenrod)
            AverageLabel.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.DarkGoldenrod)
        ElseIf TrackBar1.Value >= 700 And TrackBar1.Value < 800 Then
            Averaging_Label.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.DarkGreen)
            AverageLabel.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.DarkGreen)
        ElseIf TrackBar1.Value >= 800 And TrackBar1.Value < 900 Then
            Averaging_Label.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.DarkBlue)
            AverageLabel.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.DarkBlue)
        Else
            Averaging_Label.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.DarkViolet)
            AverageLabel.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.DarkViolet)
        End If
    End Sub

    Private Sub State_Label_Click(sender As Object, e As EventArgs) Handles State_Label.Click
        ' The command is only written while the port is open; otherwise the click does nothing.
        If SerialPort1.IsOpen = True Then
            SerialPort1.WriteLine("1")
        End If
    End Sub

    'handle number of samples 
    Private Sub NumericUpDown_Scale_valuechanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown_Scale.ValueChanged
        ' Seconds per grid line grow with the spinner and shrink with SampleFrequency. At a
        ' SampleFrequency of 12.25 and a spinner value of 10, this gives 100 seconds.
        gridLineSeconds = 122.5 / SampleFrequency * Convert.ToDouble(NumericUpDown_Scale.Value)
        ' From 100 seconds up no decimals are shown. Below that one decimal is shown, so 42.37
        ' shows as 42.4 and 0.5 as .5.
        If gridLineSeconds >= 100 Then
            Axis_Label_Samples.Text = gridLineSeconds.ToString("###00")
        Else
            Axis_Label_Samples.Text = gridLineSeconds.ToString("####.0")
        End If
    End Sub

End Class
