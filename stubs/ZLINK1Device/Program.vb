' Stand-in for a ZLINK1 gateway (the device is not rebuilt). It talks on its standard input and
' output, which socat joins to a pseudo-terminal:
'   socat pty,raw,echo=0,link=/dev/ttyUSB0 EXEC:"mono ZLINK1Device.exe --fw 100"
' Options: --fw N (firmware number), --status v0,...,v9 (registers 200-209 of address 1),
' --log FILE (the log of the requests it answers; standard error without it),
' --flash FILE (where the flash is written when the bootloader resets).
' Modbus RTU (functions 3, 6, 16) at addresses 254 and 1; command 5 on register 100 switches to
' the bootloader, which answers the frames described in src/SerialCommandProcessor.vb.
Imports System.Collections.Concurrent
Imports System.IO

''' <summary>
''' A background thread copies each byte of standard input into a blocking queue and marks it
''' complete when input ends, which ends the main loop. The loop grows a frame one byte at a time
''' and asks the length function of the current mode (Modbus or bootloader) for its size. It drops
''' the frame on -1 and answers it once it is complete. The register maps per address, the flash
''' image and the bootloader flag are module state shared by these steps. A Modbus write covering
''' register 100 of address 1 runs that command. Bootloader commands 5 and 6 return to Modbus,
''' publish the flashed firmware number and write the flash file.
''' </summary>
Module Program
    Private input As New BlockingCollection(Of Byte)
    Private output As Stream = Console.OpenStandardOutput()
    Private log As TextWriter = Console.Error
    Private regs As New Dictionary(Of Integer, Dictionary(Of Integer, Integer))
    Private flash(&HFFFF) As Byte
    Private flashFile As String
    Private bootloader As Boolean

    Sub Main(ByVal args() As String)
        Dim fw As Integer = 100
        Dim status(9) As Integer
        For i As Integer = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--fw" : fw = CInt(args(i + 1))
                Case "--status" : status = Array.ConvertAll(args(i + 1).Split(","c), Function(s) CInt(s))
                Case "--log" : log = New StreamWriter(args(i + 1), True) With {.AutoFlush = True}
                Case "--flash" : flashFile = args(i + 1)
            End Select
        Next
        Dim gw As New Dictionary(Of Integer, Integer)
        Dim init() As Integer = {&H1113, &H2704, &H204, &H3, &H101, &H1004, 1027, 8, 0, 0, 0, 0, 53456}
        For r As Integer = 0 To 12
            gw(r) = init(r)
        Next
        regs(254) = gw
        Dim io As New Dictionary(Of Integer, Integer) From {{0, Asc("S") * 256}, {1, fw}, {2, 512}, {3, 2000}, {4, 500}, {5, 3}, {100, 0}}
        For r As Integer = 0 To 9
            io(200 + r) = If(r < status.Length, status(r), 0)
        Next
        regs(1) = io
        ClearChannels()
        For a As Integer = 0 To flash.Length - 1
            flash(a) = &HFF
        Next
        flash(&H1010) = CByte(fw And &HFF)
        flash(&H1011) = CByte(fw >> 8)

        Dim reader As New Threading.Thread(AddressOf ReadInput) With {.IsBackground = True}
        reader.Start()
        Dim frame As New List(Of Byte)
        Dim b As Byte
        While Not input.IsCompleted
            ' A pause of 50 ms ends a partial frame, which is dropped.
            If Not input.TryTake(b, 50) Then
                frame.Clear()
                Continue While
            End If
            frame.Add(b)
            Dim length As Integer = If(bootloader, BootFrameLength(frame), ModbusFrameLength(frame))
            If length < 0 Then
                frame.Clear()
            ElseIf frame.Count = length Then
                If bootloader Then BootAnswer(frame) Else ModbusAnswer(frame)
                frame.Clear()
            End If
        End While
    End Sub

    Private Sub ReadInput()
        Dim s As Stream = Console.OpenStandardInput()
        Dim buf(255) As Byte
        Dim n As Integer = s.Read(buf, 0, buf.Length)
        While n > 0
            For i As Integer = 0 To n - 1
                input.Add(buf(i))
            Next
            n = s.Read(buf, 0, buf.Length)
        End While
        input.CompleteAdding()
    End Sub

    ''' <summary>Zeroes the digital and analog tables and their names.</summary>
    Private Sub ClearChannels()
        Dim io As Dictionary(Of Integer, Integer) = regs(1)
        For r As Integer = 1000 To 1000 + 20 * 6 - 1
            io(r) = 0
        Next
        For r As Integer = 2000 To 2000 + 50 * 15 - 1
            io(r) = 0
        Next
        For r As Integer = 10000 To 10360 + 50 * 18 - 1
            io(r) = 0
        Next
    End Sub

    ''' <summary>The length of the Modbus frame begun in f, 0 while unknown, -1 for an unknown function.</summary>
    Private Function ModbusFrameLength(ByVal f As List(Of Byte)) As Integer
        If f.Count < 2 Then Return 0
        If f(1) = 3 OrElse f(1) = 6 Then Return 8
        If f(1) <> 16 Then Return -1
        If f.Count < 7 Then Return 0
        Return 9 + f(6)
    End Function

    Private Sub ModbusAnswer(ByVal f As List(Of Byte))
        Dim crc As Integer = Controlli.clsModbus.Crc16(f, f.Count - 2)
        If crc <> f(f.Count - 2) + 256 * f(f.Count - 1) OrElse Not regs.ContainsKey(f(0)) Then Return
        Dim map As Dictionary(Of Integer, Integer) = regs(f(0))
        Dim first As Integer = f(2) * 256 + f(3)
        Dim second As Integer = f(4) * 256 + f(5)
        Dim count As Integer = If(f(1) = 6, 1, second)
        Dim answer As New List(Of Byte) From {f(0), f(1)}
        For r As Integer = first To first + count - 1
            If Not map.ContainsKey(r) Then
                log.WriteLine("addr={0} fn={1} reg={2} n={3}: exception 2", f(0), f(1), first, count)
                Send(New List(Of Byte) From {f(0), CByte(f(1) Or &H80), 2})
                Return
            End If
        Next
        Dim values As New List(Of Integer)
        If f(1) = 3 Then
            answer.Add(CByte(2 * count))
            For r As Integer = first To first + count - 1
                values.Add(map(r))
                answer.Add(CByte(map(r) >> 8))
                answer.Add(CByte(map(r) And &HFF))
            Next
        Else
            For i As Integer = 0 To count - 1
                values.Add(If(f(1) = 6, second, f(7 + 2 * i) * 256 + f(8 + 2 * i)))
                map(first + i) = values(i)
            Next
            answer.AddRange(f.GetRange(2, 4))
        End If
        log.WriteLine("addr={0} fn={1} reg={2} n={3} values={4}", f(0), f(1), first, count, String.Join(",", values))
        Send(answer)
        If f(0) = 1 AndAlso f(1) <> 3 AndAlso first <= 100 AndAlso first + count > 100 Then Command(map(100))
    End Sub

    Private Sub Command(ByVal c As Integer)
        Select Case c
            Case 2 : ClearChannels()
            Case 7 : regs(1)(200) = 0
            Case 8 : regs(1)(201) = 0
            Case 5 : bootloader = True
        End Select
        log.WriteLine("command {0}{1}", c, If(bootloader, ": bootloader", ""))
    End Sub

    Private Sub Send(ByVal frame As List(Of Byte))
        If Not bootloader Then
            Dim crc As Integer = Controlli.clsModbus.Crc16(frame, frame.Count)
            frame.Add(CByte(crc And &HFF))
            frame.Add(CByte(crc >> 8))
        End If
        output.Write(frame.ToArray(), 0, frame.Count)
        output.Flush()
    End Sub

    ''' <summary>The length of the bootloader frame begun in f: &amp;HA5, command, length, data, checksum.</summary>
    Private Function BootFrameLength(ByVal f As List(Of Byte)) As Integer
        If f(0) <> &HA5 Then Return -1
        If f.Count < 3 Then Return 0
        Return 4 + f(2)
    End Function

    Private Sub BootAnswer(ByVal f As List(Of Byte))
        Dim sum As Integer = 0
        For i As Integer = 1 To f.Count - 1
            sum += f(i)
        Next
        If (sum And &HFF) <> 0 Then Return
        Dim cmd As Byte = f(1)
        Dim data As List(Of Byte) = f.GetRange(3, f(2))
        Dim answer As New List(Of Byte)
        Dim ok As Boolean = True
        Select Case cmd
            Case 1
            Case 2
                If flash(&H1010) <> &HFF OrElse flash(&H1011) <> &HFF Then answer.AddRange({flash(&H1011), flash(&H1010)})
            Case 3
                ok = data(0) >= 8
                If ok Then Fill(data(0) * 512, 512)
                answer.Add(data(0))
            Case 4
                Dim addr As Integer = data(0) * 256 + data(1)
                ok = addr >= &H1000
                If ok Then data.CopyTo(2, flash, addr, data.Count - 2)
                answer.AddRange(data.GetRange(0, 2))
            Case 5, 6
            Case Else
                Return
        End Select
        log.WriteLine("bootloader command {0} data {1}{2}", cmd, data.Count, If(ok, "", ": refused"))
        Dim frame As New List(Of Byte) From {&HA5, If(ok, cmd, CByte(cmd Or &H80)), CByte(answer.Count)}
        frame.AddRange(answer)
        sum = 0
        For i As Integer = 1 To frame.Count - 1
            sum += frame(i)
        Next
        frame.Add(CByte((256 - (sum And &HFF)) And &HFF))
        Send(frame)
        If cmd >= 5 Then
            bootloader = False
            regs(1)(1) = flash(&H1010) + 256 * flash(&H1011)
            If flashFile IsNot Nothing Then File.WriteAllBytes(flashFile, flash)
            log.WriteLine("reset: firmware {0}", regs(1)(1))
        End If
    End Sub

    Private Sub Fill(ByVal start As Integer, ByVal count As Integer)
        For a As Integer = start To start + count - 1
            flash(a) = &HFF
        Next
    End Sub
End Module
