Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' if the log file was opened then close it
        If captureFile IsNot Nothing Then
            ' The log file is closed before any dialog can hold up the close.
            captureFile.Close()
        End If

        ' if parameters have been changed and the serial port is open, send the uSLC1 command to the comport to save the parameters to FLASH
        If (ParametersHaveChanged > 0) And SerialPort1.IsOpen Then
            ' send save parameters to flash command
            SaveChangedParameters.ShowDialog()
            If SaveChangedParameters.DialogResult = DialogResult.Yes Then
                ' Every field is set before the write so the line always has four values. The
                ' format is "CommandCode:p1:p2:p3:*" followed by CR.
                Command.CommandCode = 10303

                Command.Param1 = 0
                Command.Param2 = 0
                Command.Param3 = 0
                SerialPort1.WriteLine(Command.CommandCode.ToString("0") + ":" + Command.Param1.ToString("0") + ":" + Command.Param2.ToString("0") + ":" + Command.Param3.ToString("0") + ":*")
            End If
        End If

        ' Settings are saved whether or not the flash command was sent.
        My.Settings.AveragingValue = TrackBar1.Value ' save averaging factor to harddrive
        My.Settings.ScrollFactor = NumericUpDown_Scale.Value ' save Scroll Factor (scalar) to harddrive
        My.Settings.LogFile = currentcapturefile
        My.Settings.Save()

    End Sub
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Gets the version number
        ' 20120503 -- First working versio using Visual Studios
        ' 20120509 --
        ' 20120514 --   uMD variable to set sample rates
        ' 20120525 --   cleaned up code for initiaization and exit
        ' 20120527 --   changed mod scheme
        ' 20120531 --   push to Github 
        ' --------------------------------------------------------

        buildRevision = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString()
        parts = buildRevision.Split(".")
        ' parts(2) and parts(3) are the build and revision fields of the four-part assembly
        ' version.
        build = Int32.Parse(parts(2))
        revision = Int32.Parse(parts(3))
        '** May need to adjust since first day of year starts with zero
        dateTimeOfBuild = (New DateTime(2000, 1, 1) + New TimeSpan(build, 0, 0, 0) + TimeSpan.FromSeconds(revision * 2)).ToString

        About.uMD_Version.Text = buildRevision + ", " + dateTimeOfBuild

        ' the following was included to initialize the state of the Pmode button
        Pmode_Button_Click(sender, e) ' initialize display to Pmode
        ' set the scroll rate (Scale Factor) - varies between 20 and 200 - with default at 50 sec/sec
        NumericUpDown_Scale.Value = My.Settings.ScrollFactor
        ScrollRate = NumericUpDown_Scale.Value

        '   *** Display Sample Scale label
        gridLineSeconds = 122.5 / SampleFrequency * NumericUpDown_Scale.Value
        If gridLineSeconds >= 100 Then
            Axis_Label_Samples.Text = gridLineSeconds.ToString("###00")
        Else
            Axis_Label_Samples.Text = gridLineSeconds.ToString("####.0")
        End If


        ' -------------------------------------------------------------------
        ' Set up color codes on Pmode, Smode, framework, intensity, Heater
        ' -------------------------------------------------------------------
        Dim ColorPalette(4) As Color
        ColorPalette(0) = Color.FromArgb(0, 140, 0)    'Green =Pmode
        ColorPalette(1) = Color.FromArgb(200, 0, 0)    'Red - Smode
        ColorPalette(2) = Color.FromArgb(0, 0, 200)    'Blue -  Pmode-Smode
        ColorPalette(3) = Color.FromArgb(200, 100, 0)  'Tan - intensity
        ' PaletteCustomColors is used only when Palette is None.
        Chart1.Palette = ChartColorPalette.None
        Chart1.PaletteCustomColors = ColorPalette
        ' -------------------------------------------------------------------
        ' -------------------------------------------------------------------

        ' -------------------------------------------------------------------
        ' Reset Chart1
        Chart1.Series.Clear()
        ' ------------------------------------------------------------------
        ' -------------------------------------------------------------------
        ' Format the Chart1 - Axis and Grid lines
        ' ------------------------------------------------------------------
        ' set up the x axis to just show the grid, but not the numerical values- this will be handled by a text
        ' box that is indepedent of the dynamically generated graph
        Chart1.ChartAreas(0).AxisX.LabelStyle.Enabled = False
        ' The major grid and the ticks repeat every 2*SampleFrequency points. The x labels are
        ' off, and the time scale is shown in Axis_Label_Samples instead.
        Chart1.ChartAreas(0).AxisX.MajorGrid.Interval = SampleFrequency * 2
        Chart1.ChartAreas(0).AxisX.MajorTickMark.Enabled = True
        Chart1.ChartAreas(0).AxisX.MajorTickMark.Interval = SampleFrequency * 2
        Chart1.ChartAreas(0).AxisX.MajorTickMark.Size = 2   ' set tick mark length
        ' ------------------------------------------------------------------
        Chart1.ChartAreas(0).AxisX.MinorTickMark.Enabled = False
        Chart1.ChartAreas(0).AxisX.MinorTickMark.Interval = SampleFrequency * 2 / 5 ' mark 5 subincrements
        '
        Chart1.ChartAreas(0).AxisY.MajorTickMark.Enabled = True
        Chart1.ChartAreas(0).AxisY.MajorTickMark.Size = 0.6 ' set tick mark length
        Chart1.ChartAreas(0).AxisY.MinorTickMark.Enabled = False
        '
        Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "n1"
        Chart1.ChartAreas(0).AxisY.LabelAutoFitStyle = LabelAutoFitStyles.None
        ' *******************************************************************
        ' create sinusoids in ChartX

        PmodeSeries.ChartType = SeriesChartType.FastLine
        For chartcounter = 0 To Dimension - 1
            ' The period is 32*SampleFrequency/7 points, with an amplitude of 2 around 2.5. Values
            ' therefore stay between 0.5 and 4.5.
            PmodeSeries.Points.AddXY(chartcounter, 2 * Math.Sin(chartcounter * 3.1416 * 7 / 16 / SampleFrequency) + 2.5)
        Next

        Chart1.Series.Add(PmodeSeries)

        SmodeSeries.ChartType = SeriesChartType.FastLine
        For chartcounter = 0 To Dimension - 1
            ' This is the mirror of the Pmode trace, so at every point the two series sum to 5.
            SmodeSeries.Points.AddXY(chartcounter, -2 * Math.Sin(chartcounter * 3.1416 * 7 / 16 / SampleFrequency) + 2.5)
        Next

        Chart1.Series.Add(SmodeSeries)

        ModeDifferenceSeries.ChartType = SeriesChartType.FastLine
        For chartcounter = 0 To Dimension - 1
            ModeDifferenceSeries.Points.AddXY(chartcounter, 0)
        Next

        Chart1.Series.Add(ModeDifferenceSeries)

        HeaterSeries.ChartType = SeriesChartType.FastLine
        For chartcounter = 0 To Dimension - 1
            HeaterSeries.Points.AddXY(chartcounter, 50)
        Next

        Chart1.Series.Add(HeaterSeries)
        ' *******************************************************************
        ' *******************************************************************


        ' ** MENU Items FILE ....
        menuItems.Add(myMenuItemUSBSubMenuCOMPorts)        ' add submenu items to USBMenuItems
        myMenuItemUSBPort.MenuItems.Add(myMenuItemUSBSubMenuCOMPorts)  ' add submenu items to USB Port on main menu
        mnuBar.MenuItems.Add(myMenuItemfinish)
        mnuBar.MenuItems.Add(myMenuItemLogFile)
        mnuBar.MenuItems.Add(myMenuItemCommand)
        mnuBar.MenuItems.Add(myMenuItemHelp)
        mnuBar.MenuItems.Add(myMenuItemUSBPort)

        myMenuItemHelp.MenuItems.Add(myMenuItemInformation)
        AddHandler myMenuItemInformation.Click, AddressOf myMenuIteminformation_Click
        myMenuItemHelp.MenuItems.Add(myMenuItemAbout)
        AddHandler myMenuItemAbout.Click, AddressOf myMenuItemabout_Click

        ' add menu
        Me.Menu = mnuBar

        ' main menu handlers
        AddHandler myMenuItemfinish.Click, AddressOf myMenuItemfinish_Click
        AddHandler myMenuItemLogFile.Click, AddressOf myMenuItemLogFile_Click
        AddHandler myMenuItemCommand.Click, AddressOf myMenuItemCommand_Click
        AddHandler myMenuItemUSBPort.Popup, AddressOf myMenuItemUSBPort_Popup

        RangeUnits.Text = UnitLabel.Text
        RangeUnits.Visible = True

        ' TrackBar.Value also throws if the saved setting lies outside the bar's range.
        TrackBar1.Value = My.Settings.AveragingValue  'retrieve previous value from harddrive
        ' averagingValue is 1000 * (1 - 10^(-v/333)). At v=0 it is 0 ("0.000"), at v=333 it is 900
        ' ("0.900"), at v=666 it is 990 ("0.990") and at v=999 it is 999 ("0.999").
        averagingValue = 1000 * (1 - 1 / (10 ^ (TrackBar1.Value / 333)))
        AverageLabel.Text = (averagingValue / 1000).ToString("F3")


        ' Colour bands follow the slider value. Values of 900 and above, and any negative value,
        ' fall through to DarkViolet.
        If TrackBar1.Value >= 0 And TrackBar1.Value < 100 Then
            Averaging_Label.ForeColor = Color.FromKnownColor(KnownColor.ActiveCaptionText)
            AverageLabel.ForeColor = Color.FromKnownColor(KnownColor.ActiveCaptionText)
        ElseIf TrackBar1.Value >= 100 And TrackBar1.Value < 300 Then
            Averaging_Label.ForeColor = Color.FromKnownColor(KnownColor.Brown)
            AverageLabel.ForeColor = Color.FromKnownColor(KnownColor.Brown)
        ElseIf TrackBar1.Value >= 300 And TrackBar1.Value < 500 Then
            Averaging_Label.ForeColor = Color.FromKnownColor(KnownColor.DarkRed)
            AverageLabel.ForeColor = Color.FromKnownColor(KnownColor.DarkRed)
        ElseIf TrackBar1.Value >= 500 And TrackBar1.Value < 600 Then
            Averaging_Label.ForeColor = Color.FromKnownColor(KnownColor.DarkOrange)
            AverageLabel.ForeColor = Color.FromKnownColor(KnownColor.DarkOrange)
        ElseIf TrackBar1.Value >= 600 And TrackBar1.Value < 700 Then
            Averaging_Label.ForeColor = Color.FromKnownColor(KnownColor.DarkGoldenrod)
            AverageLabel.ForeColor = Color.FromKnownColor(KnownColor.DarkGoldenrod)
        ElseIf TrackBar1.Value >= 700 And TrackBar1.Value < 800 Then
            Averaging_Label.ForeColor = Color.FromKnownColor(KnownColor.DarkGreen)
            AverageLabel.ForeColor = Color.FromKnownColor(KnownColor.DarkGreen)
        ElseIf TrackBar1.Value >= 800 And TrackBar1.Value < 900 Then
            Averaging_Label.ForeColor = Color.FromKnownColor(KnownColor.DarkBlue)
            AverageLabel.ForeColor = Color.FromKnownColor(KnownColor.DarkBlue)
        Else
            Averaging_Label.ForeColor = Color.FromKnownColor(KnownColor.DarkViolet)
            AverageLabel.ForeColor = Color.FromKnownColor(KnownColor.DarkViolet)
        End If

        Timer1.Start()
        Graph_Averaging_CheckBox.Visible = True

        currentcapturefile = My.Settings.LogFile 'retrieve previous filename from harddrive
        Logfile_Text.Visible = False
        Logfile_Label.Visible = False

        ' *******************************************
        ' **  Initialize the Charting object  - reset
        ' *******************************************
        Chart1.Series.Clear()


        ' *******************************************
        ' **  Initialize the Charting object  - add
        ' *******************************************
        Chart1.Series.Add(PmodeSeries)
        ' Series(0) and Series(1) are indexed by add order. This second Clear leaves only Pmode
        ' and Smode on the chart; ModeDifferenceSeries and HeaterSeries are no longer attached.
        Chart1.Series(0).Color = Color.FromArgb(0, 140, 0)

        Chart1.Series.Add(SmodeSeries)
        Chart1.Series(1).Color = Color.FromArgb(200, 0, 0)


        ' *******************************************
        ' **  Initialize the Commands object
        ' *******************************************

        ' *******************************************
        ' **  Default value for command
        ' *******************************************
        Command.State = 0

        ' the default is to send a none
        Command.CommandCode = 0
        Command.Param1 = 0
        Command.Param2 = 0
        Command.Param3 = 0

        ' select the value for the default timeout period here
        ' Param 1 is the only one that is of interest

        Command.Param1_Label.Text = "Timeout"

        Command.Param1_Label.Visible = True
        Command.Param1_NumericUpDown.Value = 120
        Command.Param1_NumericUpDown.Visible = True
        Command.Param1S_Label.Visible = True

        Command.Param2_Label.Text = ""
        Command.Param2_Label.Visible = False
        Command.Param2_NumericUpDown.Visible = False
        Command.Param2S_Label.Visible = False

        Command.Duration0 = 2

        Total_Time_Value.Visible = True


        Time_Locked.Visible = True

        Pmode_Value.Visible = True
        Pmode_V_Label.Visible = True
        Smode_Value.Visible = True
        Smode_V_Label.Visible = True
        Loop_Difference_Value.Visible = True
        Loop_Difference_V_Label.Visible = True
        Heater_Drive_Value.Visible = True
        Heater_Drive_Percent_Label.Visible = True

        '************************************************************

        ValueDisplay.Visible = True

        Offset_Intensity_Value.Visible = True
        Offset_Intensity_V_Label.Visible = True
        YAxis_Label.Image = My.Resources.Volts1

        ' Closing prompts for a flash save only if this counter has risen above zero since load.
        ParametersHaveChanged = 0

        ' this is added to indicate that the display for the Prob0 Mode Voltages have been iniialized
        MFLoaded = 1



    End Sub

    Private Sub Comport_Click(sender As Object, e As System.EventArgs)

        Dim SenderComPortString() As String = System.Text.RegularExpressions.Regex.Split(sender.ToString(), "Text: ")


        ' A new port is opened only when none is open, so choosing another port while connected
        ' does nothing.
        If SerialPort1.IsOpen = False Then
            Try
                SerialPort1.Close()
            Catch ex As Exception

            End Try
            SerialPort1.PortName = SenderComPortString(1)
            SerialPort1.BaudRate = 115200
            ' The last assignment wins, so the port runs at 57600 baud.
            SerialPort1.BaudRate = 57600
            SerialPort1.Parity = IO.Ports.Parity.None
            SerialPort1.StopBits = IO.Ports.StopBits.One
            SerialPort1.DataBits = 8
            SerialPort1.Handshake = IO.Ports.Handshake.None
            ' WriteLine ends every outgoing command with CR. Incoming lines are split on LF in
            ' DataReceivedHandler instead.
            SerialPort1.NewLine = vbCr

            Try
                SerialPort1.Open()
            Catch ex As Exception
                ' After a failed open, IsOpen stays False and no command is queued.
                MsgBox(ex.ToString)
            End Try

            If SerialPort1.IsOpen = True Then
                ' This blocks the UI thread for two seconds before the first command is set.
                System.Threading.Thread.Sleep(2000)
                ' The command is not written here; it is only marked as new through
                ' NewCommandFlag.
                Command.CommandCode = 10505
                Command.NewCommandFlag = 1
                Total_Time_Value.Visible = True
                Pmode_Value.Visible = True
                Pmode_V_Label.Visible = True
                Smode_Value.Visible = True
                Smode_V_Label.Visible = True
                Loop_Difference_Value.Visible = True
                Loop_Difference_V_Label.Visible = True
                Heater_Drive_Value.Visible = True
                Heater_Drive_Percent_Label.Visible = True
                Lock_Type_Value.Visible = True
                Lock_Side_Value.Visible = True
                Offset_Intensity_Value.Visible = True
                Offset_Intensity_V_Label.Visible = True

            End If
        End If

    End Sub

    Private Sub DataReceivedHandler(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        Try
            If SerialPort1.IsOpen Then
                ' DataReceived runs on a serial-port worker thread, not the UI thread.
                ' ReadExisting returns whatever bytes have arrived, which may be part of a line or
                ' several lines.
                incomingData = SerialPort1.ReadExisting

                spDrLine = spDrLine + incomingData
                ' Until a line feed arrives, data only accumulates, so a partial line is never
                ' passed on.
                If InStr(1, spDrLine, vbLf) > 0 Then
                    ' Everything up to the last line feed is taken as complete lines. spBuffer can
                    ' hold several lines joined by LF, and may still contain a CR at the end of
                    ' each line.
                    spBuffer = spDrLine.Substring(0, spDrLine.LastIndexOf(vbLf))
                    ' The unterminated tail is kept for the next event. If the chunk ends exactly
                    ' on a line feed, spDrLine becomes empty.
                    spDrLine = spDrLine.Substring(spDrLine.LastIndexOf(vbLf) + 1)

                    Try
                        ' While SimulationTimer runs, complete lines are still removed from the
                        ' buffer but are discarded rather than displayed.
                        If SimulationTimer.Enabled = False Then SetText(spBuffer)
                    Catch ex As Exception


                        MsgBox(ex.ToString)
                    End Try

                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ' A MsgBox here is raised from the serial worker thread.
            MsgBox(ex.ToString)

        End Try

    End Sub

End Class
