Imports uSLC1GUI
Imports Settings = uSLC1GUI.My.MySettings

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensWithDemoTracesMenuAndSavedSettings()
        ' The program runs in this process and shares Settings.Default, so values set here,
        ' unsaved, are what it reads when it loads.
        Settings.Default.AveragingValue = 333
        Settings.Default.ScrollFactor = 20
        Settings.Default.LogFile = "saved.txt"
        Using program As New RunningProgram()
            Dim w As MainForm = program.Window
            Assert.Equal("Micro Stabilized Laser GUI", w.Text)
            Assert.Equal({"Finish", "Open Log File", "Command", "Help", "USB Port"}, program.Ui(Function() RunningProgram.Texts(w.Menu.MenuItems)))
            Assert.Equal({"Information", "About"}, program.Ui(Function() RunningProgram.Texts(program.Menu("Help").MenuItems)))
            ' Exactly the two demo series, in this order, and the S-mode trace starts with 1024
            ' points.
            Assert.Equal({w.PmodeSeries, w.SmodeSeries}, program.Ui(Function() w.Chart1.Series.ToArray()))
            Assert.Equal(1024, program.Ui(Function() w.SmodeSeries.Points.Count))
            Assert.Equal(333, program.Ui(Function() w.TrackBar1.Value))
            Assert.Equal("0.900", program.Ui(Function() w.AverageLabel.Text))
            Assert.Equal(20D, program.Ui(Function() w.NumericUpDown_Scale.Value))
            Assert.Equal("40.0", program.Ui(Function() w.Axis_Label_Samples.Text))
            ' Read by reflection, since the saved log file name is held in a private field of the
            ' main window.
            Assert.Equal("saved.txt", program.Field(Of String)("currentcapturefile"))
        End Using
    End Sub

    <Fact>
    Public Sub HelpShowsInformationAndAboutWithVersionAndBuildDate()
        Using program As New RunningProgram()
            Dim shown As IAsyncResult = program.Later(Sub() program.Menu("Help", "Information").PerformClick())
            Dim info As information = program.Dialog(Of information)()
            program.Ui(Sub() info.OK_Button.PerformClick())
            program.Completes(shown)

            shown = program.Later(Sub() program.Menu("Help", "About").PerformClick())
            Dim box As About = program.Dialog(Of About)()
            Dim version As Version = GetType(MainForm).Assembly.GetName().Version
            ' Auto-numbered versions count Build as days from 1 Jan 2000 and Revision as
            ' two-second steps since midnight: Revision 21600 adds 43200 seconds, which is noon.
            Dim built As Date = New Date(2000, 1, 1).AddDays(version.Build).AddSeconds(version.Revision * 2)
            ' Within two days of now, so a build left from earlier fails the test.
            Assert.InRange(built, Date.Now.AddDays(-2), Date.Now)
            Assert.Equal(version.ToString() & ", " & built.ToString(), program.Ui(Function() box.uMD_Version.Text))
            program.Ui(Sub() box.OK_Button.PerformClick())
            program.Completes(shown)
        End Using
    End Sub

    <Fact>
    Public Sub FinishClosesTheWindowAndSavesTheSettingsForTheNextStart()
        Using program As New RunningProgram()
            program.Ui(Sub()
                           program.Window.TrackBar1.Value = 500
                           program.Window.NumericUpDown_Scale.Value = 7
                       End Sub)
            ' Finish runs through Later and Completes, so it must close without any dialog left
            ' open.
            program.Completes(program.Later(Sub() program.Menu("Finish").PerformClick()))
            Assert.True(program.Window.IsDisposed)
        End Using
        ' Reload reads back what was saved, so the assertions see what Finish wrote and not the
        ' values still in memory.
        Settings.Default.Reload()
        Assert.Equal(500, Settings.Default.AveragingValue)
        Assert.Equal(7D, Settings.Default.ScrollFactor)
    End Sub
End Class
