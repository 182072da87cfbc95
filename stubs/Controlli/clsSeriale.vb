' Stand-in for the Controlli library's serial port, which cannot be had. The port is opened as a
' file after its line settings are applied with stty, so that real ports and pseudo-terminals
' behave alike under Mono.
Imports System.IO
Imports System.IO.Ports

Public Class clsSeriale
    Private stream As FileStream
    Private readTimeout As Integer

    Public Function Get_Serial() As String()
        Return SerialPort.GetPortNames()
    End Function

    Public Sub Serial_Open(ByVal port As String, ByVal baud As Integer, ByVal parity As Parity, ByVal dataBits As Integer,
                           ByVal stopBits As StopBits, ByVal readTimeoutMs As Integer, ByVal handshake As Handshake)
        Dim args As String = String.Format("-F {0} {1} cs{2} {3} {4} {5} raw -echo min 0 time 0", port, baud, dataBits,
            If(stopBits = StopBits.Two, "cstopb", "-cstopb"), If(parity = Parity.None, "-parenb", "parenb"),
            If(parity = Parity.Odd, "parodd", "-parodd"))
        Dim p As New ProcessStartInfo("stty", args) With {.UseShellExecute = False, .RedirectStandardError = True}
        Using pr As Process = Process.Start(p)
            Dim err As String = pr.StandardError.ReadToEnd()
            pr.WaitForExit()
            If pr.ExitCode <> 0 Then Throw New IOException(err)
        End Using
        stream = New FileStream(port, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        readTimeout = readTimeoutMs
    End Sub

    Public Function Serial_isOpen() As Boolean
        Return stream IsNot Nothing
    End Function

    Public Sub Serial_Close()
        If stream IsNot Nothing Then stream.Close()
        stream = Nothing
    End Sub

    Public Sub Serial_Write(ByVal data() As Byte)
        stream.Write(data, 0, data.Length)
        stream.Flush()
    End Sub

    ''' <summary>
    ''' Reads until count bytes have come or timeoutMs (the port's read timeout when negative) has
    ''' passed; returns what came.
    ''' </summary>
    Public Function Serial_Read(ByVal count As Integer, Optional ByVal timeoutMs As Integer = -1) As Byte()
        Dim buf(count - 1) As Byte
        Dim n As Integer = 0
        Dim sw As Stopwatch = Stopwatch.StartNew()
        If timeoutMs < 0 Then timeoutMs = readTimeout
        While n < count
            Dim r As Integer = stream.Read(buf, n, count - n)
            n += r
            If r = 0 Then
                If sw.ElapsedMilliseconds >= timeoutMs Then Exit While
                Threading.Thread.Sleep(2)
            End If
        End While
        ReDim Preserve buf(n - 1)
        Return buf
    End Function

    ''' <summary>Drops whatever has come and not been read.</summary>
    Public Sub Serial_Discard()
        Dim buf(255) As Byte
        While stream.Read(buf, 0, buf.Length) > 0
        End While
    End Sub
End Class
