''' <summary>
''' Dialog that turns edits into queued firmware commands. The command code goes in CommandCode and
''' the values in Param1 to Param3, for the main window to send.
''' </summary>
Public Class Command
    '***************PARAMETERS*******************************************

    Public State, CommandCode, Param1, Param2, Param3, CommandMon, Param1Mon, Param2Mon, Param3Mon As Integer
    Public Value0Mon, Value1Mon, Value2Mon, Value3Mon As Integer
    ''' <summary>
    ''' Set to 1 by each handler that fills in a command. This class never clears it.
    ''' </summary>
    Public NewCommandFlag As Integer
    ''' <summary>
    ''' Only the Param1, Param2, PMN, PMX, SMN, SMX and gain handlers check this flag. The lock
    ''' side, offset and intensity handlers send their commands regardless. This class only reads
    ''' the flag and never sets it.
    ''' </summary>
    Public LoadLCBFlag As Integer 'Flag to see if Load_LCB_Parameters is being executed. Used to prevent spurrious Param resets as the screen and the parameters load.
    ''' <summary>
    ''' Declared with upper bound 32, so it holds 33 elements (indices 0 to 32).
    ''' </summary>
    Public LCB(32) As Integer

    'The following values may be changed to put the laser into another state, for testing.
    Public Duration0 As Integer = 1200
    ''' <summary>
    ''' DurationN goes with the state of the same number. It is stored at ten times the value shown
    ''' in Param1_NumericUpDown. For example, Duration0 = 1200 shows as 120, and Duration5 = 3000
    ''' shows as 300.
    ''' </summary>
    Public Duration1 As Integer = 1800
    Public Duration2 As Integer = 300
    Public Duration3 As Integer = 200
    Public Duration4 As Integer = 150
    Public Duration5 As Integer = 3000
    Public Duration6 As Integer = 3600
    Public Duration7 As Integer = 1200
    ''' <summary>
    ''' Heater values are on a 0 to 255 scale and are shown as a 0 to 100 percentage. For example,
    ''' 255 shows as 100. Only HeaterValue2, HeaterValue4 and HeaterValue6 are read or written in
    ''' this class.
    ''' </summary>
    Public HeaterValue0 As Integer = 0
    Public HeaterValue1 As Integer = 255
    Public HeaterValue2 As Integer = 255
    Public HeaterValue3 As Integer = 127
    Public HeaterValue4 As Integer = 0
    Public HeaterValue5 As Integer = 127
    Public HeaterValue6 As Integer = 0
    Public HeaterValue7 As Integer = 0
    ''' <summary>
    ''' Bit 0 is the lock side (1 = Blue). Bits 1 and 2 are the lock type: 0 for Frequency, 2 for
    ''' Intensity P-Mode, 4 for Intensity S-Mode. The whole register goes out as Param1 of command
    ''' 41.
    ''' </summary>
    Public Control_Register As Integer = 0
    ''' <summary>
    ''' Stored at ten times the Warmup Param2 value, the same as the durations, so 140 shows as 14.
    ''' </summary>
    Public ModePeriod As Integer = 140
    ''' <summary>
    ''' LockingTolerance and ReLockCount are stored unscaled, exactly as entered in
    ''' Param2_NumericUpDown.
    ''' </summary>
    Public LockingTolerance As Integer = 16
    Public ReLockCount As Integer = 1
    ''' <summary>
    ''' Scratch value that holds the 0 to 255 drive while Param2_NumericUpDown_click copies it into
    ''' the heater value for the current state.
    ''' </summary>
    Private HeaterDrive As Integer = 0
    ''' <summary>
    ''' The PG, IG and DG handlers send their up-down values directly as Param1, so these gain
    ''' fields are not changed by them.
    ''' </summary>
    Public ProportionalGain As Double = 10
    Public IntegralGain As Double = 10
    Public DifferentialGain As Double = 0
    ''' <summary>
    ''' Offset and Intensity are updated by their own click handlers. OffsetSave and IntensitySave
    ''' are copied when the lock type becomes Frequency or Intensity S-Mode respectively.
    ''' </summary>
    Public Offset As Double = 0
    Public Intensity As Double = 2.5
    Public OffsetSave As Double = 0.0
    Public IntensitySave As Double = 2.5
    Public OffsetSave1 As Double = 1.5
    Public IntensitySave1 As Double = 4.6
    Public Spare0 As Integer = 0
    Public Spare1 As Integer = 0

    ''' <summary>
    ''' Clears the parameter slots whenever the form loads, so values from a command built earlier
    ''' are not carried over.
    ''' </summary>
    Private Sub Command_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Param1 = 0
        Param2 = 0
        Param3 = 0
    End Sub

    ''' <summary>
    ''' Maps the chosen state name to State and relabels the two parameter controls. It then loads
    ''' the stored value: durations and ModePeriod are divided by 10, and heater values are
    ''' converted from 0-255 to percent. Minimum and Maximum are always set before Value because
    ''' NumericUpDown throws if Value falls outside its range. These programmatic Value changes do
    ''' not raise the Click handlers, so the stored fields are left as they are. Text that matches
    ''' no state leaves State and the controls unchanged.
    ''' </summary>
    Private Sub ComboBox_State_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_State.SelectedIndexChanged

        If ComboBox_State.Text = "Startup" Then
            Param1_Label.Text = "Timeout"
            Param1_Label.Visible = True
            Param1_NumericUpDown.Minimum = 0
            Param1_NumericUpDown.Maximum = 500
            ' Duration0 / 10 is a Double converted to Decimal. With the default 1200 it gives 120,
            ' inside the 0 to 500 range.
            Param1_NumericUpDown.Value = Duration0 / 10
            Param1_NumericUpDown.Visible = True
            Param1S_Label.Visible = True
            Param2_Label.Text = ""
            Param2_Label.Visible = False
            ' Param2 is hidden for Startup but still gets a valid range and value. The send
            ' handlers then use 0 for Param2 in this state anyway.
            Param2_NumericUpDown.Minimum = 0
            Param2_NumericUpDown.Maximum = 10
            Param2_NumericUpDown.Value = 0
            Param2_NumericUpDown.Visible = False
            Param2S_Label.Visible = False
            State = 0
        ElseIf ComboBox_State.Text = "Warmup" Then
            Param1_Label.Text = "Timeout"
            Param1_Label.Visible = True
            Param1_NumericUpDown.Minimum = 10
            Param1_NumericUpDown.Maximum = 3600
            Param1_NumericUpDown.Value = Duration1 / 10
            Param1_NumericUpDown.Visible = True
            Param1S_Label.Visible = True
            Param2_Label.Text = "Mode Period"
            Param2_Label.Visible = True
            Param2_NumericUpDown.Minimum = 1
            Param2_NumericUpDown.Maximum = 120
            Param2_NumericUpDown.Value = ModePeriod / 10
            Param2_NumericUpDown.Visible = True
            Param2S_Label.Visible = True
            State = 1
        ElseIf ComboBox_State.Text = "Heating" Then
            Param1_Label.Text = "Duration"
            Param1_Label.Visible = True
            Param1_NumericUpDown.Minimum = 1
            Param1_NumericUpDown.Maximum = 120
            Param1_NumericUpDown.Value = Duration2 / 10
            Param1_NumericUpDown.Visible = True
            Param1S_Label.Visible = True
            Param2_Label.Text = "Heater Drive"
            Param2_Label.Visible = True
            Param2_NumericUpDown.Minimum = 0
            Param2_NumericUpDown.Maximum = 100
            ' Percent conversion. For example, HeaterValue2 = 255 gives 255 * 100 / 255 = 100, the
            ' top of the 0 to 100 range.
            Param2_NumericUpDown.Value = (HeaterValue2 * 100) / 255
            Param2_NumericUpDown.Visible = True
            Param2S_Label.Visible = False
            State = 2
        ElseIf ComboBox_State.Text = "Locking" Then
            Param1_Label.Text = "Lock Valid Duration"
            Param1_Label.Visible = True
            Param1_NumericUpDown.Minimum = 1
            Param1_NumericUpDown.Maximum = 300
            Param1_NumericUpDown.Value = Duration3 / 10
            Param1_NumericUpDown.Visible = True
            Param1S_Label.Visible = True
            Param2_Label.Text = "Locking Tolerance"
            Param2_Label.Visible = True
            Param2_NumericUpDown.Minimum = 1
            Param2_NumericUpDown.Maximum = 498
            Param2_NumericUpDown.Value = LockingTolerance
            Param2_NumericUpDown.Visible = True
            Param2S_Label.Visible = False
            State = 3
        ElseIf ComboBox_State.Text = "Cooling" Then
            Param1_Label.Text = "Duration"
            Param1_Label.Visible = True
            Param1_NumericUpDown.Minimum = 1
            Param1_NumericUpDown.Maximum = 3600
            Param1_NumericUpDown.Value = Duration4 / 10
            Param1_NumericUpDown.Visible = True
            Param1S_Label.Visible = True
            Param2_Label.Text = "Heater Drive"
            Param2_Label.Visible = True
            Param2_NumericUpDown.Minimum = 0
            Param2_NumericUpDown.Maximum = 100
            Param2_NumericUpDown.Value = (HeaterValue4 * 100) / 255
            Param2_NumericUpDown.Visible = True
            Param2S_Label.Visible = False
            State = 4
        ElseIf ComboBox_State.Text = "Locked" Then
            ' State is set before the controls here, unlike the other branches. The order has no
            ' effect because nothing below reads State.
            State = 5
            Param1_Label.Text = "Relock Delay"
            Param1_Label.Visible = True
            Param1_NumericUpDown.Minimum = 0
            Param1_NumericUpDown.Maximum = 3200
            Param1_NumericUpDown.Value = Duration5 / 10
            Param1_NumericUpDown.Visible = True
            Param1S_Label.Visible = True
            Param2_Label.Text = "Relock Count"
            ' Relock Count is kept unscaled, so the stored ReLockCount must lie between 0 and 10
            ' or the Value assignment throws.
            Param2_NumericUpDown.Minimum = 0
            Param2_NumericUpDown.Maximum = 10
            Param2_NumericUpDown.Value = ReLockCount
            Param2_Label.Visible = True
            Param2_NumericUpDown.Visible = True
            Param2S_Label.Visible = False
        ElseIf ComboBox_State.Text = "Hangout" Then
            Param1_Label.Text = "Duration"
            Param1_NumericUpDown.Minimum = 1
            Param1_NumericUpDown.Maximum = 3600
            Param1_NumericUpDown.Value = Duration6 / 10
            Param1_Label.Visible = True
            Param1_NumericUpDown.Visible = True
            Param1S_Label.Visible = True
            Param2_Label.Text = "Heater Drive"
            Param2_Label.Visible = True
            Param2_NumericUpDown.Minimum = 0
            Param2_NumericUpDown.Maximum = 100
            Param2_NumericUpDown.Value = (HeaterValue6 * 100) / 255
            Param2_NumericUpDown.Visible = True
            Param2S_Label.Visible = False
            State = 6
        ElseIf ComboBox_State.Text = "Error" Then
            Param1_Label.Text = "Retry Delay"
            Param1_Label.Visible = True
            Param1_NumericUpDown.Minimum = 1
            Param1_NumericUpDown.Maximum = 3600
            Param1_NumericUpDown.Value = Duration7 / 10
            Param1_NumericUpDown.Visible = True
            Param1S_Label.Visible = True
            ' In the Error state Param2 is only hidden. Its range and value stay as the previous
            ' state left them, and the send handlers ignore them.
            Param2_Label.Text = ""
            Param2_Label.Visible = False
            Param2_NumericUpDown.Visible = False
            Param2S_Label.Visible = False
            State = 7
        End If

    End Sub

    ''' <summary>
    ''' Builds a state-parameter command with code 10 + State. Param2 is scaled per state: Warmup's
    ''' mode period is multiplied by 10, heater percentages go back to 0-255, tolerance and relock
    ''' count are sent unscaled, and Startup and Error send 0. Param3 is not set here, so it keeps
    ''' whatever the last command left in it.
    ''' </summary>
    Private Sub Send_State_Parameters_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Send_State_Parameters_Button.Click
        CommandCode = State + 10
        ' For example, a Startup timeout of 120 gives Param1 = 1200.
        Param1 = CInt(Param1_NumericUpDown.Value) * 10
        If State = 0 Or State = 7 Then
            Param2 = 0
        ElseIf State = 1 Then
            Param2 = CInt(Param2_NumericUpDown.Value) * 10
        ElseIf State = 2 Or State = 4 Or State = 6 Then
            ' The Decimal result is rounded to even when assigned to Integer. For example, 50
            ' percent gives 50 * 255 / 100 = 127.5, which becomes 128. 100 percent gives exactly
            ' 255.
            Param2 = Param2_NumericUpDown.Value * 255 / 100
        ElseIf State = 3 Or State = 5 Then
            Param2 = Param2_NumericUpDown.Value
        End If
        NewCommandFlag = 1
        ' Set to 10 for state parameters and 20 for state changes. The single-value handlers below
        ' set it to their own command code.
        MainForm.ParametersHaveChanged = 10
    End Sub

    Private Sub Send_State_Change_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Send_State_Change_Button.Click
        ' Same Param1 and Param2 scaling as Send_State_Parameters_Button_Click, but with code 20 +
        ' State. Param3 is State * 10 + 200, so choosing Locked (State 5) sends code 25 with
        ' Param3 = 250.
        CommandCode = State + 20
        Param1 = CInt(Param1_NumericUpDown.Value) * 10
        If State = 0 Or State = 7 Then
            Param2 = 0
        ElseIf State = 1 Then
            Param2 = CInt(Param2_NumericUpDown.Value) * 10
        ElseIf State = 2 Or State = 4 Or State = 6 Then
            Param2 = Param2_NumericUpDown.Value * 255 / 100
        ElseIf State = 3 Or State = 5 Then
            Param2 = Param2_NumericUpDown.Value
        End If
        Param3 = State * 10 + 200
        NewCommandFlag = 1
        MainForm.ParametersHaveChanged = 20
    End Sub

    ''' <summary>
    ''' Copies the edited Param1 value, times 10, into the Duration field for the current state.
    ''' When ComboBox_State later returns to that state, the edit is shown again. Nothing is sent
    ''' from here.
    ''' </summary>
    Private Sub Param1_NumericUpDown_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Param1_NumericUpDown.Click

        If LoadLCBFlag = 0 Then
            If State = 0 Then
                Duration0 = CInt(Param1_NumericUpDown.Value) * 10
            ElseIf State = 1 Then
                Duration1 = CInt(Param1_NumericUpDown.Value) * 10
            ElseIf State = 2 Then
                Duration2 = CInt(Param1_NumericUpDown.Value) * 10
            ElseIf State = 3 Then
                Duration3 = CInt(Param1_NumericUpDown.Value) * 10
            ElseIf State = 4 Then
                Duration4 = CInt(Param1_NumericUpDown.Value) * 10
            ElseIf State = 5 Then
                Duration5 = CInt(Param1_NumericUpDown.Value) * 10
            ElseIf State = 6 Then
                Duration6 = CInt(Param1_NumericUpDown.Value) * 10
            ElseIf State = 7 Then
                Duration7 = CInt(Param1_NumericUpDown.Value) * 10
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps the stored Param2 field for the current state in step with the control, using the same
    ''' scaling the send buttons use. Startup and Error have no Param2 field, so nothing is stored
    ''' for them.
    ''' </summary>
    Private Sub Param2_NumericUpDown_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Param2_NumericUpDown.Click

        If LoadLCBFlag = 0 Then
            If State = 1 Then 'Warmup
                ModePeriod = CInt(Param2_NumericUpDown.Value) * 10
            ElseIf State = 2 Or State = 4 Or State = 6 Then 'Heating, Cooling, and Hangout
                ' For example, 40 percent gives 40 * 255 / 100 = 102, which is stored in the
                ' heater value for the current state.
                HeaterDrive = Param2_NumericUpDown.Value * 255 / 100
                If State = 2 Then HeaterValue2 = HeaterDrive
                If State = 4 Then HeaterValue4 = HeaterDrive
                If State = 6 Then HeaterValue6 = HeaterDrive
            ElseIf State = 3 Then 'Locking
                LockingTolerance = Param2_NumericUpDown.Value
            ElseIf State = 5 Then 'Locked
                ReLockCount = Param2_NumericUpDown.Value
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps PMN at least 1.0 below PMX. This clamp runs even while LoadLCBFlag is set. The value
    ''' (0 to 5) is then scaled to a 0 to 1023 count: for example, 2.5 gives 511.5, which rounds to
    ''' even as 512. It is sent as command 31.
    ''' </summary>
    Private Sub PMN_NumericUpDown_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PMN_NumericUpDown.Click

        If PMN_NumericUpDown.Value > (PMX_NumericUpDown.Value - 1.0) Then
            PMN_NumericUpDown.Value = PMX_NumericUpDown.Value - 1.0
        End If

        If LoadLCBFlag = 0 Then
            Param1 = ((PMN_NumericUpDown.Value * 1023) / 5)
            Param2 = 0
            Param3 = 0
            CommandCode = 31
            NewCommandFlag = 1
            MainForm.ParametersHaveChanged = 31
        End If

    End Sub

    ''' <summary>
    ''' Mirror of PMN_NumericUpDown_click. PMX is kept at least 1.0 above PMN, scaled the same way
    ''' to 0-1023, and sent as command 32.
    ''' </summary>
    Private Sub PMX_NumericUpDown_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PMX_NumericUpDown.Click

        If PMX_NumericUpDown.Value < (PMN_NumericUpDown.Value + 1.0) Then
            PMX_NumericUpDown.Value = PMN_NumericUpDown.Value + 1.0
        End If

        If LoadLCBFlag = 0 Then
            Param1 = ((PMX_NumericUpDown.Value * 1023) / 5)
            Param2 = 0
            Param3 = 0
            CommandCode = 32
            NewCommandFlag = 1
            MainForm.ParametersHaveChanged = 32
        End If

    End Sub

    ''' <summary>
    ''' Same clamp and 0-1023 scaling as the PMN pair, applied to SMN against SMX, and sent as
    ''' command 33.
    ''' </summary>
    Private Sub SMN_NumericUpDown_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMN_NumericUpDown.Click

        If SMN_NumericUpDown.Value > (SMX_NumericUpDown.Value - 1.0) Then
            SMN_NumericUpDown.Value = SMX_NumericUpDown.Value - 1.0
        End If

        If LoadLCBFlag = 0 Then
            Param1 = ((SMN_NumericUpDown.Value * 1023) / 5)
            Param2 = 0
            Param3 = 0
            CommandCode = 33
            NewCommandFlag = 1
            MainForm.ParametersHaveChanged = 33
        End If

    End Sub

    ''' <summary>
    ''' Keeps SMX at least 1.0 above SMN, scales it the same way, and sends it as command 34.
    ''' </summary>
    Private Sub SMX_NumericUpDown_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMX_NumericUpDown.Click

        If SMX_NumericUpDown.Value < (SMN_NumericUpDown.Value + 1.0) Then
            SMX_NumericUpDown.Value = SMN_NumericUpDown.Value + 1.0
        End If

        If LoadLCBFlag = 0 Then
            Param1 = ((SMX_NumericUpDown.Value * 1023) / 5)
            Param2 = 0
            Param3 = 0
            CommandCode = 34
            NewCommandFlag = 1
            MainForm.ParametersHaveChanged = 34
        End If

    End Sub

    ''' <summary>
    ''' The gain is sent unscaled as Param1 with command 36. Any fractional part is rounded when the
    ''' Decimal is converted to Integer.
    ''' </summary>
    Private Sub PG_NumericUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PG_NumericUpDown.Click

        If LoadLCBFlag = 0 Then
            Param1 = PG_NumericUpDown.Value
            Param2 = 0
            Param3 = 0
            CommandCode = 36
            NewCommandFlag = 1
            MainForm.ParametersHaveChanged = 36
        End If

    End Sub

    ''' <summary>
    ''' Integral gain, sent unscaled with command 37, the same way as the proportional gain.
    ''' </summary>
    Private Sub IG_NumericUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IG_NumericUpDown.Click

        If LoadLCBFlag = 0 Then
            Param1 = IG_NumericUpDown.Value
            Param2 = 0
            Param3 = 0
            CommandCode = 37
            NewCommandFlag = 1
            MainForm.ParametersHaveChanged = 37
        End If

    End Sub

    ''' <summary>
    ''' Differential gain, sent unscaled with command 38, the same way as the other gains.
    ''' </summary>
    Private Sub DG_NumericUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DG_NumericUpDown.Click

        If LoadLCBFlag = 0 Then
            Param1 = DG_NumericUpDown.Value
            Param2 = 0
            Param3 = 0
            CommandCode = 38
            NewCommandFlag = 1
            MainForm.ParametersHaveChanged = 38
        End If

    End Sub

    ''' <summary>
    ''' Does nothing until MainForm.MFLoaded is 1. After that, it rewrites the lock-type bits,
    ''' updates the main window's labels to show the matching offset or reference level, and sends
    ''' the whole register as command 41.
    ''' </summary>
    Private Sub ComboBox_Lock_Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Lock_Type.SelectedIndexChanged

        If MainForm.MFLoaded = 1 Then

            ' Clears bits 1 and 2 and keeps the lock-side bit 0. For example, a register of 5
            ' (Blue + S-Mode) becomes 1, and choosing P-Mode then makes it 3. Text that matches no
            ' option leaves the bits at 0, which is Frequency.
            Control_Register = Control_Register And &HFFF9 'clears two bits
            If ComboBox_Lock_Type.Text = "Frequency" Then
                MainForm.Lock_Type_Value.Text = "Frequency"
                MainForm.Offset_Intensity_Label.Text = "Mode Offset:"
                MainForm.Offset_Intensity_Value.Text = Offset_NumericUpDown.Text
                OffsetSave = Offset_NumericUpDown.Value
                Control_Register = Control_Register Or 0
            ElseIf ComboBox_Lock_Type.Text = "Intensity P-Mode" Then
                MainForm.Lock_Type_Value.Text = "Intensity P-Mode"
                MainForm.Offset_Intensity_Label.Text = "Reference Level:"
                MainForm.Offset_Intensity_Value.Text = Intensity_NumericUpDown.Text
                Control_Register = Control_Register Or 2
            ElseIf ComboBox_Lock_Type.Text = "Intensity S-Mode" Then
                MainForm.Lock_Type_Value.Text = "Intensity S-Mode"
                MainForm.Offset_Intensity_Label.Text = "Reference Level:"
                MainForm.Offset_Intensity_Value.Text = Intensity_NumericUpDown.Text
                IntensitySave = Intensity_NumericUpDown.Value
                Control_Register = Control_Register Or 4
            End If
            Param1 = Control_Register
            Param2 = 0
            Param3 = 0
            CommandCode = 41
            NewCommandFlag = 1
            MainForm.ParametersHaveChanged = 41
        End If

    End Sub

    ''' <summary>
    ''' Unlike the lock type handler, this runs without checking MFLoaded or LoadLCBFlag, so it
    ''' sends command 41 whenever the selection changes. Any text other than the Blue option counts
    ''' as Red. For example, a register of 4 becomes 5 for Blue and goes back to 4 for Red.
    ''' </summary>
    Private Sub ComboBox_Lock_Side_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Lock_Side.SelectedIndexChanged

        If ComboBox_Lock_Side.Text = "Blue (Shorter)" Then
            MainForm.Lock_Side_Value.Text = "Blue (Shorter)"
            Control_Register = Control_Register Or 1
        Else
            MainForm.Lock_Side_Value.Text = "Red (Longer)"
            Control_Register = Control_Register And &HFFFE
        End If
        Param1 = Control_Register
        Param2 = 0
        Param3 = 0
        CommandCode = 41
        NewCommandFlag = 1
        MainForm.ParametersHaveChanged = 41


    End Sub

    ''' <summary>
    ''' The main window shows the offset only in Frequency mode (bits 1 and 2 clear). Offset and
    ''' intensity always travel together in command 40, each scaled from 0-5 to 0-1023. For example,
    ''' an offset of 1.5 gives 306.9, which becomes 307, and an intensity of 2.5 gives 512.
    ''' </summary>
    Private Sub Offset_NumericUpDown_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset_NumericUpDown.Click

        Offset = Offset_NumericUpDown.Value
        If (Control_Register And 6) = 0 Then
            MainForm.Offset_Intensity_Value.Text = Offset_NumericUpDown.Text
        End If
        Param1 = ((Offset_NumericUpDown.Value * 1023) / 5)
        Param2 = ((Intensity_NumericUpDown.Value * 1023) / 5)
        Param3 = 0
        CommandCode = 40
        NewCommandFlag = 1
        MainForm.ParametersHaveChanged = 40

    End Sub

    ''' <summary>
    ''' Counterpart of Offset_NumericUpDown_click. Any non-zero result of Control_Register And 6
    ''' counts as True, so the intensity is shown in either intensity mode. Both values are sent
    ''' again as command 40.
    ''' </summary>
    Private Sub Intensity_NumericUpDown_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Intensity_NumericUpDown.Click

        Intensity = Intensity_NumericUpDown.Value
        If (Control_Register And 6) Then
            MainForm.Offset_Intensity_Value.Text = Intensity_NumericUpDown.Text
        End If
        Param1 = ((Offset_NumericUpDown.Value * 1023) / 5)
        Param2 = ((Intensity_NumericUpDown.Value * 1023) / 5)
        Param3 = 0
        CommandCode = 40
        NewCommandFlag = 1
        MainForm.ParametersHaveChanged = 40

    End Sub

    ''' <summary>
    ''' Opens the default-parameters dialog modally. After it closes, ParametersHaveChanged is set
    ''' to 20.
    ''' </summary>
    Private Sub Load_Default_Parameters_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Load_Default_Parameters_Button.Click
        LoadDefaultParameters.ShowDialog()
        MainForm.ParametersHaveChanged = 20
    End Sub

    Private Sub Load_User_Parameters_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Load_User_Parameters_Button.Click
        ' Opens the user-parameters dialog modally and leaves ParametersHaveChanged as it was.
        LoadUserParameters.ShowDialog()
    End Sub

    Private Sub Save_User_Parameters_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_User_Parameters_Button.Click
        ' After the save dialog closes, ParametersHaveChanged is reset to 0.
        SaveUserParameters.ShowDialog()
        MainForm.ParametersHaveChanged = 0
    End Sub

    Private Sub Command_Close_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command_Close_Button.Click
        Me.Close()
    End Sub
End Class
