' Parses telemetry messages from a serial device and turns each line's six space-separated fields
' into P-mode, S-mode, loop-difference and heater values. Those values go to a log file, to
' exponential averages, to the Command form's monitor fields and to per-channel graph queues.
' SetText re-invokes itself on the UI thread before touching shared state. The log-file menu sets
' Capture_Enable and Capture_Button sets Capture_Flag, and both must be 1 before lines are logged.
' ZeroButton only requests an averaging reset, and the channel buttons mark the selected channel
' by ForeColor, which SetText compares.
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Drawing
Imports System.Windows.Forms


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region "   Public Declarations "

    ' Create a delegate for thread-safe call to write to form. The delegate type "SetTextCallback" allows a method with 
    ' a single string parameter (SetText()) to be called. Where SetText() is called from another form
    Private Delegate Sub SetTextCallback(ByVal [text] As String)
#End Region

#Region "   Routines to access Text Box from another thread"

    ' This routine where SetText() is equivalent in proper form, "SetText_proper_form", is called from the Command form to write to the Text Box on Main form.
    Private Sub SetText(ByVal [text] As String)
        ' "=" denotes boolean equal
        ' "<>" denotes boolean not equal

        ' InvokeRequired compares the Thread ID of the calling Thread to the Thread ID of the creating Thread. If these Thread IDs differ, SetText will return true.
        If Chart1.InvokeRequired Then
            ' SetText after being called from another thread, SetText recalls itself in the proper form "MainForm" using thread-safe delegate named "SetTextCallBack
            Dim d As New SetTextCallback(AddressOf SetText)

            ' The "Invoke" method causes the code to execute the SetText method, in proper form.
            Me.Invoke(d, New Object() {text})
            ' Leaving here keeps the IgnoreCount decrement at the end of the method from running
            ' on the calling thread, so it runs once per message, in the UI-thread pass only.
            Exit Sub
        Else
            ' Reused for each line of the message and read again after the length check to update
            ' previousserialnumber, so it always holds the fields of the line just processed.
            Dim sampleAsString() As String

            ' Use routine to parse text message if available in queue
            Try
                ' split the message into lines at vbLf
                Dim lines() As String = text.Split(vbLf)

                ' I might make the format of the message : seven paramters separated by a space.
                ' (0)Pmode, (1)Smode, (2)Heater, (3)serial number, ( 4) low speed code,
                ' ( 5) low speed data
                For i As Integer = 0 To lines.Length - 1  ' exception for either no comports or access denied (someone else is using the comport) were handled earlier.
                    ' A line such as "512 300 255 980 10 42" gives six fields. The empty string
                    ' after a trailing vbLf gives one field and is rejected by the length check
                    ' below.
                    sampleAsString = lines(i).Split(" ")

                    ' Only lines with exactly six fields are decoded. Any other count is reported
                    ' on the console and skipped, and previousserialnumber is still updated
                    ' further down if a fourth field exists.
                    If sampleAsString.Length.Equals(6) Then   ' exception handled earlier for serial port access denied.
                        ' Scales the raw count by 5/1024. For example, a raw 512 gives 512*5/1024
                        ' = 2.5 V, and the S-mode line below uses the same scaling.
                        Pmode = (Convert.ToInt64(sampleAsString(0)) * 5) / 1024 ' pmode voltage in volts
                        Smode = (Convert.ToInt64(sampleAsString(1)) * 5) / 1024 ' smode voltage in volts
                        ' ModeDifference is the plain P minus S value, used for display.
                        ' ModeDifferenceValue, set below, is the version that is averaged and
                        ' graphed.
                        ModeDifference = (Pmode - Smode) ' Loop difference

                        ' Bits 1 and 2 of Control_Register choose how ModeDifferenceValue is
                        ' formed: 0 adds Command.Offset to the difference, 2 uses P-mode minus
                        ' Command.Intensity, and 4 uses S-mode minus Command.Intensity. A masked
                        ' value of 6 matches no branch, so ModeDifferenceValue keeps the value
                        ' from the previous line.
                        If (Command.Control_Register And 6) = 0 Then
                            ModeDifferenceValue = ModeDifference + Command.Offset
                        ElseIf (Command.Control_Register And 6) = 2 Then
                            ModeDifferenceValue = Pmode - Command.Intensity
                        ElseIf (Command.Control_Register And 6) = 4 Then
                            ModeDifferenceValue = Smode - Command.Intensity
                        End If

                        ' Scales the raw heater count to a percentage of 1020. For example, a raw
                        ' 255 gives 255*4/1020*100 = 100, and a raw 0 gives 0.
                        Heater = (Convert.ToInt64(sampleAsString(2)) * 4) / 1020 * 100
                        ' The fourth field is divided by 980/16 and rounded by CInt. For example,
                        ' 980 gives 16 and 1960 gives 32.
                        TotalTime = CInt(Convert.ToInt64(sampleAsString(3)) * 16 / 980)   ' convert serial number to seconds

                        ' A line is logged only when a log file is open (Capture_Enable), capture
                        ' has been switched on (Capture_Flag), and the message is not one being
                        ' ignored after a zero. The raw fields are written unscaled, each with a
                        ' short tag.
                        If Capture_Enable = 1 And Capture_Flag = 1 And IgnoreCount = 0 Then
                            captureFile.Write("PM:" & sampleAsString(0) & " SM:" & sampleAsString(1) & " HD:" & sampleAsString(2) & " SN:" & sampleAsString(3) & " LSC:" & sampleAsString(4) & " LSD:" & sampleAsString(5) & vbCrLf)
                        End If

                        ' value's for the low speed code of the operator monitor packet.
                        LowSpeedCode = Convert.ToInt32(sampleAsString(4))
                        ' The fifth field selects what the sixth field means, and the chain below
                        ' routes the data by that code.
                        LowSpeedData = Convert.ToInt32(sampleAsString(5))

                        ' Codes 130 to 161 fill the 32 slots of Command.LCB. For example, code 135
                        ' writes LCB(5). Reaching code 161, the last slot, sets LoadLCBFlag so the
                        ' table can be taken as complete.
                        If (LowSpeedCode >= 130) And (LowSpeedCode < 162) Then
                            Command.LCB(LowSpeedCode - 130) = LowSpeedData
                            If LowSpeedCode = 161 Then Command.LoadLCBFlag = 1
                        ElseIf LowSpeedCode = 8 Then
                            ' For example, a data value of 2500 gives a sample frequency of 25.
                            ' Capture_Button writes this value into the log header.
                            SampleFrequency = LowSpeedData / 100
                        ElseIf LowSpeedCode = 10 Then
                            FirmwareVersion = LowSpeedData
                        ElseIf LowSpeedCode = 11 Then
                            ' The old state is kept before it is overwritten, so that code 15 can
                            ' tell whether the state has just moved from 3 to 5.
                            PreviousState = State : State = LowSpeedData
                        ElseIf LowSpeedCode = 15 Then

                            ' The lock time is taken from code 15's data divided by 10 and rounded
                            ' by CInt. For example, 127 gives 13.
                            If ((LockTime = 0) And (State = 5)) Or ((PreviousState = 3) And (State = 5)) Then ' Have to add 3 to 5 because state goes from 3 to 5, when the sipm is locked probably step two which is P-S difference and heater processing.
                                'If loop is starting up, sipm tends to lose lock a few times before settling down. And then, eventually locks for good. So it will get "LockTime = 0" every time
                                'it loses lock. So only the first time around will give us the time it took to lock.
                                LockTime = CInt(LowSpeedData / 10)
                                Lockflag = 1
                            End If

                        ElseIf LowSpeedCode = 101 Then
                            ' Codes 101 to 104 and 110 to 113 each copy the data into the matching
                            ' monitor field on the Command form. Codes 121 and 122 store two
                            ' counters on this form, and any other code is ignored.
                            Command.CommandMon = LowSpeedData
                        ElseIf LowSpeedCode = 102 Then
                            Command.Param1Mon = LowSpeedData
                        ElseIf LowSpeedCode = 103 Then
                            Command.Param2Mon = LowSpeedData
                        ElseIf LowSpeedCode = 104 Then
                            Command.Param3Mon = LowSpeedData
                        ElseIf LowSpeedCode = 110 Then
                            Command.Value0Mon = LowSpeedData
                        ElseIf LowSpeedCode = 111 Then
                            Command.Value1Mon = LowSpeedData
                        ElseIf LowSpeedCode = 112 Then
                            Command.Value2Mon = LowSpeedData
                        ElseIf LowSpeedCode = 113 Then
                            Command.Value3Mon = LowSpeedData
                        ElseIf LowSpeedCode = 121 Then
                            DP32PRCCounts = LowSpeedData
                        ElseIf LowSpeedCode = 122 Then
                            DP32COMCounts = LowSpeedData
                        End If

                        ' The channel buttons' click handlers paint the selected button's text in
                        ' ActiveCaptionText, so comparing ForeColor finds the selected channel. If
                        ' no button matches, currentValue keeps its previous value.
                        If Pmode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText) Then   'Pick the buffer with the corresponding data
                            currentValue = Pmode
                        ElseIf Smode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText) Then
                            currentValue = Smode
                        ElseIf Loop_Difference_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText) Then
                            currentValue = ModeDifference
                        ElseIf Heater_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText) Then
                            currentValue = Heater
                        End If

                        ' Both fields receive the selected channel's unaveraged value for this
                        ' line.
                        displayValue = currentValue
                        previousValue = currentValue

                        ' The reset waits for a message that is not being ignored. After
                        ' ZeroButton sets IgnoreCount to 1, the first following message is
                        ' skipped, and the reset happens on the next one.
                        If IgnoreCount = 0 Then
                            ' Each average restarts from the matching current*Value field. The
                            ' partial averaging terms and suspend values are cleared so the next
                            ' update starts from that base.
                            If needsInitialZero = 1 Then
                                PmodeAverage = currentPmodeValue
                                SmodeAverage = currentSmodeValue
                                ModeDifferenceAverage = currentModeDifferenceValue
                                HeaterAverage = currentHeaterValue

                                averagingFromCurrentPmode = 0
                                averagingFromPreviousPmode = 0

                                averagingFromCurrentSmode = 0
                                averagingFromPreviousSmode = 0

                                averagingFromCurrentModeDifference = 0
                                averagingFromPreviousModeDifference = 0

                                averagingFromCurrentHeater = 0
                                averagingFromPreviousHeater = 0

                                SuspendPmodeCurrentValue = 0
                                SuspendSmodeCurrentValue = 0
                                SuspendModeDifferenceCurrentValue = 0
                                SuspendHeaterCurrentValue = 0

                                previousPmodeValue = currentPmodeValue
                                previousSmodeValue = currentSmodeValue
                                previousModeDifferenceValue = currentModeDifferenceValue
                                previousHeaterValue = currentHeaterValue

                                ' A zero also ends a suspension: the button goes back to "Suspend"
                                ' and SuspendFlag and ErrorFlag are cleared, so averaging and
                                ' graphing restart immediately.
                                If Suspend.Text.Equals("Resume") Then
                                    Suspend.Text = "Suspend"
                                    Suspend.BackgroundImage = My.Resources.InActiveButton4
                                    Suspend.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)
                                    SuspendFlag = 0
                                    ErrorFlag = 0
                                End If

                                ' Cleared so the reset happens only once per press of ZeroButton.
                                needsInitialZero = 0

                            End If
                        End If
                        ' If the fourth field is missing or not numeric, or the subtraction
                        ' throws, the empty Catch leaves serialnumberdifference at its value from
                        ' the previous line.
                        Try
                            serialnumberdifference = Convert.ToUInt64(sampleAsString(3)) - previousserialnumber
                        Catch

                        End Try

                        ' Averages and graph points are updated only when this line's serial
                        ' number is exactly one above the previous line's. Duplicates and gaps are
                        ' reported on the console instead.
                        If serialnumberdifference = 1 Then  ' pack data if samples are one apart

                            ' Each channel uses an exponential average with weight
                            ' averagingValue/1000 on the old average, applied to the sample after
                            ' its zero adjustment is subtracted. For example, with averagingValue
                            ' 900, an old average of 2.0, a sample of 3.0 and no adjustment, the
                            ' result is 0.9*2.0 + 0.1*3.0 = 2.1.
                            If (SuspendFlag = 0) Then
                                PreviousPmodeAverage = PmodeAverage
                                ' A weight of 1000 freezes the average, and a weight of 0 makes it
                                ' follow the adjusted sample exactly.
                                averagingFromPreviousPmode = (averagingValue / 1000) * (PmodeAverage)
                                averagingFromCurrentPmode = (1 - averagingValue / 1000) * ((Pmode) - zeropmodeAdjustment)
                                PmodeAverage = averagingFromPreviousPmode + averagingFromCurrentPmode
                                PreviousSmodeAverage = SmodeAverage
                                averagingFromPreviousSmode = (averagingValue / 1000) * (SmodeAverage)
                                averagingFromCurrentSmode = (1 - averagingValue / 1000) * ((Smode) - _
                                    zerosmodeAdjustment)
                                SmodeAverage = averagingFromPreviousSmode + averagingFromCurrentSmode
                                PreviousModeDifferenceAverage = ModeDifferenceAverage
                                averagingFromPreviousModeDifference = (averagingValue / 1000) * (ModeDifferenceAverage)
                                ' The loop channel averages ModeDifferenceValue, which follows the
                                ' Control_Register selection above, and not the plain
                                ' ModeDifference.
                                averagingFromCurrentModeDifference = (1 - averagingValue / 1000) * ((ModeDifferenceValue) - _
                                    zeroModeDifferenceAdjustment)
                                ModeDifferenceAverage = averagingFromPreviousModeDifference + averagingFromCurrentModeDifference
                                PreviousHeaterAverage = HeaterAverage
                                averagingFromPreviousHeater = (averagingValue / 1000) * (HeaterAverage)
                                averagingFromCurrentHeater = (1 - averagingValue / 1000) * ((Heater) - _
                                    zeroheaterAdjustment)
                                HeaterAverage = averagingFromPreviousHeater + averagingFromCurrentHeater

                                ' While the graph is on, the control reads "Disable Graph". Points
                                ' are queued only then and only for messages that are not being
                                ' ignored.
                                If GraphControl.Text.Equals("Disable Graph") Then
                                    If (IgnoreCount = 0) Then
                                        ' All four x queues receive the same chartcounter value,
                                        ' so entries at the same position in each queue belong to
                                        ' the same sample.
                                        graphQueuexPmode.Enqueue(chartcounter)
                                        ' The checkbox decides whether the raw value or the
                                        ' running average is queued as y. The same choice is made
                                        ' for every channel.
                                        If Graph_Averaging_CheckBox.Checked = False Then
                                            graphQueueyPmode.Enqueue(Pmode)
                                        Else
                                            graphQueueyPmode.Enqueue(PmodeAverage)
                                        End If

                                        graphQueuexSmode.Enqueue(chartcounter)
                                        If Graph_Averaging_CheckBox.Checked = False Then
                                            graphQueueySmode.Enqueue(Smode)
                                        Else
                                            graphQueueySmode.Enqueue(SmodeAverage)
                                        End If

                                        graphQueuexModeDifference.Enqueue(chartcounter)
                                        If Graph_Averaging_CheckBox.Checked = False Then
                                            graphQueueyModeDifference.Enqueue(ModeDifferenceValue)
                                        Else
                                            graphQueueyModeDifference.Enqueue(ModeDifferenceAverage)
                                        End If

                                        graphQueuexHeater.Enqueue(chartcounter)
                                        If Graph_Averaging_CheckBox.Checked = False Then
                                            graphQueueyHeater.Enqueue(Heater)
                                        Else
                                            graphQueueyHeater.Enqueue(HeaterAverage)
                                        End If

                                        ' Advances only when points were queued, so x values count
                                        ' graphed samples and not received lines.
                                        chartcounter = chartcounter + 1
                                    End If
                                End If
                            End If
                        ElseIf serialnumberdifference = 0 Then
                            ' A repeated serial number leaves the averages and graph untouched.
                            Console.Write(" sample duplicate" & vbCrLf)
                        Else
                            ' Reports the gap size. For example, previous 10 and current 14 gives
                            ' "3 sample(s) number skipped". An exception here is caught by the
                            ' outer Try, which also skips the remaining lines of the message.
                            Console.Write((Convert.ToUInt64(sampleAsString(3)) - previousserialnumber - 1).ToString + " sample(s) number skipped" & vbCrLf)
                        End If
                    Else
                        ' This message is also printed for the empty piece after a trailing line
                        ' feed.
                        Console.Write("values.length incorrect " + sampleAsString.Length.ToString + vbCrLf)
                    End If
                    ' Runs after every line, including rejected ones. If the line has no fourth
                    ' field, the Catch keeps the old serial number.
                    Try
                        previousserialnumber = Convert.ToUInt64(sampleAsString(3))
                    Catch
                    End Try
                Next
            Catch ex As Exception
            End Try

        End If

        ' Decremented once per message in the UI-thread pass, so a count of 1 suppresses exactly
        ' one whole message, whatever its line count. The count never goes below 0.
        If IgnoreCount > 0 Then
            IgnoreCount = IgnoreCount - 1
        Else
            IgnoreCount = 0
        End If

    End Sub
#End Region


    ''' <summary>
    ''' Rebuilds the port submenu each time it opens, so it lists the serial ports present at that
    ''' moment.
    ''' </summary>
    Private Sub myMenuItemUSBPort_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mi As MenuItem
        Dim i As Integer

        ' Removes only the items added by the previous popup, which are tracked in menuItems,
        ' leaving any other submenu entries in place.
        For i = menuItems.Count - 1 To 0 Step -1
            mi = menuItems.Item(i)
            myMenuItemUSBPort.MenuItems.Remove(mi)
        Next

        Dim s As String
        ' The tracking list is emptied after removal so it holds only the items created below.
        menuItems.Clear()
        '   updates the table in real time. does not stop the program
        For Each s In My.Computer.Ports.SerialPortNames
            ' One item per port name. Each click goes to Comport_Click, with the port name as the
            ' item's text.
            mi = New MenuItem(s)
            myMenuItemUSBPort.MenuItems.Add(mi)
            Me.menuItems.Add(mi)
            AddHandler mi.Click, AddressOf Comport_Click
            mnuBar.MenuItems.Add(myMenuItemUSBPort)
        Next
    End Sub

    Private Sub myMenuIteminformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        information.ShowDialog()
    End Sub

    Private Sub myMenuItemabout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        About.ShowDialog()
    End Sub

    Private Sub myMenuItemfinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closing the writer first makes sure any buffered capture text is written out before the
        ' form closes.
        If Not captureFile Is Nothing Then
            captureFile.Close()
        End If
        Me.Close()
    End Sub

    Private Sub myMenuItemCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Command.ShowDialog()
    End Sub

    Private Sub myMenuItemLogFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The dialog is created on every click but is shown only in the branch that opens a log
        ' file.
        Dim logFileDialog = New SaveFileDialog()

        ' The menu caption records whether a log file is open. Only the exact "&Close Log File"
        ' text leads to the close branch, and any other caption opens a new file.
        If myMenuItemLogFile.Text = "&Close Log File" Then
            ' Both capture flags are cleared before the file is closed, so SetText stops writing
            ' before the writer is closed.
            Capture_Flag = 0
            Capture_Enable = 0
            Capture_Button.Text = "Enable Capture"
            Capture_Button.BackgroundImage = My.Resources.InActiveButton4
            Capture_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)
            captureFile.Close()
            Logfile_Text.Visible = False
            Logfile_Label.Visible = False
            ' Sets the caption the open branch expects to see, since any caption other than
            ' "&Close Log File" leads there.
            myMenuItemLogFile.Text = "& Open Log File"
        Else
            ' The dialog is pre-filled with the name last chosen.
            logFileDialog.FileName = currentcapturefile
            logFileDialog.Filter = "Log Files |*.txt|All Files | *.*"
            logFileDialog.Title = "Select a Log File for Capture of Measurement Data"
            If logFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                captureFileName = logFileDialog.FileName
                ' The append argument is False, so an existing file with that name is overwritten.
                captureFile = My.Computer.FileSystem.OpenTextFileWriter(captureFileName, False)
                ' Opening the file enables capture but does not start it. Capture_Flag stays 0
                ' until Capture_Button is pressed.
                Capture_Enable = 1
                myMenuItemLogFile.Text = "&Close Log File"
                currentcapturefile = Path.GetFileName(logFileDialog.FileName)
                Logfile_Text.Visible = True
                Logfile_Label.Visible = True
                Logfile_Text.Text = currentcapturefile
            End If
        End If
    End Sub

    Private Sub Capture_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Capture_Button.Click
        ' The button's caption is its on/off state. Capture turns on only if a log file is already
        ' open, and otherwise the click does nothing.
        If Capture_Button.Text.Equals("Enable Capture") Then
            If Capture_Enable = 1 Then
                Capture_Button.Text = "Disable Capture"
                Capture_Button.BackgroundImage = My.Resources.GreenButton1
                Capture_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText)
                ' A header with the current sample frequency is written each time capture starts,
                ' before any sample lines.
                captureFile.Write(vbNewLine & "Sample Frequency = " & SampleFrequency.ToString & " Hz" & vbNewLine & vbNewLine)
                Capture_Flag = 1
            End If
        Else
            Capture_Button.Text = "Enable Capture"
            Capture_Button.BackgroundImage = My.Resources.InActiveButton4
            Capture_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)
            ' Turning capture off leaves the file open, so capture can be resumed into the same
            ' file.
            Capture_Flag = 0
        End If
    End Sub

    ' A Zero event forces the suspend to default to off 
    Private Sub ZeroButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeroButton.Click
        ' Only flags are set here, and SetText carries out the reset. needsInitialZero asks for
        ' the averages to restart, and IgnoreCount makes the next message be skipped first.
        ErrorFlag = 0
        needsInitialZero = 1
        IgnoreCount = 1
        If Suspend.Text.Equals("Resume") Then
            ' While suspended, the display is set to zero at once, because SetText's reset will
            ' later clear the suspension.
            ValueDisplay.Text = "0.000"
        End If
    End Sub

    ''' <summary>
    ''' Highlights this button in ActiveCaptionText and darkens the others. SetText compares that
    ''' color to pick P-mode as the displayed value.
    ''' </summary>
    Private Sub Pmode_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pmode_Button.Click
        Pmode_Button.BackgroundImage = My.Resources.ActiveButton6
        Pmode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText)

        Smode_Button.BackgroundImage = My.Resources.InActiveButton4
        Smode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

        Loop_Difference_Button.BackgroundImage = My.Resources.InActiveButton4
        Loop_Difference_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

        Heater_Button.BackgroundImage = My.Resources.InActiveButton4
        Heater_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

        UnitLabel.Visible = True
        UnitLabel.Text = "V"
        ' The P-mode and S-mode views both show both series, green for P-mode and red for S-mode.
        Chart1.Series.Clear()
        Chart1.Series.Add(PmodeSeries)
        Chart1.Series(0).Color = System.Drawing.Color.FromArgb(0, 140, 0)

        Chart1.Series.Add(SmodeSeries)
        Chart1.Series(1).Color = System.Drawing.Color.FromArgb(200, 0, 0)

        Compression_Label.Text = "Time Compression"
        Label_Range.Text = "P-Mode and S-Mode Range"
        Graph_Label.Text = "P-Mode (Green) and S-Mode (Red)"
        RangeUnits.Text = UnitLabel.Text
        ' The scroll rate is read from the time-compression control each time a channel is chosen.
        ScrollRate = Convert.ToInt32(NumericUpDown_Scale.Value)

        ' A caption of "Enable Graph" means the graph is off, so the graph controls are hidden.
        If (GraphControl.Text.Equals("Enable Graph")) Then
            Graph_Averaging_CheckBox.Visible = False
            Compression_Label.Visible = False
            NumericUpDown_Scale.Visible = False
            Label_Range.Visible = False
            ComboBox_Range.Visible = False
            RangeUnits.Visible = False
        Else

            Graph_Averaging_CheckBox.Visible = True
            Compression_Label.Visible = True
            NumericUpDown_Scale.Visible = True
            Label_Range.Visible = True
            ComboBox_Range.Visible = True

            YAxis_Label.Image = My.Resources.Volts1
            ' If the range box does not hold a number, both axis limits are set to NaN so the
            ' chart scales the axis itself. If it does, the axis is fixed at 0 to 5 and the box
            ' shows the stored P-mode range.
            If Not Double.TryParse(ComboBox_Range.Text, range) Then
                Chart1.ChartAreas(0).AxisY.Minimum = Double.NaN
                Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
                RangeUnits.Visible = False
            Else

                Chart1.ChartAreas(0).AxisY.Minimum = 0
                Chart1.ChartAreas(0).AxisY.Maximum = 5
                ComboBox_Range.Text = PmodeRange
                RangeUnits.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as the P-mode handler, except that S-mode is highlighted, so SetText displays S-mode
    ''' and the range box is refilled from SmodeRange.
    ''' </summary>
    Private Sub Smode_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Smode_Button.Click
        Pmode_Button.BackgroundImage = My.Resources.InActiveButton4
        Pmode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

        Smode_Button.BackgroundImage = My.Resources.ActiveButton6
        Smode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText)

        Loop_Difference_Button.BackgroundImage = My.Resources.InActiveButton4
        Loop_Difference_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

        Heater_Button.BackgroundImage = My.Resources.InActiveButton4
        Heater_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

        UnitLabel.Visible = True
        UnitLabel.Text = "V"
        Chart1.Series.Clear()
        Chart1.Series.Add(PmodeSeries)
        Chart1.Series(0).Color = System.Drawing.Color.FromArgb(0, 140, 0)
        Chart1.Series.Add(SmodeSeries)
        Chart1.Series(1).Color = System.Drawing.Color.FromArgb(200, 0, 0)

        Compression_Label.Text = "Time Compression"
        Label_Range.Text = "P-Mode and S-Mode Range"
        Graph_Label.Text = "P-Mode (Green) and S-Mode (Red)"
        RangeUnits.Text = UnitLabel.Text
        ScrollRate = Convert.ToInt32(NumericUpDown_Scale.Value)

        If (GraphControl.Text.Equals("Enable Graph")) Then
            Graph_Averaging_CheckBox.Visible = False
            Compression_Label.Visible = False
            RangeUnits.Visible = False
            Label_Range.Visible = False
            NumericUpDown_Scale.Visible = False
            ComboBox_Range.Visible = False
        Else

            Graph_Averaging_CheckBox.Visible = True
            Compression_Label.Visible = True
            NumericUpDown_Scale.Visible = True
            Label_Range.Visible = True
            ComboBox_Range.Visible = True

            YAxis_Label.Image = My.Resources.Volts1
            If Not Double.TryParse(ComboBox_Range.Text, range) Then
                Chart1.ChartAreas(0).AxisY.Minimum = Double.NaN
                Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
                RangeUnits.Visible = False
            Else
                Chart1.ChartAreas(0).AxisY.Minimum = 0
                Chart1.ChartAreas(0).AxisY.Maximum = 5
                RangeUnits.Visible = True
                ComboBox_Range.Text = SmodeRange
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selects the loop-difference channel. Only its blue series is shown, and a numeric range
    ''' fixes the axis at -5 to 5 because the difference can be negative.
    ''' </summary>
    Private Sub Loop_Difference_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loop_Difference_Button.Click
        Pmode_Button.BackgroundImage = My.Resources.InActiveButton4
        Pmode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

        Smode_Button.BackgroundImage = My.Resources.InActiveButton4
        Smode_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

        Loop_Difference_Button.BackgroundImage = My.Resources.ActiveButton6
        Loop_Difference_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveCaptionText)

        Heater_Button.BackgroundImage = My.Resources.InActiveButton4
        Heater_Button.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Black)

        UnitLabel.Visible = True
        UnitLabel.Text = "V"
        Chart1.Series.Clear()
        Chart1.Series.Add(ModeDifferenceSeries)
        Chart1.Series(0).Color = System.Drawing.Color.FromArgb(0, 0, 200)
        Compression_Label.Text = "Time Compression"
        Label_Range.Text = "P-P Loop Difference Range"
        Graph_Label.Text = "Loop Difference (Blue)"
        RangeUnits.Text = UnitLabel.Text
        ScrollRate = Convert.ToInt32(NumericUpDown_Scale.Value)

        If (GraphControl.Text.Equals("Enable Graph")) Then
            Graph_Averaging_CheckBox.Visible = False
            Compression_Label.Visible = False
            NumericUpDown_Scale.Visible = False
            ComboBox_Range.Visible = False
            ' Unlike the other channel handlers, this branch leaves RangeUnits' visibility
            ' unchanged.
            Label_Range.Visible = False

        Else

            Graph_Averaging_CheckBox.Visible = True
            Compression_Label.Visible = True
            NumericUpDown_Scale.Visible = True
            Label_Range.Visible = True
            ComboBox_Range.Visible = True

            YAxis_Label.Image = My.Resources.Volts1
            If Not Double.TryParse(ComboBox_Range.Text, range) Then
                Chart1.ChartAreas(0).AxisY.Minimum = Double.NaN
                Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
                RangeUnits.Visible = False
            Else
                Chart1.ChartAreas(0).AxisY.Minimum = -5
                Chart1.ChartAreas(0).AxisY.Maximum = 5
                ComboBox_Range.Text = ModeDifferenceRange
                RangeUnits.Visible = True
            End If
        End If

        ' Sets the scale control's visibility again from the graph state. This matches what the
        ' branches above already set.
        NumericUpDown_Scale.Visible = Not GraphControl.Text.Equals("Enable Graph")
    End Sub


End Class
