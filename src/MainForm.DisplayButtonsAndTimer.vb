Imports System
Imports System.Threading
Imports System.Collections
Imports System.IO.Ports
Imports System.Math
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class MainForm
  Inherits System.Windows.Forms.Form

  Private Sub Heater_Button_Click(sender As System.Object, e As System.EventArgs) Handles Heater_Button.Click
    ' The ForeColor set here marks which button is active. The Tick handler picks the gauge value
    ' by testing ForeColor for ActiveCaptionText.
    Pmode_Button.BackgroundImage = My.Resources.InActiveButton4
    Pmode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

    Smode_Button.BackgroundImage = My.Resources.InActiveButton4
    Smode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

    Loop_Difference_Button.BackgroundImage = My.Resources.InActiveButton4
    Loop_Difference_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

    Heater_Button.BackgroundImage = My.Resources.ActiveButton6
    Heater_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText)

    UnitLabel.Visible = True
    UnitLabel.Text = "%"

    Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "n0"

    ' After Clear only the heater series is shown, so Item(0) is HeaterSeries. The other series
    ' objects keep receiving points in Tick.
    Chart1.Series.Clear()
    Chart1.Series.Add(HeaterSeries)
    Chart1.Series.Item(0).Color = System.Drawing.Color.FromArgb(175, 64, 0)

    Compression_Label.Text = "Time Compression"
    Label_Range.Text = "Heater Drive Range"
    Graph_Label.Text = "Heater Drive (Brown)"
    RangeUnits.Text = UnitLabel.Text

    ScrollRate = Convert.ToInt32(NumericUpDown_Scale.Value)

    If GraphControl.Text.Equals("Enable Graph") Then
      Graph_Averaging_CheckBox.Visible = False
      Compression_Label.Visible = False
      NumericUpDown_Scale.Visible = False
      Label_Range.Visible = False
      ComboBox_Range.Visible = False
      RangeUnits.Visible = False
      YAxis_Label.Visible = False

    Else
      Graph_Averaging_CheckBox.Visible = True
      Compression_Label.Visible = True
      NumericUpDown_Scale.Visible = True
      ComboBox_Range.Visible = True
      YAxis_Label.Image = My.Resources.Percent1

      ' Non-numeric range text gives NaN limits, which means automatic Y scaling. Numeric text
      ' fixes the axis at 0 to 100.
      If Not Double.TryParse(ComboBox_Range.Text, range) Then
        Chart1.ChartAreas(0).AxisY.Minimum = Double.NaN
        Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
        RangeUnits.Visible = False
      Else
        Chart1.ChartAreas(0).AxisY.Minimum = 0
        Chart1.ChartAreas(0).AxisY.Maximum = 100
        ' The text is replaced by HeaterRange, not by the parsed value.
        ComboBox_Range.Text = CDec(HeaterRange)
        RangeUnits.Visible = True
      End If
    End If

  End Sub


  Private Sub GraphControl_Click(sender As System.Object, e As System.EventArgs) Handles GraphControl.Click

    ' The caption is the graph-enabled state, tested here and in the Tick and Heater handlers. It
    ' must stay exactly "Disable Graph" or "Enable Graph".
    If GraphControl.Text.Equals("Disable Graph") Then

      GraphControl.Text = "Enable Graph"
      Chart1.Hide()
      ' 298 is the form height without the chart; 630 is the height with it.
      Me.Height = 298
      Graph_Label.Visible = False
      Graph_Averaging_CheckBox.Visible = False
      Compression_Label.Visible = False
      NumericUpDown_Scale.Visible = False
      ComboBox_Range.Visible = False
      Label_Range.Visible = False

    Else

      GraphControl.Text = "Disable Graph"
      Chart1.Show()
      Me.Height = 630
      Graph_Label.Visible = True
      Graph_Averaging_CheckBox.Visible = True
      Compression_Label.Visible = True
      NumericUpDown_Scale.Visible = True
      ComboBox_Range.Visible = True
      Label_Range.Visible = True

    End If

  End Sub

  Private Sub Suspend_Click(sender As System.Object, e As System.EventArgs) Handles Suspend.Click

    ' The button caption doubles as the suspend state, so it must stay exactly "Suspend" or
    ' "Resume".
    If Suspend.Text.Equals("Suspend") Then

      Suspend.Text = "Resume"
      Suspend.BackgroundImage = My.Resources.YellowButton1
      Suspend.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText)

      ' Snapshot taken at suspend, used by the resume branch to work out the corrections.
      SuspendPmodeCurrentValue = currentPmodeValue
      SuspendSmodeCurrentValue = currentSmodeValue
      SuspendModeDifferenceCurrentValue = currentModeDifferenceValue
      SuspendHeaterCurrentValue = currentHeaterValue

      SuspendFlag = 1

    Else

      Suspend.Text = "Suspend"
      Suspend.BackgroundImage = My.Resources.InActiveButton4
      Suspend.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

      ' Each correction grows by how far the value moved while suspended. A value of 10 at suspend
      ' and 14 at resume adds 4.
      PmodeCurrentValueCorrection = PmodeCurrentValueCorrection + currentPmodeValue - SuspendPmodeCurrentValue
      SmodeCurrentValueCorrection = SmodeCurrentValueCorrection + currentSmodeValue - SuspendSmodeCurrentValue
      ModeDifferenceCurrentValueCorrection = ModeDifferenceCurrentValueCorrection + currentModeDifferenceValue - SuspendModeDifferenceCurrentValue
      HeaterCurrentValueCorrection = HeaterCurrentValueCorrection + currentHeaterValue - SuspendHeaterCurrentValue

      SuspendFlag = 0
      ' Clearing ErrorFlag here lets the status display update again on the next tick, even with
      ' ED enabled.
      ErrorFlag = 0

    End If
  End Sub

  'A new command may be initialized in a different form.
  'Introduce a new variable, NewCommandFlag.
  'Set it in form command and reset it in form MainForm.
  'If that flag "NewCommandFlag" is not somewhere reset, the program will hang up in an infinite loop !!!

  Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

    Dim TotalTimeSpan As TimeSpan
    Dim LockTimeSpan As TimeSpan

    '*****
    '      Read the firmware version number if it has not yet been done
    '*****

    If FirmwareVersionSet = 0 Then
      If Not FirmwareVersion = 0 Then
        ' FirmwareVersion is stored times 100, so 123 shows as 1.23. A value of zero means not yet
        ' received, and the check repeats each tick until it is nonzero.
        About.Firmware_Version.Text = CDec(FirmwareVersion / 100)
        FirmwareVersionSet = 1
      End If
    End If

    '************** Start of New Coloring Emoticon smiley face section  *******************************************

    'Determine the sign of ModeDifference
    ModeDifferenceChangeSignFlag = 0

    ' Zero counts as non-positive, so a move from 0 to any positive value, or from positive back
    ' to 0, counts as a sign change.
    If ModeDifference > 0 And PreviousModeDifference <= 0 Or ModeDifference <= 0 And PreviousModeDifference > 0 Then ModeDifferenceChangeSignFlag = 1

    ' The face is repainted only when the display state changes or the mode difference changes
    ' sign. Otherwise the image from the last change stays.
    If Not PreviousDisplayState = DisplayState Or ModeDifferenceChangeSignFlag = 1 Then
      If State = 0 Then
        Emoticon.BackgroundImage = My.Resources.Smiley_Startup1s
      ElseIf State = 1 Then
        If ModeDifference > 0 Then
          Emoticon.BackgroundImage = My.Resources.Smiley_Warmup1ls
        Else
          Emoticon.BackgroundImage = My.Resources.Smiley_Warmup1rs
        End If
      ElseIf State = 2 Then
        If ModeDifference > 0 Then
          Emoticon.BackgroundImage = My.Resources.Smiley_Heating1ls
        Else
          Emoticon.BackgroundImage = My.Resources.Smiley_Heating1rs
        End If
        '*************
      ElseIf State = 3 Then
        If ModeDifference > 0 Then
          Emoticon.BackgroundImage = My.Resources.Smiley_Locking1ls
        Else
          Emoticon.BackgroundImage = My.Resources.Smiley_Locking1rs
        End If
        '*************
      ElseIf State = 4 Then
        If ModeDifference > 0 Then
          Emoticon.BackgroundImage = My.Resources.Smiley_Cooling1ls
        Else
          Emoticon.BackgroundImage = My.Resources.Smiley_Cooling1rs
        End If
      ElseIf State = 5 Then
        Emoticon.BackgroundImage = My.Resources.Smiley_Locked1s
      ElseIf State = 6 Then
        If ModeDifference > 0 Then
          Emoticon.BackgroundImage = My.Resources.Smiley_Hangout1ls
        Else
          Emoticon.BackgroundImage = My.Resources.Smiley_Hangout1rs
        End If
      ElseIf State = 7 Then
        Emoticon.BackgroundImage = My.Resources.Smiley_Error1s
      End If
    End If
    '************** End of New Coloring Emoticon smiley face section  *********************************************

    If Command.NewCommandFlag > 0 Then

      'This mechanism is necessary to avoid that we get in an infinite loop
      '
      '        - Timer1_Tick subroutine repeatedly sends an old abandoned command to SLC
      '          at the same rate as the Timer1 tick rate until a new command is initiated.
      '      Timer1_Click will then send the new command to SLC.
      '        - SLC then returns the new command in the LCA, which will initialize a new
      '          command in Form Command
      '        - Timer1_Click will send again this command to SLC
      '    SLC then returns the new command in the LCA which will initialize a 
      '    new command in Form Command.

      If SerialPort1.IsOpen Then

        ' Wire format is "CommandCode:Param1:Param2:Param3:*" with whole numbers, e.g. "3:100:0:0:*".
        SerialPort1.WriteLine(Command.CommandCode.ToString("0") + ":" + Command.Param1.ToString("0") + ":" + Command.Param2.ToString("0") + ":" + Command.Param3.ToString("0") + ":" + "*")

        Command.Message_Textbox1.Text = Command.CommandCode.ToString("0") + ":" + Command.Param1.ToString("0") + ":" + Command.Param2.ToString("0") + ":" + Command.Param3.ToString("0") + ":" + "*"

      End If

      ' The flag is cleared even when the port is closed, so a command issued while disconnected
      ' is dropped rather than held for later.
      Command.NewCommandFlag = 0
    End If

    ' Priority order: a nonzero IgnoreCount, then suspend, then an enabled ED with an error. Each
    ' one skips every status update below. The graph part after this block still runs in all
    ' cases.
    If IgnoreCount <> 0 Then

    ElseIf SuspendFlag = 1 Then

    ElseIf EDEnabled = 1 And ErrorFlag > 0 Then

      'If the ED is enabled and an error occurs do not update the "Status" display

      '*****  This hides the heater value so that we all know not to trust it when it is in error  *****
      UnitLabel.Visible = False    'Since heater value is not trusted

    Else

      '*****  Display the GUI housekeeping values, which are not normally stored in graph Queues  *****

      If Not PreviousDisplayState = State Then

        If State = 0 Then
          State_Value.Text = "0 - Startup"
        End If
        If State = 1 Then
          State_Value.Text = "1 - Warmup"
        End If
        If State = 2 Then
          State_Value.Text = "2 - Heating"
        End If
        If State = 3 Then
          State_Value.Text = "3 - Locking"
        End If
        If State = 4 Then
          State_Value.Text = "4 - Cooling"
        End If
        If State = 5 Then
          State_Value.Text = "5 - Locked"
        End If
        If State = 6 Then
          State_Value.Text = "6 - Hangout"
        End If
        If State = 7 Then
          State_Value.Text = "7 - Error"
        End If
      End If

      PreviousDisplayState = State       'Set previous state equal to current state

      '*****  This selects what current value is displayed in the middle circle of the analog current gauge

      If Pmode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText) Then
        ' Heater shows one decimal place; the mode signals show three.
        ValueDisplay.Text = PmodeAverage.ToString("0.000")
      ElseIf Smode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText) Then
        ValueDisplay.Text = SmodeAverage.ToString("0.000")
      ElseIf Loop_Difference_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText) Then
        ValueDisplay.Text = ModeDifferenceAverage.ToString("0.000")
      ElseIf Heater_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText) Then
        ValueDisplay.Text = HeaterAverage.ToString("00.0")

      End If

      '*****  This converts the total run time to hrs : mins : secs and puts it on the display  *****

      TotalTimeSpan = TimeSpan.FromSeconds(TotalTime)

      ' Only the Hours component is used, so times past 24 h wrap around: 90000 s shows 01:00:00.
      Total_Time_Value.Text = TotalTimeSpan.Hours.ToString.PadLeft(2, "0"c) & _
              ":" & TotalTimeSpan.Minutes.ToString.PadLeft(2, "0"c) & _
              ":" & TotalTimeSpan.Seconds.ToString.PadLeft(2, "0"c)

      '*****  Convert the parameters and status to analog indicators, Run Time to c:m:s digital, LCD screens painting  *****

      If SerialPort1.IsOpen Then
        Pmode_Value.Text = Pmode.ToString("##0.000")
        ' Log scaling lights low values visibly. A Pmode of 4.95 gives Log10(100) * 112 = 224, and
        ' 0 gives 0.
        Pmode_LED.ForeColor = System.Drawing.Color.FromArgb(0, Log10(Pmode * 20 + 1) * 112, 0)

        Smode_Value.Text = Smode.ToString("##0.000")
        ' A Smode of 4.95 gives Log10(100) * 127 = 254.
        Smode_LED.ForeColor = System.Drawing.Color.FromArgb(Log10(Smode * 20 + 1) * 127, 0, 0)

        Loop_Difference_Value.Text = ModeDifferenceValue.ToString("#0.000")

        '              loop_differenceValue will be used to control the LED gage

        ModeDifferenceColor = ModeDifferenceValue * 1000
        ' A difference of 0.1 gives 100 (green). -0.3 gives -300, clamped to -255 (full red).
        ' Anything above 240 becomes 232.
        If ModeDifferenceColor > 240 Then
          ModeDifferenceColor = 232
        End If
        If ModeDifferenceColor < -255 Then
          ModeDifferenceColor = -255
        End If

        If ModeDifferenceColor > 0 Then
          Loop_Difference_LED.ForeColor = System.Drawing.Color.FromArgb(0, ModeDifferenceColor, 0)
        Else
          Loop_Difference_LED.ForeColor = System.Drawing.Color.FromArgb(-ModeDifferenceColor, 0, 0)
        End If

        Heater_Drive_Value.Text = Heater.ToString("00.0")
        ' A Heater of 99 gives Log10(100) * 127 = 254, and 0 gives 0, so yellow brightness tracks
        ' drive on a log scale.
        heaterLEDLevel = Log10(Heater + 1) * 127  'To dim out the LED for low values, this constant value will be used
        Heater_LED.ForeColor = System.Drawing.Color.FromArgb(heaterLEDLevel, heaterLEDLevel, 0)

        If Not State = 5 Then
          Locked_LED.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
          Time_Locked.Visible = False
        End If

        If State = 7 Then
          Error_LED.ForeColor = System.Drawing.Color.FromArgb(255, 0, 0)
        Else
          Error_LED.ForeColor = System.Drawing.Color.FromArgb(0, 0, 0)
        End If

      Else
        ' With the port closed, the lamps show fixed colours instead of live values.
        Pmode_LED.ForeColor = System.Drawing.Color.FromArgb(0, 224, 0)
        Smode_LED.ForeColor = System.Drawing.Color.FromArgb(255, 0, 0)

        Loop_Difference_LED.ForeColor = System.Drawing.Color.FromArgb(225, 225, 160)

        Heater_LED.ForeColor = System.Drawing.Color.FromArgb(255, 255, 0)

        Locked_LED.ForeColor = System.Drawing.Color.FromArgb(0, 200, 255)

        Error_LED.ForeColor = System.Drawing.Color.FromArgb(255, 0, 0)
      End If

      '*****  This displays the length of time the LCA has been in the locked state  *****

      If Lockflag = 1 Then
        ' Lockflag is a one-shot: the lock time is repainted once each time it is set, then
        ' cleared below. Leaving state 5 hides the lock time.
        LockTimeSpan = TimeSpan.FromSeconds(LockTime)

        Time_Locked.Text = LockTimeSpan.Hours.ToString.PadLeft(2, "0"c) & _
                ":" & LockTimeSpan.Minutes.ToString.PadLeft(2, "0"c) & _
                ":" & LockTimeSpan.Seconds.ToString.PadLeft(2, "0"c)

        Time_Locked.Visible = True
        Locked_LED.ForeColor = System.Drawing.Color.FromArgb(0, 175, 255)
        Lockflag = 0
      End If

      'This displays the most recently returned command in Form Command.

      Command.TextBox_Command.Text = Command.CommandMon.ToString("#0")
      Command.TextBox_Param1.Text = Command.Param1Mon.ToString("#0")
      Command.TextBox_Param2.Text = Command.Param2Mon.ToString("#0")
      Command.TextBox_Param3.Text = Command.Param3Mon.ToString("#0")
      Command.TextBox_Value0.Text = Command.Value0Mon.ToString("#0")
      Command.TextBox_Value1.Text = Command.Value1Mon.ToString("#0")
      Command.TextBox_Value2.Text = Command.Value2Mon.ToString("#0")
      Command.TextBox_Value3.Text = Command.Value3Mon.ToString("#0")

      'This displays the returned Locking Command Block values in Form Command.

      If (Command.LoadLCBFlag = 1) Then

        ' Scales a 10-bit count of 0 to 1023 onto 0 to 5. For example, 1023 gives 5.000 and 512
        ' gives about 2.502.
        Command.PMN_NumericUpDown.Value = CDec((Command.LCB(1) * 5) / 1023)
        Command.SMN_NumericUpDown.Value = CDec((Command.LCB(2) * 5) / 1023)
        Command.PMX_NumericUpDown.Value = CDec((Command.LCB(3) * 5) / 1023)
        Command.SMX_NumericUpDown.Value = CDec((Command.LCB(4) * 5) / 1023)

        Command.ModePeriod = Command.LCB(5)
        Command.Control_Register = Command.LCB(6)

        ' Bit 0 of the control register selects the lock side.
        If (Command.Control_Register And 1) = 1 Then
          Command.ComboBox_Lock_Side.Text = "Blue"           'Shorter
          Lock_Side_Value.Text = "Blue (Shorter)"
        Else
          Command.ComboBox_Lock_Side.Text = "Red"            'Longer
          Lock_Side_Value.Text = "Red (Longer)"
        End If

        ' Bits 1 and 2 (mask 6) select the lock type: 2 is P-mode intensity, 4 is S-mode
        ' intensity, and 0 or 6 is frequency.
        If (Command.Control_Register And 6) = 2 Then
          Command.ComboBox_Lock_Type.Text = "Intensity P-Mode"
          Lock_Type_Value.Text = "Intensity P-Mode"
        ElseIf (Command.Control_Register And 6) = 4 Then
          Command.ComboBox_Lock_Type.Text = "Intensity S-Mode"
          Lock_Type_Value.Text = "Intensity S-Mode"
        Else
          Command.ComboBox_Lock_Type.Text = "Frequency"
          Lock_Type_Value.Text = "Frequency"
        End If

        Command.LockingTolerance = Command.LCB(7)
        Command.ReLockCount = Command.LCB(8)

        Command.PG_NumericUpDown.Value = Command.LCB(9)
        Command.IG_NumericUpDown.Value = Command.LCB(10)
        Command.DG_NumericUpDown.Value = Command.LCB(11)

        Command.Duration0 = Command.LCB(12)
        Command.Duration1 = Command.LCB(13)
        Command.Duration2 = Command.LCB(14)
        Command.Duration3 = Command.LCB(15)
        Command.Duration4 = Command.LCB(16)
        Command.Duration5 = Command.LCB(17)
        Command.Duration6 = Command.LCB(18)
        Command.Duration7 = Command.LCB(19)

        Command.ComboBox_State.Text = "Startup"
        ' Durations are held in tenths, so 250 shows as 25.0.
        Command.Param1_NumericUpDown.Value = CDec(Command.Duration0 / 10)

        Command.HeaterValue0 = Command.LCB(20)
        Command.HeaterValue1 = Command.LCB(21)
        Command.HeaterValue2 = Command.LCB(22)
        Command.HeaterValue3 = Command.LCB(23)
        Command.HeaterValue4 = Command.LCB(24)
        Command.HeaterValue5 = Command.LCB(25)
        Command.HeaterValue6 = Command.LCB(26)
        Command.HeaterValue7 = Command.LCB(27)

        Command.Offset = (Command.LCB(29) * 5) / 1023
        Command.Offset_NumericUpDown.Value = CDec(Command.Offset)
        Command.Intensity = (Command.LCB(30) * 5) / 1023
        Command.Intensity_NumericUpDown.Value = CDec(Command.Intensity)

        ' Only a zero in bits 1 and 2 shows the mode offset. The values 2, 4 and 6 all show the
        ' reference level.
        If (Command.Control_Register And 6) = 0 Then
          Offset_Intensity_Label.Text = "Mode Offset:"
          Offset_Intensity_Value.Text = Command.Offset_NumericUpDown.Text
        Else
          Offset_Intensity_Label.Text = "Reference Level:"
          Offset_Intensity_Value.Text = Command.Intensity_NumericUpDown.Text
        End If

        ' Cleared so that one received block is loaded into the form only once.
        Command.LoadLCBFlag = 0
      End If
    End If

    '*****  If the graph is enabled then proceed with the "Scope function", otherwise subroutine ends here  ***** 


    If GraphControl.Text.Equals("Disable Graph") Then

      '*****  Perform the "Scope function"  *****

      '     This removes data points from the head of the queue and adds them to this end of the Array 
      '       in a desired ratio.  The data in the arrays is then plotted.
      '       The Control values are put through different treatment, since they may be of different ratios.

      While (graphQueuexPmode.Count > 0)
        '     Get one point from the Pmode queue 
        Dim xPmode As Double = graphQueuexPmode.Dequeue
        ' The four queues are drained in lockstep but only the Pmode x queue is counted. Every
        ' other queue must hold at least as many items, or Dequeue throws
        ' InvalidOperationException.
        Dim yPmode As Double = graphQueueyPmode.Dequeue

        '     Get one point from the Smode queue 
        Dim xSmode As Double = graphQueuexSmode.Dequeue
        Dim ySmode As Double = graphQueueySmode.Dequeue

        '     Get one point from the ModeDifference queue 
        Dim xModeDifference As Double = graphQueuexModeDifference.Dequeue
        Dim yModeDifference As Double = graphQueueyModeDifference.Dequeue

        '     Get one point from the Heater queue 
        Dim xHeater As Double = graphQueuexHeater.Dequeue
        Dim yHeater As Double = graphQueueyHeater.Dequeue

        '     Keep track of the total count of points removed from the queue for graph id 
        graphCount = graphCount + 1

        ScrollRate = Convert.ToInt32(NumericUpDown_Scale.Value)

        ' Only every ScrollRate-th dequeued point is plotted. With 4, points 4, 8, 12 and so on
        ' are kept. ScrollRate must be at least 1, since Mod by zero throws.
        If 0 = graphCount Mod ScrollRate Then

          '     Keep track of the plot count for x value 
          plotCount = plotCount + 1

          ' Adding one point and removing the oldest keeps each series at its starting length,
          ' which makes the chart scroll.
          PmodeSeries.Points.AddXY(plotCount, yPmode)
          PmodeSeries.Points.RemoveAt(0)

          SmodeSeries.Points.AddXY(plotCount, ySmode)
          SmodeSeries.Points.RemoveAt(0)

          ModeDifferenceSeries.Points.AddXY(plotCount, yModeDifference)
          ModeDifferenceSeries.Points.RemoveAt(0)

          HeaterSeries.Points.AddXY(plotCount, yHeater)
          HeaterSeries.Points.RemoveAt(0)
        End If

      End While

      ' Lets auto-scaled axes recompute from the points now in the series.
      Chart1.ResetAutoValues()
    End If

    ' Saved after every tick, including suspended ones, for the next tick's sign-change test.
    PreviousModeDifference = ModeDifference

    '*****  This ends the "Scope function" subroutine and paints the "instantaneous values"  *****
  End Sub

  Private Sub ComboBox_Range_click(sender As System.Object, e As System.EventArgs) Handles ComboBox_Range.Click
    ' Opening the range list shows the units label again.
    RangeUnits.Visible = True
  End Sub

End Class
