Imports uSLC1GUI

' The rules the main window applies to each telemetry line "P S H SN LSC LSD".
Public Class TelemetryTests

    <Fact>
    Public Sub SamplesAreAveragedOnlyWhenConsecutiveAndWellFormed()
        Using program As New RunningProgram()
            Dim w As MainForm = program.Window
            program.Ui(Sub() w.TrackBar1.Value = 333)
            ' Setting Value does not raise Scroll, so OnScroll is raised by reflection to make the
            ' averaging take the new value.
            program.Raise(w.TrackBar1, "OnScroll")
            ' Receive calls the parser through Invoke and returns after it, so the fields can be
            ' read at once without waiting.
            program.Receive("1024 0 0 1 0 0")
            ' The figures fit new = 0.9 × old + 0.1 × 5, with 1024 read as 5 and 333 as factor
            ' 0.9: 0.1 × 5 = 0.5, then 0.9 × 0.5 + 0.5 = 0.95.
            Assert.Equal(0.5, w.PmodeAverage, 9)
            program.Receive("1024 0 0 1 0 0")
            ' A repeated SN 1 and then SN 3 after it are not consecutive, so the average stays
            ' 0.5; SN 4 follows 3 and is averaged.
            program.Receive("1024 0 0 3 0 0")
            Assert.Equal(0.5, w.PmodeAverage, 9)
            program.Receive("1024 0 0 4 0 0")
            Assert.Equal(0.95, w.PmodeAverage, 9)
            ' A line with five fields leaves Pmode at 5.0 and the average at 0.95.
            program.Receive("0 0 0 5 0")
            Assert.Equal(5.0, w.Pmode)
            Assert.Equal(0.95, w.PmodeAverage, 9)
        End Using
    End Sub

    <Fact>
    Public Sub LoopValueFollowsTheLockType()
        Using program As New RunningProgram()
            Dim command As Command = program.Command
            program.Ui(Sub()
                           command.Intensity = 1.0
                           command.Offset = 0.5
                       End Sub)
            ' The same line is sent each time and only the control register differs, so 1.75, 1.5
            ' and 0.25 come from the register alone.
            Dim loopValue = Function(register As Integer) As Double
                                program.Ui(Sub() command.Control_Register = register)
                                program.Receive("512 256 0 1 0 0")
                                Return program.Window.ModeDifferenceValue
                            End Function
            Assert.Equal(1.75, loopValue(0), 9)
            Assert.Equal(1.5, loopValue(2), 9)
            Assert.Equal(0.25, loopValue(4), 9)
        End Using
    End Sub

    <Fact>
    Public Sub LockTimeIsTakenOnFirstLockAndOnEachStepFromLockingToLocked()
        Using program As New RunningProgram()
            Dim w As MainForm = program.Window
            ' Two lines with consecutive sample numbers; the lock time shown after them is
            ' 00:00:12.
            program.Receive("512 512 0 1 11 5", "512 512 0 2 15 125")
            RunningProgram.WaitFor(Function() program.Ui(Function() w.Time_Locked.Text) = "00:00:12", "the lock time shows")
            Assert.Equal("5 - Locked", program.Ui(Function() w.State_Value.Text))
            ' A further line at the same fifth value leaves LockTime at 12, so it is not taken
            ' again while locked.
            program.Receive("512 512 0 3 15 300")
            Assert.Equal(12, w.LockTime)
            ' With fifth values 11, 11, 15 on SN 4 to 6, the step to 15 takes the lock time again,
            ' now 30.
            program.Receive("512 512 0 4 11 3", "512 512 0 5 11 5", "512 512 0 6 15 300")
            Assert.Equal(30, w.LockTime)
        End Using
    End Sub

    <Fact>
    Public Sub LockingBlockLoadsIntoTheCommandDialogAndTheLockLabels()
        Dim block As Integer() = {0, 409, 0, 1023, 1023, 140, 3, 16, 1, 20, 10, 0,
            250, 1800, 300, 200, 150, 3000, 3600, 1200, 0, 255, 255, 127, 0, 127, 0, 64, 0, 0, 614, 0}
        Using program As New RunningProgram()
            Dim w As MainForm = program.Window
            Dim command As Command = program.Command
            ' Line i carries SN i + 1, 130 + i in the fifth field and block(i) in the sixth: i = 0
            ' gives "512 512 0 1 130 0".
            program.Receive(Enumerable.Range(0, 32).Select(Function(i) "512 512 0 " & (i + 1) & " " & (130 + i) & " " & block(i)).ToArray())
            ' The flag is polled until it reads zero, after which the block counts as loaded.
            RunningProgram.WaitFor(Function() command.LoadLCBFlag = 0, "the block is loaded")
            Assert.Equal({"Intensity P-Mode", "Blue (Shorter)", "Reference Level:", "3.00"}, program.Ui(Function() New String() {w.Lock_Type_Value.Text, w.Lock_Side_Value.Text, w.Offset_Intensity_Label.Text, w.Offset_Intensity_Value.Text}))
            ' PMN shows block(1) scaled by 5/1023: 409 × 5 / 1023 is about 1.999.
            Assert.Equal({CDec(409 * 5 / 1023), 20D, 25D}, program.Ui(Function() New Decimal() {command.PMN_NumericUpDown.Value, command.PG_NumericUpDown.Value, command.Param1_NumericUpDown.Value}))
            Assert.Equal({"Intensity P-Mode", "Blue"}, program.Ui(Function() New String() {command.ComboBox_Lock_Type.Text, command.ComboBox_Lock_Side.Text}))
            ' 3 occurs in the block only at index 6, and 64 only at index 27.
            Assert.Equal(3, command.Control_Register)
            Assert.Equal(64, command.HeaterValue7)
        End Using
    End Sub
End Class
