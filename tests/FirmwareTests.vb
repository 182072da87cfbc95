Imports System.IO

Public Class FirmwareTests
    ''' <summary>
    ''' Writes zlink1.hex with image from address start (the application area begins at &amp;H1000),
    ''' holding firmware number fw at start + &amp;H10; with corrupt set, one record's checksum is wrong.
    ''' </summary>
    Private Shared Function HexFile(ByVal fw As Integer, ByVal image() As Byte, Optional ByVal corrupt As Boolean = False, Optional ByVal start As Integer = &H1000) As String
        ' Each call writes into its own random temporary folder, so the files of one test never
        ' overwrite each other even though all are named zlink1.hex.
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        ' The image is filled in place with (a * 7) And &HFF, so the caller's array then holds
        ' exactly the bytes the flash must contain; for example, offset 40 gets 280 And 255 = 24.
        For a As Integer = 0 To image.Length - 1
            image(a) = CByte((a * 7) And &HFF)
        Next
        ' The firmware number is stored low byte first: 321 is &H141, so offset &H10 gets &H41 and
        ' offset &H11 gets &H01.
        image(&H10) = CByte(fw And &HFF)
        image(&H11) = CByte(fw >> 8)
        Dim lines As New List(Of String)
        For a As Integer = 0 To image.Length - 1 Step 16
            ' Each data record holds 16 bytes, a big-endian 16-bit address and record type 0. The
            ' CByte casts need start + a below &H10000; this holds for the &HC000-byte image from
            ' &H1000, whose last record is at &HCFF0.
            Dim rec As New List(Of Byte) From {16, CByte((start + a) >> 8), CByte((start + a) And &HFF), 0}
            rec.AddRange(image.Skip(a).Take(16))
            Dim sum As Integer = rec.Sum(Function(b) CInt(b))
            ' The checksum is the two's complement of the byte sum, so a sum whose low byte is
            ' &H34 gives &HCC. With corrupt set, only the record at offset 64 (the fifth) gets 1
            ' added.
            rec.Add(CByte((256 - (sum And &HFF) + If(corrupt AndAlso a = 64, 1, 0)) And &HFF))
            lines.Add(":" & String.Concat(rec.Select(Function(b) b.ToString("X2"))))
        Next
        ' End-of-file record that closes the Intel HEX file.
        lines.Add(":00000001FF")
        Dim file As String = Path.Combine(dir, "zlink1.hex")
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ''' <summary>Connected, page 7 "upgrade": page 14 with the firmware of the device.</summary>
    Private Shared Sub ToUpgrade(ByVal f As Procedura_guidata)
        Ui.Connect(f)
        f.btnUpgrade.PerformClick()
        Assert.Equal(14, Ui.Page(f))
    End Sub

    <Fact>
    Public Sub UpdateSendsTheImageAndTheDeviceRunsIt()
        Dim flash As String = Path.GetTempFileName()
        ' An upper bound of &HBFFF gives &HC000 bytes of image.
        Dim image(&HBFFF) As Byte
        Dim bad As String = HexFile(321, image, True)
        ' Starting at &H800 puts the image below the application area, and the loop below expects
        ' this file to be refused just like the corrupt one.
        Dim outside As String = HexFile(321, image, start:=&H800)
        Dim good As String = HexFile(321, image)
        Using d As New Device($"--fw 100 --flash {flash}")
            Dim f As Procedura_guidata = Ui.Start()
            Try
                ToUpgrade(f)
                Assert.Equal("100", f.txtFWVersion.Text)
                For Each refused As String In {bad, outside}
                    Ui.Run(Sub() f.btnSelectFWUpdate.PerformClick(), refused)
                    Assert.False(f.btnSendUpdateFw.Enabled)
                Next
                Ui.Run(Sub() f.btnSelectFWUpdate.PerformClick(), good)
                Assert.Equal("321", f.txtFwCode.Text)
                Assert.True(f.btnSendUpdateFw.Enabled)

                ' bar keeps the highest progress value seen on any poll, not only the last one.
                Dim bar As Integer = 0
                Dim shown As List(Of String) = Ui.Until(Sub() f.btnSendUpdateFw.PerformClick(), Function()
                                                                                                    bar = Math.Max(bar, f.barUpdate.Value)
                                                                                                    ' The update counts as finished once file selection
                                                                                                    ' is enabled again.
                                                                                                    Return f.btnSelectFWUpdate.Enabled
                                                                                                End Function)
                Assert.Equal({My.Resources.UpdateWarn, My.Resources.UpdateOk}, shown)
                Assert.InRange(bar, 31, 100)
                ' The flash file is compared from &H1000 on, so the image must land at the
                ' addresses its records name.
                Assert.Equal(image, IO.File.ReadAllBytes(flash).Skip(&H1000).Take(image.Length))

                f.ButtonHome.PerformClick()
                ' Reconnecting reads the firmware number again, which now comes from the sent
                ' image.
                Ui.Connect(f)
                Assert.Equal(My.Resources.StConnesso & " FW:321", f.txtStato.Text)
            Finally
                Ui.Close(f)
            End Try
        End Using
    End Sub

    ''' <summary>A send that the port leaves unanswered, from the application and from the bootloader: an error, and the page stays usable.</summary>
    <Fact>
    Public Sub UnansweredUpdateLeavesThePageUsable()
        Dim good As String = HexFile(321, New Byte(1023) {})
        Using d As New Device()
            Dim f As Procedura_guidata = Ui.Start()
            Try
                ' The first pass reaches page 14 through upgrade from the application, the second
                ' by connecting while the device is in the bootloader; each pass starts from Home.
                For Each bootloader As Boolean In {False, True}
                    f.ButtonHome.PerformClick()
                    If bootloader Then
                        d.Write(1, 100, 5)
                        Ui.Connect(f)
                    Else
                        ToUpgrade(f)
                    End If
                    ' Changing the port after connecting sends the update to a port that nothing
                    ' answers.
                    f.cmbModbusCom.SelectedItem = "/dev/ttyS0"
                    Ui.Run(Sub() f.btnSelectFWUpdate.PerformClick(), good)
                    Assert.Equal({My.Resources.UpdateWarn, My.Resources.Errore}, Ui.Run(Sub() f.btnSendUpdateFw.PerformClick()))
                    ' After the error the four navigation and update buttons are enabled again,
                    ' while Timer5 and Timer6 are stopped.
                    Assert.Equal({True, True, True, True, False, False}, {f.ButtonHome.Enabled, f.btnIndietro.Enabled, f.btnSelectFWUpdate.Enabled, f.btnSendUpdateFw.Enabled, f.Timer5.Enabled, f.Timer6.Enabled})
                Next
            Finally
                Ui.Close(f)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub StopEndsTheUpdateAsFailed()
        Dim image(1023) As Byte
        Dim good As String = HexFile(321, image)
        Using d As New Device()
            Dim f As Procedura_guidata = Ui.Start()
            Try
                ToUpgrade(f)
                Ui.Run(Sub() f.btnSelectFWUpdate.PerformClick(), good)
                Dim shown As List(Of String) = Ui.Until(Sub() f.btnSendUpdateFw.PerformClick(), Function()
                                                                                                    ' stopUpdate is clicked on the first poll that finds
                                                                                                    ' it visible. The wait ends when selection is
                                                                                                    ' enabled again, and the only message allowed after
                                                                                                    ' UpdateWarn is UpdateFail.
                                                                                                    If f.stopUpdate.Visible Then f.stopUpdate.PerformClick()
                                                                                                    Return f.btnSelectFWUpdate.Enabled
                                                                                                End Function)
                Assert.Equal({My.Resources.UpdateWarn, My.Resources.UpdateFail}, shown)
            Finally
                Ui.Close(f)
            End Try
        End Using
    End Sub
End Class
