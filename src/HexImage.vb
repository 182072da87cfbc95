''' <summary>
''' The firmware image read from an Intel HEX file. The flash is 64 KB in 128 pages of 512 bytes;
''' the bootloader keeps the first 8 pages and the application lies from &amp;H1000 up. The
''' firmware number is the 16-bit word, low byte first, at &amp;H1010.
''' </summary>
Public Class HexImage
    Public Enum FileOpenResult
        ReadError
        DataWithinApplicationAreas
        DataOutsideApplicationAreas
    End Enum

    Public Const FlashSize As Integer = &H10000
    Public Const PageSize As Integer = 512
    Public Const AppStart As Integer = &H1000
    Public Const FwCodeAddr As Integer = &H1010

    Public Memory(FlashSize - 1) As Byte
    Public AppFWstartAddr As UInteger
    Public AppFWendAddr As UInteger
    Public AppFWcode As Integer
    Private progress As Integer

    Public ReadOnly Property AppFWbuild As Integer
        Get
            Return AppFWcode
        End Get
    End Property

    Public Function getProgress() As Integer
        Return progress
    End Function

    Public Function OpenHexFile(ByVal dialog As FileDialog) As FileOpenResult
        Dim outside As Boolean = False
        progress = 0
        ' Every byte starts as &HFF, so addresses the file does not cover read as erased flash.
        For i As Integer = 0 To FlashSize - 1
            Memory(i) = &HFF
        Next
        ' Start is set above any valid address and end to 0, so the Min and Max below can only
        ' narrow them. The end is exclusive.
        AppFWstartAddr = FlashSize
        AppFWendAddr = 0
        Try
            Dim lines() As String = IO.File.ReadAllLines(dialog.FileName)
            Dim base As Integer = 0
            For n As Integer = 0 To lines.Length - 1
                Dim l As String = lines(n).Trim()
                ' Percent of lines seen, counting blank ones. Example: index 2 of 8 lines gives
                ' 3*100\8 = 37.
                progress = (n + 1) * 100 \ lines.Length
                If l = "" Then Continue For
                ' A record is a colon plus hex pairs, so its length must be odd. 11 characters
                ' hold the 5 bytes every record needs.
                If Not l.StartsWith(":") OrElse l.Length Mod 2 = 0 OrElse l.Length < 11 Then Return FileOpenResult.ReadError
                Dim b(l.Length \ 2 - 1) As Byte
                Dim sum As Integer = 0
                For k As Integer = 0 To b.Length - 1
                    b(k) = Convert.ToByte(l.Substring(1 + 2 * k, 2), 16)
                    sum += b(k)
                Next
                ' The count byte, two address bytes, the type byte and the checksum make the 5
                ' extra bytes. All bytes, checksum included, must sum to 0 modulo 256.
                If b.Length <> b(0) + 5 OrElse (sum And &HFF) <> 0 Then Return FileOpenResult.ReadError
                Dim addr As Integer = b(1) * 256 + b(2)
                Select Case b(3)
                    Case 0
                        For k As Integer = 0 To b(0) - 1
                            Dim a As Integer = base + addr + k
                            ' Bytes below &H1000 or past the flash are dropped but flagged for the
                            ' result.
                            If a < AppStart OrElse a >= FlashSize Then
                                outside = True
                            Else
                                Memory(a) = b(4 + k)
                                AppFWstartAddr = Math.Min(AppFWstartAddr, a)
                                AppFWendAddr = Math.Max(AppFWendAddr, a + 1)
                            End If
                        Next
                    Case 1
                        Exit For
                    Case 2
                        ' The segment base is the value times 16. Example: &H1000 gives &H10000.
                        base = (b(4) * 256 + b(5)) * 16
                    Case 4
                        base = (b(4) * 256 + b(5)) << 16
                End Select
            Next
        Catch ex As Exception
            Return FileOpenResult.ReadError
        End Try
        progress = 100
        ' If the file leaves &H1010 unset, this reads 65535.
        AppFWcode = Memory(FwCodeAddr) + 256 * Memory(FwCodeAddr + 1)
        ' Any dropped byte, or no byte in range, gives this result even though in-range bytes were
        ' loaded.
        If outside OrElse AppFWendAddr = 0 Then Return FileOpenResult.DataOutsideApplicationAreas
        Return FileOpenResult.DataWithinApplicationAreas
    End Function
End Class
