Imports System.IO
Imports System.Text.RegularExpressions
Imports uSLC1GUI

' The jobs that talk to the controller, against its stand-in on a pseudo-terminal pair.
Public Class SerialTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance per test, so each test gets its own line and program; the line
    ''' comes first so the port exists before the program starts.
    ''' </summary>
    Private ReadOnly Line As New SerialLine()
    Private ReadOnly Program As New RunningProgram()

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The program closes before the pseudo-terminals go away, the reverse of their
        ' construction order.
        Program.Dispose()
        Line.Dispose()
    End Sub

    ' Chooses the port under USB Port, as the user does.
    Private Sub Connect()
        Dim usb As MenuItem = Program.Menu("USB Port")
        ' MenuItem has no PerformPopup, so OnPopup is raised by reflection; the port item is
        ' looked up only after that handler has run.
        Program.Raise(usb, "OnPopup")
        Dim port As MenuItem = Program.Ui(Function() usb.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = SerialLine.Port))
        Program.Ui(Sub() port.PerformClick())
        Line.WaitForReceived("10505:0:0:0:*")
    End Sub

    Private Function OpenCommand(ByRef shown As IAsyncResult) As Command
        ' The dialog is modal and blocks the UI thread until closed, so the click is queued with
        ' Later; shown goes back ByRef so the test can wait on it after closing the dialog.
        shown = Program.Later(Sub() Program.Menu("Command").PerformClick())
        Return Program.Dialog(Of Command)()
    End Function

    Private Function Text(label As Control) As String
        Return Program.Ui(Function() label.Text)
    End Function

    <Fact>
    Public Sub ChoosingAPortOpensItAt57600AndQueuesTheConnectCommand()
        Connect()
        Dim port As IO.Ports.SerialPort = Program.Window.SerialPort1
        ' All five values are read in one UI call and compared as strings so a single assertion
        ' covers the whole port setup.
        Assert.Equal({"True", "57600", "8", "None", "One"}, Program.Ui(Function() New String() {port.IsOpen.ToString(), port.BaudRate.ToString(), port.DataBits.ToString(), port.Parity.ToString(), port.StopBits.ToString()}))
        Assert.Equal("10505:0:0:0:*", Text(Program.Command.Message_Textbox1))
    End Sub

    <Fact>
    Public Sub TelemetryUpdatesValuesStateChartAndFirmwareVersion()
        Connect()
        Dim w As MainForm = Program.Window
        RunningProgram.WaitFor(Function() Text(w.State_Value) = "0 - Startup", "the state shows")
        RunningProgram.WaitFor(Function() Text(w.Pmode_Value) <> "0.000" AndAlso Text(w.ValueDisplay) <> "0.000", "the P-mode values show")
        Assert.Equal("00.0", Text(w.Heater_Drive_Value))
        RunningProgram.WaitFor(Function() Text(w.Total_Time_Value) <> "00:00:00", "the run time shows")
        RunningProgram.WaitFor(Function() Program.Ui(Function() w.PmodeSeries.Points.Last().XValue) > 1024, "the chart scrolls")
        RunningProgram.WaitFor(Function() Program.Ui(Function() Global.uSLC1GUI.My.MyProject.Forms.About.Firmware_Version.Text) = "1.05", "the firmware version is known")
    End Sub

    <Fact>
    Public Sub CommandDialogChangesReachTheControllerAndItsEchoShows()
        Connect()
        Dim shown As IAsyncResult = Nothing
        Dim command As Command = OpenCommand(shown)
        Program.Ui(Sub() command.ComboBox_Lock_Type.Text = "Intensity S-Mode")
        Line.WaitForReceived("41:4:0:0:*")
        Assert.Equal("41:4:0:0:*", Text(command.Message_Textbox1))
        ' These fields fill from the controller's echo, so they are waited for rather than read at
        ' once.
        RunningProgram.WaitFor(Function() Text(command.TextBox_Command) = "41" AndAlso Text(command.TextBox_Param1) = "4", "the echo shows")
        Assert.Equal({"Intensity S-Mode", "Reference Level:"}, {Text(Program.Window.Lock_Type_Value), Text(Program.Window.Offset_Intensity_Label)})

        Program.Ui(Sub()
                       command.ComboBox_State.Text = "Locked"
                       ' Unlike the lock type, the state change is sent from the button, which is
                       ' clicked in the same UI call.
                       command.Send_State_Change_Button.PerformClick()
                   End Sub)
        Line.WaitForReceived("25:3000:1:250:*")
        RunningProgram.WaitFor(Function() Text(Program.Window.State_Value) = "5 - Locked", "the controller is locked")
        RunningProgram.WaitFor(Function() Program.Ui(Function() Program.Window.Time_Locked.Visible), "the lock time shows")
        Program.Ui(Sub() command.Command_Close_Button.PerformClick())
        ' Waits for the Later begun in OpenCommand, which returns only once the modal Command
        ' dialog has closed.
        Program.Completes(shown)
    End Sub

    ' Confirms (or cancels) one of the parameter-set dialogs the Command dialog opens.
    Private Sub Answer(Of T As Form)(button As Button, confirm As Boolean)
        ' The parameter dialog is modal over the modal Command dialog, so the click is queued;
        ' Controls.Find searches nested children by control name, and (0) throws if the button is
        ' missing.
        Dim shown As IAsyncResult = Program.Later(Sub() button.PerformClick())
        Dim dialog As T = Program.Dialog(Of T)()
        Dim choice As String = If(confirm, "Confirm_Button", "Cancel_Button")
        Program.Ui(Sub() CType(dialog.Controls.Find(choice, True)(0), Button).PerformClick())
        Program.Completes(shown)
    End Sub

    <Fact>
    Public Sub ParameterSetsAreSentOnlyWhenConfirmedAndTheBlockReloads()
        Connect()
        Dim shown As IAsyncResult = Nothing
        Dim command As Command = OpenCommand(shown)
        Program.Ui(Sub() command.ComboBox_Lock_Side.Text = "Blue (Shorter)")
        Line.WaitForReceived("41:1:0:0:*")
        ' The user block is saved while the lock side is Blue, so loading it back later can be
        ' told apart from the default block.
        Answer(Of SaveUserParameters)(command.Save_User_Parameters_Button, True)
        Line.WaitForCommand(10303)
        Answer(Of LoadDefaultParameters)(command.Load_Default_Parameters_Button, True)
        Line.WaitForCommand(10101)
        ' After the default block loads, the side shows Red, replacing the Blue chosen above.
        RunningProgram.WaitFor(Function() Text(Program.Window.Lock_Side_Value) = "Red (Longer)", "the default block loads")
        Answer(Of LoadUserParameters)(command.Load_User_Parameters_Button, True)
        Line.WaitForCommand(10202)
        RunningProgram.WaitFor(Function() Text(Program.Window.Lock_Side_Value) = "Blue (Shorter)", "the user block loads")
        Answer(Of LoadDefaultParameters)(command.Load_Default_Parameters_Button, False)
        Answer(Of SaveUserParameters)(command.Save_User_Parameters_Button, False)
        Threading.Thread.Sleep(500)
        Assert.Equal({"10303", "10101", "10202"}, Line.Received().Where(Function(l) l.StartsWith("10")).Skip(1).Select(Function(l) l.Split(":"c)(0)).ToArray())
        Program.Ui(Sub() command.Command_Close_Button.PerformClick())
        Program.Completes(shown)
    End Sub

    <Fact>
    Public Sub CaptureWritesEachSampleLineToTheChosenLogFile()
        Connect()
        Dim w As MainForm = Program.Window
        Dim log As String = Path.Combine(Path.GetTempPath(), "uslc1-capture-test.txt")
        File.Delete(log)
        Dim shown As IAsyncResult = Program.Later(Sub() Program.Menu("Open Log File").PerformClick())
        ' The file chooser is reached only through OpenForms, found by the start of its title.
        RunningProgram.WaitFor(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Visible AndAlso f.Text.StartsWith("Select a Log File")), "the file dialog opens")
        Dim chooser As Form = Application.OpenForms.Cast(Of Form).First(Function(f) f.Visible AndAlso f.Text.StartsWith("Select a Log File"))
        Program.Ui(Sub()
                       Dim all As IEnumerable(Of Control) = Descendants(chooser)
                       ' The file name box is the combo box already showing a ".txt" name; the
                       ' full temp path replaces its text.
                       all.OfType(Of ComboBox).First(Function(c) c.Text.EndsWith(".txt")).Text = log
                       all.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
                   End Sub)
        Program.Completes(shown)
        ' The label shows only the file name, without the temp directory.
        Assert.Equal({"True", "uslc1-capture-test.txt"}, {Program.Ui(Function() w.Logfile_Text.Visible).ToString(), Text(w.Logfile_Text)})

        Program.Ui(Sub() w.Capture_Button.PerformClick())
        Assert.Equal("Disable Capture", Text(w.Capture_Button))
        ' At the logged 61.25 Hz, about one second of capture gives near 61 sample lines, inside
        ' the 20 to 200 range asserted below.
        Threading.Thread.Sleep(1000)
        Program.Ui(Sub() w.Capture_Button.PerformClick())
        Program.Ui(Sub() Program.Menu("Close Log File").PerformClick())
        ' Menu strips "&", so "& Open Log File" is matched as " Open Log File", leading space
        ' included; the item reads this way again once the file is closed.
        Assert.Equal("& Open Log File", Program.Ui(Function() Program.Menu(" Open Log File").Text))

        Dim lines As String() = File.ReadAllLines(log)
        Assert.Contains("Sample Frequency = 61.25 Hz", lines)
        Dim samples As String() = lines.Where(Function(l) l.StartsWith("PM:")).ToArray()
        Assert.InRange(samples.Length, 20, 200)
        Assert.All(samples, Sub(l) Assert.Matches("^PM:\d+ SM:\d+ HD:\d+ SN:\d+ LSC:\d+ LSD:-?\d+$", l))
        Dim numbers As Long() = samples.Select(Function(l) Long.Parse(Regex.Match(l, "SN:(\d+)").Groups(1).Value)).ToArray()
        ' Sample numbers must run without gaps or repeats: 61 lines from SN 100 must end at SN
        ' 160, so last minus first equals count minus one.
        Assert.Equal(numbers.Length - 1, numbers.Last() - numbers.First())
    End Sub

    Private Shared Function Descendants(parent As Control) As IEnumerable(Of Control)
        ' Depth first, each control before its own children, through every level of nesting.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    <Fact>
    Public Sub ClosingAfterAChangeOffersToSaveAndSaveSends10303()
        Connect()
        Dim shown As IAsyncResult = Nothing
        Dim command As Command = OpenCommand(shown)
        Program.Ui(Sub() command.PG_NumericUpDown.Value = 12)
        Program.Raise(command.PG_NumericUpDown, "OnClick")
        Line.WaitForReceived("36:12:0:0:*")
        Program.Ui(Sub() command.Command_Close_Button.PerformClick())
        Program.Completes(shown)

        ' With a parameter changed, Finish puts up SaveChangedParameters, so the click goes
        ' through Later.
        shown = Program.Later(Sub() Program.Menu("Finish").PerformClick())
        Dim save As SaveChangedParameters = Program.Dialog(Of SaveChangedParameters)()
        save.Invoke(Sub() save.Save_Button.PerformClick())
        Program.Completes(shown)
        ' Saving from that dialog must send 10303 and still let the main window close.
        Line.WaitForReceived("10303:0:0:0:*")
        Assert.True(Program.Window.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClosingWithoutAChangeAsksNothing()
        Connect()
        ' Telemetry flows for 1.5 s first; if Finish still showed a dialog, Later would stay
        ' blocked and Completes would time out.
        Threading.Thread.Sleep(1500)
        Program.Completes(Program.Later(Sub() Program.Menu("Finish").PerformClick()))
        Assert.True(Program.Window.IsDisposed)
        Assert.DoesNotContain(Line.Received(), Function(l) l.StartsWith("10303:"))
    End Sub

    <Fact>
    Public Sub ClickingTheStateLabelSendsOne()
        Connect()
        Program.Raise(Program.Window.State_Label, "OnClick")
        Line.WaitForReceived("1")
    End Sub
End Class
