Imports Controlli

''' <summary>
''' Talks to the ZLINK1 bootloader. Every request and answer is one frame:
'''   &amp;HA5, command, length, length data bytes, checksum
''' where the checksum makes command + length + data add up to 0 (mod 256). The answer carries the
''' command of its request; a refused request is answered with the command Or &amp;H80.
'''   &amp;H01 check         -> no data
'''   &amp;H02 info          -> firmware number, high byte first, or no data when none is installed
'''   &amp;H03 erase page p   -> p
'''   &amp;H04 write addr(2), up to 32 bytes -> addr(2)
'''   &amp;H05 reset         -> no data, then the application starts
'''   &amp;H06 Modbus enable -> no data, then the application starts
''' Erase and write go on request by request from ResponseTimeoutCheck, which also resends a
''' request whose answer is late and gives up after three tries.
''' </summary>
Public Class SerialCommandProcessor
    Private Const CmdCheck As Byte = &H1, CmdInfo As Byte = &H2, CmdErase As Byte = &H3
    Private Const CmdWrite As Byte = &H4, CmdReset As Byte = &H5, CmdModbusEnable As Byte = &H6
    Private Const AnswerTimeout As Integer = 500, Tries As Integer = 3, Chunk As Integer = 32

    Public PortName As String
    Private com As New clsSeriale
    Private image As HexImage
    Private pending() As Byte
    Private sentAt As New Stopwatch
    Private sent As Integer
    Private deletingRegister As Integer
    Private deletedAll As Boolean
    Private thisRegister As Integer
    Private updated As Boolean

    Public Sub New(ByVal img As HexImage)
        image = img
    End Sub

    Public Sub PortOpen()
        com.Serial_Open(PortName, 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.Two, AnswerTimeout, IO.Ports.Handshake.None)
    End Sub

    Public Sub portClose()
        If com.Serial_isOpen() Then com.Serial_Close()
    End Sub

    Public Sub CloseSerialPort()
        FinishPriorPendingRequest()
        portClose()
    End Sub

    Public Sub FinishPriorPendingRequest()
        pending = Nothing
    End Sub

    Public Function CheckBL() As Boolean
        Return Exchange(CmdCheck) IsNot Nothing
    End Function

    Public Sub GetInfo()
        Send(CmdInfo)
    End Sub

    ''' <summary>The answer to GetInfo: the firmware number, "" when none is installed, "65535" (&amp;HFFFF) when no answer came.</summary>
    Public Function getOutput() As String
        Dim answer() As Byte = WaitAnswer()
        If answer Is Nothing Then Return String.Format("{0}", &HFFFF)
        If answer.Length < 3 Then Return ""
        Return String.Format("{0}", answer(1) * 256 + answer(2))
    End Function

    Public Sub DeleteAll()
        deletedAll = False
        deletingRegister = HexImage.AppStart \ HexImage.PageSize
        Send(CmdErase, CByte(deletingRegister))
    End Sub

    Public Function getDeletedAllPages() As Boolean
        Return deletedAll
    End Function

    Public Function getdeletingRegister() As Integer
        Return deletingRegister
    End Function

    Public Sub UpdateFirmware()
        updated = False
        thisRegister = image.AppFWstartAddr
        SendChunk()
    End Sub

    Public Function UpdateAppFW() As Boolean
        Return updated
    End Function

    Public Function getthisRegister() As Integer
        Return thisRegister
    End Function

    Public Sub SendResetMCU()
        Exchange(CmdReset)
    End Sub

    Public Sub SendModbusEnable()
        Send(CmdModbusEnable)
    End Sub

    Public Sub ResponseTimeoutCheck()
        Dim sw As Stopwatch = Stopwatch.StartNew()
        While pending IsNot Nothing AndAlso com.Serial_isOpen() AndAlso sw.ElapsedMilliseconds < 80
            Dim answer() As Byte = Poll(10)
            If answer IsNot Nothing Then Advance(answer)
        End While
    End Sub

    ''' <summary>
    ''' Waits up to timeoutMs for the answer to the pending request and returns it; when none came,
    ''' resends the request if it is late, or drops it after the last try, and returns Nothing.
    ''' </summary>
    Private Function Poll(ByVal timeoutMs As Integer) As Byte()
        Dim answer() As Byte = ReadFrame(timeoutMs)
        If answer IsNot Nothing AndAlso answer(0) = pending(1) Then
            pending = Nothing
            Return answer
        End If
        If sentAt.ElapsedMilliseconds > AnswerTimeout Then
            If sent >= Tries Then pending = Nothing Else Resend()
        End If
        Return Nothing
    End Function

    ''' <summary>Sends the next erase or write request after an answer, or marks the end.</summary>
    Private Sub Advance(ByVal answer() As Byte)
        If answer(0) = CmdErase Then
            deletingRegister += 1
            If deletingRegister = HexImage.FlashSize \ HexImage.PageSize Then
                deletedAll = True
            Else
                Send(CmdErase, CByte(deletingRegister))
            End If
        ElseIf answer(0) = CmdWrite Then
            thisRegister += Chunk
            If thisRegister >= image.AppFWendAddr Then
                updated = True
            Else
                SendChunk()
            End If
        End If
    End Sub

    Private Sub SendChunk()
        Dim data As New List(Of Byte) From {CByte(thisRegister >> 8), CByte(thisRegister And &HFF)}
        For a As Integer = thisRegister To Math.Min(thisRegister + Chunk, image.AppFWendAddr) - 1
            data.Add(image.Memory(a))
        Next
        Send(CmdWrite, data.ToArray())
    End Sub

    Private Sub Send(ByVal cmd As Byte, ByVal ParamArray data() As Byte)
        Dim f As New List(Of Byte) From {&HA5, cmd, CByte(data.Length)}
        f.AddRange(data)
        Dim sum As Integer = 0
        For i As Integer = 1 To f.Count - 1
            sum += f(i)
        Next
        f.Add(CByte((256 - (sum And &HFF)) And &HFF))
        pending = f.ToArray()
        sent = 0
        Resend()
    End Sub

    Private Sub Resend()
        com.Serial_Discard()
        com.Serial_Write(pending)
        sent += 1
        sentAt.Restart()
    End Sub

    ''' <summary>Waits for the answer to the pending request, resending it when late.</summary>
    Private Function WaitAnswer() As Byte()
        While pending IsNot Nothing
            Dim answer() As Byte = Poll(AnswerTimeout)
            If answer IsNot Nothing Then Return answer
        End While
        Return Nothing
    End Function

    Private Function Exchange(ByVal cmd As Byte) As Byte()
        Send(cmd)
        Return WaitAnswer()
    End Function

    ''' <summary>Reads one frame: command then data, or Nothing when none came or its checksum is wrong.</summary>
    Private Function ReadFrame(ByVal timeoutMs As Integer) As Byte()
        Dim b() As Byte = com.Serial_Read(1, timeoutMs)
        If b.Length = 0 OrElse b(0) <> &HA5 Then Return Nothing
        Dim head() As Byte = com.Serial_Read(2)
        If head.Length < 2 Then Return Nothing
        Dim rest() As Byte = com.Serial_Read(head(1) + 1)
        If rest.Length < head(1) + 1 Then Return Nothing
        Dim sum As Integer = head(0) + head(1)
        For Each x As Byte In rest
            sum += x
        Next
        If (sum And &HFF) <> 0 Then Return Nothing
        Dim frame(head(1)) As Byte
        frame(0) = head(0)
        Array.Copy(rest, 0, frame, 1, head(1))
        Return frame
    End Function
End Class
