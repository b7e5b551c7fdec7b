Imports System.Diagnostics
Imports System.IO

' A pseudo-terminal pair made by socat: the program's end is a port Mono lists, the controller
' stand-in runs on the other end, and every line it receives is kept.
Friend NotInheritable Class SerialLine
    Implements IDisposable

    ''' <summary>
    ''' The program opens this end by name, so the test looks for exactly this text among the USB
    ''' Port menu items; socat makes it and DeviceEnd as links to the two pseudo-terminals.
    ''' </summary>
    Public Const Port As String = "/dev/ttyUSB7"
    Private Const DeviceEnd As String = "/tmp/uslc1-test-device"
    Private ReadOnly Socat As Process
    Private ReadOnly Controller As Process
    ''' <summary>
    ''' Filled on the process output thread and read on the test thread, so every access goes
    ''' through SyncLock on the list itself.
    ''' </summary>
    Private ReadOnly Lines As New List(Of String)

    Public Sub New()
        ' raw with echo=0 on both ends keeps bytes unaltered and stops a pty from sending written
        ' data back to its writer.
        Socat = Process.Start("socat", "pty,raw,echo=0,link=" & Port & " pty,raw,echo=0,link=" & DeviceEnd)
        RunningProgram.WaitFor(Function() File.Exists(Port) AndAlso File.Exists(DeviceEnd), "the line is made")
        ' Controller.exe is taken from beside the test assembly and gets the device end as its
        ' argument; output must be redirected for OutputDataReceived to fire.
        Controller = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Path.GetDirectoryName(GetType(SerialLine).Assembly.Location), "Controller.exe") & """ " & DeviceEnd) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler Controller.OutputDataReceived, Sub(sender, e)
                                                      SyncLock Lines
                                                          ' A Nothing Data marks the end of the stream and is
                                                          ' not stored.
                                                          If e.Data IsNot Nothing Then Lines.Add(e.Data)
                                                      End SyncLock
                                                  End Sub
        Controller.BeginOutputReadLine()
        RunningProgram.WaitFor(Function() Output().Any(), "the controller starts")
    End Sub

    Private Function Output() As String()
        SyncLock Lines
            Return Lines.ToArray()
        End SyncLock
    End Function

    ' The lines the controller received, in order.
    Public Function Received() As String()
        ' Only lines prefixed "received " count, and Substring(9) cuts exactly that prefix, so
        ' "received 41:4:0:0:*" yields "41:4:0:0:*".
        Return Output().Where(Function(l) l.StartsWith("received ")).Select(Function(l) l.Substring(9)).ToArray()
    End Function

    Public Sub WaitForReceived(line As String)
        RunningProgram.WaitFor(Function() Received().Contains(line), "the controller receives " & line)
    End Sub

    Public Sub WaitForCommand(code As Integer)
        ' Matches the code before the first colon, so 10303 accepts "10303:0:0:0:*" whatever its
        ' parameters.
        RunningProgram.WaitFor(Function() Received().Any(Function(l) l.StartsWith(code & ":")), "the controller receives command " & code)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p As Process In {Controller, Socat}
            ' A process that already ended is not killed; WaitForExit still runs, so neither
            ' process is left when the next test makes the same links.
            If Not p.HasExited Then p.Kill()
            p.WaitForExit()
        Next
    End Sub
End Class
