' Stand-in for the DataReceived event of System.IO.Ports.SerialPort, which Mono declares but never
' raises. Where the runtime's SerialPort has Mono's internal OnDataReceived, a background thread
' watches the port and raises the event whenever bytes wait to be read, as the .NET Framework's own
' event thread does; on the .NET Framework it does nothing.
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading

Friend Module MonoSerialEvents

    Friend Sub RaiseDataReceived(port As SerialPort)
        Dim raise As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
        If raise Is Nothing Then Return
        Dim disposed As Boolean = False
        AddHandler port.Disposed, Sub() disposed = True
        Dim watcher As New Thread(
            Sub()
                Do Until disposed
                    Try
                        If port.IsOpen AndAlso port.BytesToRead > 0 Then
                            raise.Invoke(port, New Object() {Nothing})
                        Else
                            Thread.Sleep(10)
                        End If
                    Catch ex As InvalidOperationException
                        ' The port was closed between the two checks.
                    End Try
                Loop
            End Sub)
        watcher.IsBackground = True
        watcher.Start()
    End Sub
End Module
