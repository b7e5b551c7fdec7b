Imports uSLC1GUI

' How the Command dialog scales and queues what it sends (the port stays closed here).
Public Class CommandTests

    <Fact>
    Public Sub StateParametersAndLimitsAreScaledForTheController()
        Using program As New RunningProgram()
            ' The click goes through Later, which returns an IAsyncResult, so the test can go on
            ' to find the dialog; Completes waits on that result after Close is pressed.
            Dim shown As IAsyncResult = program.Later(Sub() program.Menu("Command").PerformClick())
            Dim command As Command = program.Dialog(Of Command)()
            program.Ui(Sub() command.ComboBox_State.Text = "Heating")
            Assert.Equal({30D, 100D}, program.Ui(Function() New Decimal() {command.Param1_NumericUpDown.Value, command.Param2_NumericUpDown.Value}))
            ' A heater drive edit is kept when the state is chosen again.
            program.Ui(Sub() command.Param2_NumericUpDown.Value = 60)
            ' Setting Value in code does not click the box, so OnClick is raised to record the
            ' edit.
            program.Raise(command.Param2_NumericUpDown, "OnClick")
            program.Ui(Sub()
                           command.ComboBox_State.Text = "Cooling"
                           command.ComboBox_State.Text = "Heating"
                       End Sub)
            Assert.Equal(60D, program.Ui(Function() command.Param2_NumericUpDown.Value))
            program.Ui(Sub()
                           command.Param2_NumericUpDown.Value = 50
                           command.Send_State_Parameters_Button.PerformClick()
                       End Sub)
            ' Heating goes out as code 12 with its parameters and as 22 for the state change. The
            ' 30 becomes 300, and a 50 % drive becomes 128.
            Assert.Equal({12, 300, 128}, {command.CommandCode, command.Param1, command.Param2})
            Assert.Equal(10, program.Window.ParametersHaveChanged)
            program.Ui(Sub() command.Send_State_Change_Button.PerformClick())
            Assert.Equal({22, 300, 128, 220}, {command.CommandCode, command.Param1, command.Param2, command.Param3})

            ' The P-mode minimum stays a volt below the maximum.
            program.Ui(Sub()
                           command.PMX_NumericUpDown.Value = 3
                           command.PMN_NumericUpDown.Value = 2.5D
                       End Sub)
            program.Raise(command.PMN_NumericUpDown, "OnClick")
            ' A 2.5 V minimum is pulled back to 2 V, one volt under the 3 V maximum, and the click
            ' sends code 31 with 2 V as 409.
            Assert.Equal(2D, program.Ui(Function() command.PMN_NumericUpDown.Value))
            Assert.Equal({31, 409}, {command.CommandCode, command.Param1})
            program.Ui(Sub() command.Command_Close_Button.PerformClick())
            program.Completes(shown)
        End Using
    End Sub
End Class
