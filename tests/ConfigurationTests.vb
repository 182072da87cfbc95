Imports System.IO
Imports Controlli

''' <summary>
''' Checks a configuration built in the wizard or written by ConfigFile through save, load, send and
''' read-back; tests needing a gateway hold a Device in a Using block, so what happens after it ends
''' can be checked too.
''' </summary>
Public Class ConfigurationTests
    ''' <summary>
    ''' From page 7: new configuration, remote I/O master, network key &amp;H12345678, one digital
    ''' and one analog channel, up to page 6.
    ''' </summary>
    Public Shared Sub Prepare(ByVal f As Procedura_guidata)
        ' The network key is typed on the page after the first Next, and &H12345678 is 305419896,
        ' the figure the file and read-back tests expect.
        Ui.Run(Sub() f.btnNuovaCfg.PerformClick())
        f.cmbFunzionamento.SelectedIndex = 1
        f.ComboBoxTipoMSSL.SelectedIndex = 0
        f.btnAvanti.PerformClick()
        f.NumericUpDownChiaveRete.Value = &H12345678
        f.btnAvanti.PerformClick()
        f.btnAvanti.PerformClick()
        ' pump is type 0, address 2, register 3; lamp is type 2, address 4, register 5, bit 6,
        ' inverted; level is type 3, address 7, register 8 and valve type 2, address 9, register
        ' 10, with size index 2 and a scale of -100..100 to 0..1000.
        Ui.Run(Sub() f.btnDigAdd.PerformClick(), handler:=ChannelTests.Digital(
               Sub(io) ChannelTests.Point(io, "pump", 0, 2, 3), Sub(io) ChannelTests.Point(io, "lamp", 2, 4, 5, 6), True))
        f.btnAvanti.PerformClick()
        Ui.Run(Sub() f.btnAnaAdd.PerformClick(), handler:=ChannelTests.Analog(
               Sub(io) ChannelTests.Point(io, "level", 3, 7, 8), Sub(io) ChannelTests.Point(io, "valve", 2, 9, 10), 2, {-100, 100, 0, 1000}))
        f.btnAvanti.PerformClick()
    End Sub

    ''' <summary>Writes a .zlink1 file for a remote I/O master with the given numbers of channels.</summary>
    Public Shared Function ConfigFile(ByVal digital As Integer, ByVal analog As Integer) As String
        ' GetTempFileName creates an empty temp file; appending .zlink1 gives another, new path,
        ' which WriteAllText below creates.
        Dim file As String = Path.GetTempFileName() & ".zlink1"
        ' Starts from default.zlink1 beside the test assembly; the Replace calls only take effect
        ' if that file holds exactly those bridge entries and zero counts.
        Dim t As New Text.StringBuilder(IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "default.zlink1")).
            Replace("Bridge,0", "Remote I/O,1").Replace("Bridge master,0", "Remote I/O master,0").
            Replace("REM_IO_NDIGITALI=0", $"REM_IO_NDIGITALI={digital}").Replace("REM_IO_NANALOGICHE=0", $"REM_IO_NANALOGICHE={analog}"))
        Dim keys() As String = {"TIPO", "SRG_DISPOSITIVO", "SRG_MBTYPE", "SRG_MBADDR", "SRG_MBREG", "DST_DISPOSITIVO", "DST_MBTYPE", "DST_MBADDR", "DST_MBREG"}
        ' Every key is 0 except SRG_MBREG and DST_MBREG, which are the channel number; channel 2,
        ' for example, is named d2 and o2 with both registers 2.
        For i As Integer = 1 To digital
            t.AppendLine($"[REM_IO_DIGITALE{i}]").AppendLine($"REM_IO_DIGITALE_SRG_NOME=d{i}").AppendLine($"REM_IO_DIGITALE_DST_NOME=o{i}")
            For Each k As String In keys.Concat({"SRG_MBBIT", "DST_MBBIT", "INVERT", "FAULT"})
                t.AppendLine($"REM_IO_DIGITALE_{k}={If(k.EndsWith("MBREG"), i, 0)}")
            Next
        Next
        ' Analog channels are named a{i} and b{i}; SCALA_IN_END is 100 and the other scale ends 0,
        ' giving an input scale of 0..100.
        For i As Integer = 1 To analog
            t.AppendLine($"[REM_IO_ANALOGICA{i}]").AppendLine($"REM_IO_ANALOGICA_SRG_NOME=a{i}").AppendLine($"REM_IO_ANALOGICA_DST_NOME=b{i}")
            For Each k As String In keys.Concat({"SCALA_IN_BEGIN", "SCALA_IN_END", "SCALA_OUT_BEGIN", "SCALA_OUT_END", "FAULT"})
                t.AppendLine($"REM_IO_ANALOGICA_{k}={If(k = "SCALA_IN_END", 100, If(k.EndsWith("MBREG"), i, 0))}")
            Next
        Next
        IO.File.WriteAllText(file, t.ToString())
        Return file
    End Function

    ''' <summary>Offline, page 7, modify, load from file: page 9.</summary>
    Public Shared Function LoadFile(ByVal f As Procedura_guidata, ByVal file As String) As List(Of String)
        ' Modify and then load land on page 9; the list that Ui.Run returns is given back, and the
        ' tests expect it empty when loading succeeds.
        Ui.Offline(f)
        f.btnModCfg.PerformClick()
        Return Ui.Run(Sub() f.btnLoadFile.PerformClick(), file)
    End Function

    <Fact>
    Public Sub SendWritesTheConfigurationToTheDevice()
        Dim f As Procedura_guidata = Ui.Start()
        Try
            ' Sending is tested while the Device is alive; once the Using block has ended, sending
            ' again must show SendErr first.
            Using d As New Device()
                Ui.Connect(f)
                Prepare(f)
                Assert.Equal(6, Ui.Page(f))
                Assert.Equal({My.Resources.SendOk}, Ui.Run(Sub() f.Btn_InviaCfg.PerformClick()))
                ' The key 0x12345678 is split into high word 0x1234 and low word 0x5678, at
                ' registers 11 and 12 of address 254.
                Assert.Equal({&H1234, &H5678}, d.Read(254, 11, 2))
                ' Digital: coil 3 at address 2 to holding register 5 bit 6 at address 4, inverted.
                Assert.Equal({256, 512, 512, 2 * 256 + 4, 4, 5 * 256 + &H80}, d.Read(1, 1000, 6))
                ' The name "pump" begins in the low byte of register 10000, then runs two
                ' characters per word, high byte first; "lamp" begins in the low byte of 10009,
                ' nine words further on.
                Assert.Equal({Asc("p"), Asc("u") * 256 + Asc("m"), Asc("p") * 256}, d.Read(1, 10000, 3))
                Assert.Equal(Asc("l"), d.Read(1, 10009, 1)(0))
                ' Analog: 16 bit signed, scale -100..100 to 0..1000, negatives as two's complement words.
                Assert.Equal({&H241, 3 * 256 + 7, 7, 2 * 256 + 9, 9, &HFFFF, &HFF9C, 0, 100, 0, 0, 0, 1000}, d.Read(1, 2000, 13))
            End Using
            Dim shown As List(Of String) = Ui.Run(Sub() f.Btn_InviaCfg.PerformClick())
            Assert.Equal(My.Resources.SendErr, shown(0))
        Finally
            Ui.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub SavedConfigurationLoadsBackTheSame()
        Dim file As String = Path.GetTempFileName() & ".zlink1"
        Dim f As Procedura_guidata = Ui.Start()
        Try
            Ui.Offline(f)
            Prepare(f)
            Assert.Empty(Ui.Run(Sub() f.btnSaveCfgFile.PerformClick(), file))
            ' "305419896" is &H12345678 in decimal, and "Remote I/O,1" is the same mode text that
            ' ConfigFile substitutes.
            Assert.Equal("305419896", INI_LEGGI(file, "CONFIGURATION", "RADIO NET KEY", ""))
            Assert.Equal("Remote I/O,1", INI_LEGGI(file, "CONFIGURATION", "CONNECTION MODE", ""))
            Assert.Equal("lamp", INI_LEGGI(file, "REM_IO_DIGITALE1", "REM_IO_DIGITALE_DST_NOME", ""))
            Assert.Equal("-100", INI_LEGGI(file, "REM_IO_ANALOGICA1", "REM_IO_ANALOGICA_SCALA_IN_BEGIN", ""))
        Finally
            Ui.Close(f)
        End Try
        ' A new form loads the file saved by the closed one, so only the file carries the
        ' configuration over.
        f = Ui.Start()
        Try
            Assert.Empty(LoadFile(f, file))
            Assert.Equal(9, Ui.Page(f))
            Assert.Equal(305419896D, f.NumericUpDownChiaveRete.Value)
            Assert.Equal(1, f.cmbFunzionamento.SelectedIndex)
            Assert.Equal(My.Resources.remoteMaster, f.ComboBoxTipoMSSL.SelectedItem)
            Assert.Equal({"1 pump lamp"}, Ui.Rows(f.UcZLINKlistDigitali))
            Assert.Equal({"1 level valve"}, Ui.Rows(f.UcZLINKlistAnalogiche))
        Finally
            Ui.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub ReadFromDeviceGivesWhatWasSent()
        ' One Device serves both forms, so the second form reads back what the first sent.
        Using d As New Device()
            Dim f As Procedura_guidata = Ui.Start()
            Try
                Ui.Connect(f)
                Prepare(f)
                Ui.Run(Sub() f.Btn_InviaCfg.PerformClick())
            Finally
                Ui.Close(f)
            End Try
            f = Ui.Start()
            Try
                Ui.Connect(f)
                f.btnModCfg.PerformClick()
                Assert.Equal({My.Resources.ReadOk}, Ui.Run(Sub() f.btnLoadStrum.PerformClick()))
                Assert.Equal(9, Ui.Page(f))
                Assert.Equal(305419896D, f.NumericUpDownChiaveRete.Value)
                Assert.Equal(1, f.cmbFunzionamento.SelectedIndex)
                Assert.Equal({"1 pump lamp"}, Ui.Rows(f.UcZLINKlistDigitali))
                Assert.Equal({"1 level valve"}, Ui.Rows(f.UcZLINKlistAnalogiche))

                ' 46 analog channels, and the field-bus code 0: 2400 baud, no parity, one stop bit.
                For i As Integer = 1 To 45
                    ' Analog records lie 15 registers apart from 2000; writing &H200 into the
                    ' first word of records 1 to 45 makes the read-back show 46 channels together
                    ' with the one already sent.
                    d.Write(1, 2000 + i * 15, &H200)
                Next
                ' Code 0 goes into register 7 of address 254; Back leaves page 9 so that reading
                ' from the device can be pressed again.
                d.Write(254, 7, 0)
                f.btnIndietro.PerformClick()
                Assert.Equal({My.Resources.ReadOk}, Ui.Run(Sub() f.btnLoadStrum.PerformClick()))
                Assert.Equal(46, Ui.Rows(f.UcZLINKlistAnalogiche).Count)
                Assert.Equal({0D, 0D, 1D}, {f.ComboBoxBaudFisico.SelectedIndex, f.ComboBoxParityFisico.SelectedIndex, f.NumericUpDownBitStopFisico.Value})
            Finally
                Ui.Close(f)
            End Try
        End Using
    End Sub

    ''' <summary>Offline, a loaded file, page 9 send: the ports are searched and the device found gets it.</summary>
    <Fact>
    Public Sub OfflineSendFindsTheDevice()
        ' Two digital channels and one analog channel come from the file, with no connection made
        ' beforehand.
        Dim file As String = ConfigFile(2, 1)
        Dim f As Procedura_guidata = Ui.Start()
        Try
            Using d As New Device()
                LoadFile(f, file)
                Assert.Equal({My.Resources.SendOk}, Ui.Run(Sub() f.btnSendStrum.PerformClick()))
                Assert.Equal(9, Ui.Page(f))
                ' The status must name the firmware number 100 that this Device reports.
                Assert.Equal(My.Resources.StConnesso & " FW:100", f.txtStato.Text)
                ' Each digital channel's names take 18 words (input at 10000, output at 10009 in
                ' the send test), so 10018 holds the second channel's input name, d2, whose first
                ' character is in the low byte.
                Assert.Equal(Asc("d"), d.Read(1, 10018, 1)(0))
            End Using
            ' With the device gone, the expected outcome is a return to page 1 with a
            ' not-connected status.
            Ui.Run(Sub() f.btnSendStrum.PerformClick())
            Assert.Equal(1, Ui.Page(f))
            Assert.Equal(My.Resources.StNonConnesso, f.txtStato.Text)
        Finally
            Ui.Close(f)
        End Try
    End Sub

    ''' <summary>Full tables refuse a new channel, and deleting a row keeps the other 19 and 49 channels.</summary>
    <Fact>
    Public Sub DeletingFromFullTablesKeepsTheOthers()
        ' 20 digital and 50 analog channels are the counts at which the add buttons give the
        ' full-table messages.
        Dim file As String = ConfigFile(20, 50)
        Dim f As Procedura_guidata = Ui.Start()
        Try
            LoadFile(f, file)
            ' Change configuration and three Next clicks go from page 9 to the digital page 12.
            f.btnChangeCfg.PerformClick()
            f.btnAvanti.PerformClick()
            f.btnAvanti.PerformClick()
            f.btnAvanti.PerformClick()
            Assert.Equal(12, Ui.Page(f))
            Assert.Equal({My.Resources.digitaliFull}, Ui.Run(Sub() f.btnDigAdd.PerformClick()))
            Ui.ClickRow(f.UcZLINKlistDigitali, 0)
            ' Row 0 holds d1, so deleting it leaves d2 to d20.
            f.btnDigDel.PerformClick()
            f.btnAvanti.PerformClick()
            Assert.Equal({My.Resources.analogicheFull}, Ui.Run(Sub() f.btnAnaAdd.PerformClick()))
            Ui.ClickRow(f.UcZLINKlistAnalogiche, 0)
            f.btnAnaDel.PerformClick()
            f.btnAvanti.PerformClick()
            Dim saved As String = Path.GetTempFileName() & ".zlink1"
            Assert.Empty(Ui.Run(Sub() f.btnSaveCfgFile.PerformClick(), saved))
            ' Section 19 holds d20, so the channels after the deleted one are shifted down and
            ' renumbered when saved; the same holds for a50 in section 49.
            Assert.Equal("19", INI_LEGGI(saved, "CONFIGURATION", "REM_IO_NDIGITALI", ""))
            Assert.Equal("d20", INI_LEGGI(saved, "REM_IO_DIGITALE19", "REM_IO_DIGITALE_SRG_NOME", ""))
            Assert.Equal("49", INI_LEGGI(saved, "CONFIGURATION", "REM_IO_NANALOGICHE", ""))
            Assert.Equal("a50", INI_LEGGI(saved, "REM_IO_ANALOGICA49", "REM_IO_ANALOGICA_SRG_NOME", ""))
        Finally
            Ui.Close(f)
        End Try
    End Sub
End Class
