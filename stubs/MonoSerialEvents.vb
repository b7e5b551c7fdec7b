' Stand-in for the DataReceived event of System.IO.Ports.SerialPort, which Mono declares but never
' raises. Where the runtime's SerialPort has Mono's internal OnDataReceived, a timer on the calling
' (window) thread watches the port and raises the event whenever bytes wait to be read, so the
' handler runs on that thread instead of the .NET Framework's event thread; on the .NET Framework
' it does nothing.
Imports System.IO.Ports
Imports System.Reflection

Friend Module MonoSerialEvents

    Friend Sub RaiseDataReceived(port As SerialPort)
        Dim raise As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
        If raise Is Nothing Then Return
        Dim watcher As New Timer With {.Interval = 10}
        AddHandler watcher.Tick, Sub()
                                     If port.IsOpen AndAlso port.BytesToRead > 0 Then raise.Invoke(port, New Object() {Nothing})
                                 End Sub
        AddHandler port.Disposed, Sub() watcher.Dispose()
        watcher.Start()
    End Sub
End Module
