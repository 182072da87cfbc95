''' <summary>
''' Drives the test page against a Device started with preset status values. It checks the rows,
''' their fault lights and the two counters, then clears the counters and confirms the result in the
''' device's registers.
''' </summary>
Public Class TestPageTests
    ''' <summary>
    ''' A digital channel with a read fault and an analog one (16 bit signed, scale -100..100) with a
    ''' write fault: page 10 lists both with their lights and the two counters; "clear" zeroes them.
    ''' </summary>
    <Fact>
    Public Sub TestPageShowsFaultsAndClearsTheCounters()
        Using d As New Device("--fw 100 --status 4,9,256,0,2,0,0,0,0,0")
            d.Write(1, 1000, 256, 0, 0, 0, 0, 0)
            ' The first and last written character codes come back as the source and destination
            ' names "i" and "o"; the write at 10360 gives "a" and "b" the same way.
            d.Write(1, 10000, Asc("i"), 0, 0, 0, 0, 0, 0, 0, 0, Asc("o"))
            d.Write(1, 2000, &H241, 0, 0, 0, 0, &HFFFF, &HFF9C, 0, 100, 0, 0, 0, 0, 0, 0)
            d.Write(1, 10360, Asc("a"), 0, 0, 0, 0, 0, 0, 0, 0, Asc("b"))
            Dim f As Procedura_guidata = Ui.Start()
            Try
                f.btnStartTest.PerformClick()
                Assert.Equal(16, Ui.Page(f))
                ' Page 10 fills in only as messages are pumped, so Until waits for the read
                ' counter to show 4.
                Ui.Until(Sub() f.btnAvanti.PerformClick(), Function() f.txtTestCntFailRead.Text = "4", ms:=15000)
                Assert.Equal(10, Ui.Page(f))
                Assert.Equal("9", f.txtTestCntFailWrite.Text)
                Dim rows As List(Of ucZLINKstatItem) = f.UcZLINKstatList1.Controls.OfType(Of ucZLINKstatItem).ToList()
                Assert.Equal({"i o", "a b"}, rows.Select(Function(r) r.txtSrg.Text & " " & r.txtDst.Text))
                Assert.Equal({Color.Red, Color.Green, Color.Green, Color.Red},
                             {rows(0).pnlFailRead.BackColor, rows(0).pnlFailWrite.BackColor, rows(1).pnlFailRead.BackColor, rows(1).pnlFailWrite.BackColor})

                f.btnTestAzzeraCntFailRead.PerformClick()
                ' Registers 200 and 201 hold the read and write counters, and each clear button
                ' zeroes only its own register.
                Assert.Equal({0, 9}, d.Read(1, 200, 2))
                f.btnTestAzzeraCntFailWrite.PerformClick()
                Assert.Equal({0, 0}, d.Read(1, 200, 2))
                ' The window shows the cleared write counter only after pumping messages, so this
                ' Until with a no-op act just waits for it.
                Ui.Until(Sub() Return, Function() f.txtTestCntFailWrite.Text = "0", ms:=5000)
                Assert.Equal("0", f.txtTestCntFailRead.Text)

                f.ButtonHome.PerformClick()
                ' Going Home also stops Timer8.
                Assert.False(f.Timer8.Enabled)
            Finally
                Ui.Close(f)
            End Try
        End Using
    End Sub
End Class
