' Stand-in for the uSLC1 controller, the device at the far end of the serial line. It is not the
' controller's firmware: it keeps a locking block (LCB) and a state, sends one telemetry line
' "P S H SN LSC LSD" per sample, applies the "CommandCode:p1:p2:p3:*" commands it reads, and prints
' every line it receives. Usage: Controller.exe [device end of the line, default /tmp/uslc1-device]
Imports System.IO
Imports System.Threading

Module Controller
    ' LCB slots as the program reads them: 1..4 P/S minimum and maximum counts, 5 mode period,
    ' 6 control register, 7 locking tolerance, 8 relock count, 9..11 gains, 12..19 state durations
    ' (tenths of a second), 20..27 the states' heater values, 29 offset, 30 reference level.
    ReadOnly Defaults As Integer() = {0, 0, 0, 1023, 1023, 140, 0, 16, 1, 10, 10, 0,
        1200, 1800, 300, 200, 150, 3000, 3600, 1200, 0, 255, 255, 127, 0, 127, 0, 0, 0, 0, 512, 0}
    ' The ranges of the Command dialog's controls, in the same units.
    ReadOnly Low As Integer() = {0, 0, 0, 205, 205, 10, 0, 1, 0, 0, 0, 0,
        0, 100, 10, 10, 10, 0, 10, 10, 0, 0, 0, 0, 0, 0, 0, 0, 0, -511, 0, 0}
    ReadOnly High As Integer() = {0, 818, 818, 1023, 1023, 1200, 7, 498, 10, 32, 32, 32,
        5000, 36000, 1200, 3000, 36000, 32000, 36000, 36000, 255, 255, 255, 255, 255, 255, 255, 255, 0, 511, 1023, 0}
    Const SampleRate As Integer = 6125    ' hundredths of a hertz, as code 8 reports it
    Const FirmwareVersion As Integer = 105

    ReadOnly Lcb As Integer() = CType(Defaults.Clone(), Integer())
    ReadOnly UserLcb As Integer() = CType(Defaults.Clone(), Integer())
    ReadOnly LastCommand(3) As Integer
    ReadOnly Pending As New Queue(Of Integer)
    ReadOnly Gate As New Object
    Dim State As Integer
    Dim SampleNumber As Long
    Dim LockTime As Integer
    Dim CommandCount As Integer

    Sub Main(args As String())
        Dim device As String = If(args.Length > 0, args(0), "/tmp/uslc1-device")
        Dim output As New FileStream(device, FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        Dim reader As New Thread(Sub() Listen(New FileStream(device, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)))
        reader.IsBackground = True
        reader.Start()
        Console.WriteLine("controller stand-in on " & device)
        Dim clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do
            Dim line As String
            SyncLock Gate
                SampleNumber += 1
                line = Sample() & vbLf
            End SyncLock
            Dim bytes As Byte() = Text.Encoding.ASCII.GetBytes(line)
            output.Write(bytes, 0, bytes.Length)
            output.Flush()
            Dim due As Long = SampleNumber * 100000 \ SampleRate
            If due > clock.ElapsedMilliseconds Then Thread.Sleep(CInt(due - clock.ElapsedMilliseconds))
        Loop
    End Sub

    ' One telemetry line; the low-speed code and its data take turns through the codes.
    Function Sample() As String
        Dim wave As Double = Math.Sin(2 * Math.PI * SampleNumber / SampleRate)
        Dim p As Integer = CInt(512 + 300 * wave)
        Dim s As Integer = CInt(512 - 300 * wave)
        Dim heater As Integer = Lcb(20 + State)
        If Pending.Count = 0 Then QueueCodes(True)
        Dim code As Integer = Pending.Dequeue()
        Return String.Join(" ", p, s, heater, SampleNumber, code, CodeData(code, p, s, heater))
    End Function

    ' A regular round carries the status codes; after a command, its echo and the whole block.
    Sub QueueCodes(status As Boolean)
        Pending.Clear()
        If status Then
            For Each code As Integer In {8, 10, 11, 15, 110, 111, 112, 113, 121, 122}
                If code <> 15 OrElse State = 5 Then Pending.Enqueue(code)
            Next
            Return
        End If
        For code As Integer = 101 To 104 : Pending.Enqueue(code) : Next
        For code As Integer = 130 To 161 : Pending.Enqueue(code) : Next
    End Sub

    Function CodeData(code As Integer, p As Integer, s As Integer, heater As Integer) As Integer
        Select Case code
            Case 8 : Return SampleRate
            Case 10 : Return FirmwareVersion
            Case 11 : Return State
            Case 15 : Return LockTime
            Case 101 To 104 : Return LastCommand(code - 101)
            Case 110 : Return p
            Case 111 : Return s
            Case 112 : Return heater
            Case 113 : Return State
            Case 121 : Return CInt(SampleNumber Mod 65536)
            Case 122 : Return CommandCount
            Case Else : Return Lcb(code - 130)
        End Select
    End Function

    Sub Listen(input As FileStream)
        Dim line As New Text.StringBuilder
        Do
            Dim b As Integer = input.ReadByte()
            If b < 0 Then Return
            If b = 13 OrElse b = 10 Then
                If line.Length > 0 Then Apply(line.ToString())
                line.Clear()
            Else
                line.Append(ChrW(b))
            End If
        Loop
    End Sub

    Sub Apply(line As String)
        Console.WriteLine("received " & line)
        Dim fields As String() = line.Split(":"c)
        Dim values(3) As Integer
        If fields.Length <> 5 OrElse fields(4) <> "*" Then Return
        For i As Integer = 0 To 3
            If Not Integer.TryParse(fields(i), values(i)) Then Return
        Next
        SyncLock Gate
            Dim commandCode As Integer = values(0), p1 As Integer = values(1), p2 As Integer = values(2)
            Select Case commandCode
                Case 10 To 17, 20 To 27
                    Dim s As Integer = commandCode Mod 10
                    SetSlot(12 + s, p1)
                    Select Case s
                        Case 1 : SetSlot(5, p2)
                        Case 2, 4, 6 : SetSlot(20 + s, p2)
                        Case 3 : SetSlot(7, p2)
                        Case 5 : SetSlot(8, p2)
                    End Select
                    If commandCode >= 20 Then
                        State = s
                        If s = 5 Then LockTime = CInt(SampleNumber * 1000 \ SampleRate)
                    End If
                Case 31 : SetSlot(1, p1)
                Case 32 : SetSlot(3, p1)
                Case 33 : SetSlot(2, p1)
                Case 34 : SetSlot(4, p1)
                Case 36 To 38 : SetSlot(commandCode - 27, p1)
                Case 40 : SetSlot(29, p1) : SetSlot(30, p2)
                Case 41 : SetSlot(6, p1)
                Case 10101 : Defaults.CopyTo(Lcb, 0)
                Case 10202 : UserLcb.CopyTo(Lcb, 0)
                Case 10303 : Lcb.CopyTo(UserLcb, 0)
                Case 10505
                Case Else : Return
            End Select
            values.CopyTo(LastCommand, 0)
            CommandCount += 1
            QueueCodes(False)
        End SyncLock
    End Sub

    Sub SetSlot(slot As Integer, value As Integer)
        Lcb(slot) = Math.Max(Low(slot), Math.Min(High(slot), value))
    End Sub
End Module
