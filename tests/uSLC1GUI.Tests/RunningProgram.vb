Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

' Starts the program as its start does (My.Application's Main on an STA thread) and reaches its
' windows on that thread, where the default instances live.
Friend NotInheritable Class RunningProgram
    Implements IDisposable

    Public ReadOnly Window As Global.uSLC1GUI.MainForm
    Private ReadOnly UiThread As Thread

    Public Sub New()
        UiThread = New Thread(Sub() Global.uSLC1GUI.My.MyApplication.Main(New String() {}))
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.Start()
        WaitFor(Function() If(Visible(Of Global.uSLC1GUI.MainForm)()?.MFLoaded, 0) = 1, "the main window has loaded")
        Window = Visible(Of Global.uSLC1GUI.MainForm)()
    End Sub

    ' The program's Command dialog, the default instance the main window writes to.
    Public ReadOnly Property Command As Global.uSLC1GUI.Command
        Get
            Return Ui(Function() Global.uSLC1GUI.My.MyProject.Forms.Command)
        End Get
    End Property

    Public Sub Ui(action As Action)
        Window.Invoke(action)
    End Sub

    Public Function Ui(Of T)(f As Func(Of T)) As T
        Return CType(Window.Invoke(f), T)
    End Function

    ' For what opens a modal dialog: the call returns while the dialog is up.
    Public Function Later(action As Action) As IAsyncResult
        Return Window.BeginInvoke(action)
    End Function

    ' Waits until what Later started has returned, its dialogs closed.
    Public Sub Completes(pending As IAsyncResult)
        Assert.True(pending.AsyncWaitHandle.WaitOne(15000), "timed out waiting for the dialog to return")
    End Sub

    Public Function Menu(ParamArray path As String()) As MenuItem
        Dim items As Menu.MenuItemCollection = Window.Menu.MenuItems
        Dim item As MenuItem = Nothing
        For Each name As String In path
            item = items.Cast(Of MenuItem).First(Function(m) m.Text.Replace("&", "") = name)
            items = item.MenuItems
        Next
        Return item
    End Function

    Public Shared Function Texts(items As Menu.MenuItemCollection) As String()
        Return items.Cast(Of MenuItem).Select(Function(m) m.Text.Replace("&", "")).ToArray()
    End Function

    Public Function Dialog(Of T As Form)() As T
        WaitFor(Function() Visible(Of T)() IsNot Nothing, GetType(T).Name & " opens")
        Return Visible(Of T)()
    End Function

    Public Shared Function Visible(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
    End Function

    ' Raises an event that has no Perform method (a label's Click, a track bar's Scroll, a menu's Popup).
    Public Sub Raise(target As Object, handler As String)
        Ui(Sub() target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(EventArgs)}, Nothing).Invoke(target, {EventArgs.Empty}))
    End Sub

    ' Hands telemetry lines to the main window's parser, as the serial handler does.
    Public Sub Receive(ParamArray lines As String())
        Ui(Sub() GetType(Global.uSLC1GUI.MainForm).GetMethod("SetText", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Window, {String.Join(vbLf, lines)}))
    End Sub

    Public Function Field(Of T)(name As String) As T
        Return Ui(Function() CType(GetType(Global.uSLC1GUI.MainForm).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Window), T))
    End Function

    Public Shared Sub WaitFor(condition As Func(Of Boolean), what As String, Optional seconds As Integer = 15)
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            Assert.True(Date.Now < until, "timed out waiting until " & what)
            Thread.Sleep(50)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A test that failed may have left dialogs open: they close first.
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).Reverse().Where(Function(f) f IsNot Window AndAlso f.Visible).ToArray()
            dialog.Invoke(Sub() dialog.Close())
            Thread.Sleep(300)
        Next
        If Not Window.IsDisposed Then Later(Sub() Window.Close())
        Do Until UiThread.Join(100)
            Dim save As Global.uSLC1GUI.SaveChangedParameters = Visible(Of Global.uSLC1GUI.SaveChangedParameters)()
            If save IsNot Nothing Then save.Invoke(Sub() save.Exit_GUI_Button.PerformClick())
        Loop
    End Sub
End Class
