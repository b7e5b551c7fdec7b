Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ' The main window is the default instance, the one that Command and the dialogs reach as
        ' MainForm. Under Mono its serial port needs the stand-in that raises DataReceived, and the
        ' number boxes the one that raises their Click.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.uSLC1GUI.MainForm
            RaiseDataReceived(Global.uSLC1GUI.MainForm.SerialPort1)
            MonoNumericUpDownClicks.Start()
        End Sub
    End Class
End Namespace
