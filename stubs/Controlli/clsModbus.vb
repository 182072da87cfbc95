' Stand-in for the Controlli library's Modbus RTU master, which cannot be had: functions 3, 6 and
' 16 with CRC-16. Every call returns an empty array when no valid answer comes after nRetry retries.
Public Class clsModbus
    Private ser As clsSeriale

    Public Property Address As Integer
    Public Property nRetry As Integer
    Public Property Timeout As Integer

    Public Sub Modbus_setSerial(ByVal s As clsSeriale)
        ser = s
    End Sub

    Public Function Read_Holding_Registers(ByVal start As Integer, ByVal count As Integer) As Integer()
        Dim answer() As Byte = Transact(Request(3, start, count, Nothing), 3 + 2 * count)
        Dim values(If(answer.Length = 0, -1, count - 1)) As Integer
        For i As Integer = 0 To values.Length - 1
            values(i) = answer(3 + 2 * i) * 256 + answer(4 + 2 * i)
        Next
        Return values
    End Function

    Public Function Write_Single_Register(ByVal register As Integer, ByVal value As Integer) As Integer()
        Return Echo(Transact(Request(6, register, value, Nothing), 6))
    End Function

    Public Function Write_Multiple_Register(ByVal start As Integer, ByVal count As Integer, ByVal values() As Integer) As Integer()
        Return Echo(Transact(Request(16, start, count, values), 6))
    End Function

    ''' <summary>The two words a write answer echoes (register and value or count).</summary>
    Private Function Echo(ByVal answer() As Byte) As Integer()
        If answer.Length = 0 Then Return New Integer() {}
        Return New Integer() {answer(2) * 256 + answer(3), answer(4) * 256 + answer(5)}
    End Function

    Private Function Request(ByVal fn As Byte, ByVal first As Integer, ByVal second As Integer, ByVal values() As Integer) As List(Of Byte)
        Dim f As New List(Of Byte) From {CByte(Address), fn, CByte((first >> 8) And &HFF), CByte(first And &HFF),
                                         CByte((second >> 8) And &HFF), CByte(second And &HFF)}
        If values IsNot Nothing Then
            f.Add(CByte(2 * second))
            For i As Integer = 0 To second - 1
                f.Add(CByte((values(i) >> 8) And &HFF))
                f.Add(CByte(values(i) And &HFF))
            Next
        End If
        Return f
    End Function

    ''' <summary>
    ''' Sends the frame and returns the answer without its CRC, or an empty array after the retries.
    ''' bodyLength is the length of a normal answer without CRC.
    ''' </summary>
    Private Function Transact(ByVal frame As List(Of Byte), ByVal bodyLength As Integer) As Byte()
        Dim crc As Integer = Crc16(frame, frame.Count)
        frame.Add(CByte(crc And &HFF))
        frame.Add(CByte(crc >> 8))
        For attempt As Integer = 0 To nRetry
            ser.Serial_Discard()
            ser.Serial_Write(frame.ToArray())
            Dim head As New List(Of Byte)(ser.Serial_Read(5, Timeout))
            If head.Count = 5 AndAlso head(0) = frame(0) AndAlso head(1) = frame(1) Then
                head.AddRange(ser.Serial_Read(bodyLength - 3, Timeout))
                If head.Count = bodyLength + 2 AndAlso Crc16(head, bodyLength) = head(bodyLength) + 256 * head(bodyLength + 1) Then
                    Return head.GetRange(0, bodyLength).ToArray()
                End If
            End If
        Next
        Return New Byte() {}
    End Function

    Public Shared Function Crc16(ByVal data As IList(Of Byte), ByVal length As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To length - 1
            crc = crc Xor data(i)
            For b As Integer = 1 To 8
                crc = If((crc And 1) <> 0, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        Return crc
    End Function
End Class
