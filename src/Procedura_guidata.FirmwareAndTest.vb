' Runs the firmware-update and diagnostic steps of a setup wizard over serial ports. A port search
' sorts the available ports and probes one per Timer7 tick, looking first for running firmware and
' then for a bootloader; a hit selects that port and moves the wizard to state 14. An update loads
' a hex image, puts the device in bootloader mode if it is not already there, and erases it while
' Timer6 drives the bar to 30%. doneDelete then starts writing, and Timer1 drives the bar from 30%
' to 100%. doneUpdate always resets the microcontroller and restores the buttons, and Timer5 polls
' response timeouts whenever a SerialCommandProcessor is talking. Other helpers load module lists
' from text files, pack names into 16-bit register arrays, and poll test status registers over
' Modbus RTU.
Imports System.IO.Ports

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Enters wizard state 2 and locks navigation, then arms the automatic port search; if no
    ''' serial port exists, it goes straight back to state 1 with the not-connected text.
    ''' </summary>
    Private Sub btnUpdateFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        stato = 2
        nuovaTab()

        setOffline(False)

        btnIndietro.Enabled = False
        btnAvanti.Enabled = False

        pBarRicercaAut.Value = 0
        ricautAddr = 1
        ricautBaud = 0
        ricautParity = 0

        ricautComs = mCom.Get_Serial()
        ' String sort and then reverse give descending text order, not numeric order:
        ' {"COM1","COM3","COM10"} sorts to COM1, COM10, COM3 and is probed as COM3, COM10, COM1.
        System.Array.Sort(ricautComs)

        System.Array.Reverse(ricautComs)

        If (ricautComs.Length > 0) Then

            ricautIndCom = 0
            ra_index = 0
            ra_newAddr = False

            Dim c As String
            Dim cmin, cmax As String
            Dim i As Integer

            Dim tent As Integer = 0

            ' Each ra_values entry has two comma fields dropped, and the rest must be "min-max";
            ' it adds max-min+1 attempts, so "a,b,1-5" adds 5. A missing hyphen makes Substring
            ' throw.
            For i = 0 To ra_values.Length - 1
                c = ra_values(i)
                c = c.Substring(c.IndexOf(",") + 1)
                c = c.Substring(c.IndexOf(",") + 1)
                cmin = c.Substring(0, c.IndexOf("-"))
                cmax = c.Substring(c.IndexOf("-") + 1)

                tent += CInt(cmax) - CInt(cmin) + 1

            Next

            ' ra_total is the denominator of the search progress bar in Timer7_Tick, so it must be
            ' nonzero; ra_tent starts at 1 so the first tick already shows progress.
            ra_total = ricautComs.Length * tent
            ra_tent = 1

            ' Timer7_Tick does the probing, so the search proceeds one port per tick rather than
            ' in this handler.
            Timer7.Start()
        Else
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()

            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Returns -1 only when the port answers as a bootloader and retrieveInfo does not report an
    ''' erased device; in that case the wizard jumps to state 14 with sending disabled. Every other
    ''' outcome returns 0.
    ''' </summary>
    Private Function checkFWoBL(ByVal p As String) As Integer

        'verificare se su porta in input mcu in bootloader o eseguendo applicativo
        Timer5.Start()

        serialCommProc = New SerialCommandProcessor(hexImage)
        serialCommProc.PortName = p
        serialCommProc.PortOpen()
        serialCommProc.SendModbusEnable()
        ' Blocks the calling thread for five seconds after the enable command and before the
        ' bootloader check reads the answer.
        Threading.Thread.Sleep(5000)

        If (serialCommProc.CheckBL()) Then
            serialCommProc.portClose()
            Timer5.Stop()
            If (retrieveInfo() <> 2) Then
                stato = 14
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                ButtonHome.Enabled = False
                btnSendUpdateFw.Enabled = False
                txtFwCode.Visible = False
                lblFwCode.Visible = False
                Return -1
            End If
        Else
            serialCommProc.portClose()
            Timer5.Stop()
        End If
        Return 0
    End Function


    ''' <summary>
    ''' Result codes: 0 when the reply is the numeric value 0xFFFF (65535), 2 when the reply is
    ''' empty, and 1 otherwise, with the reply shown as the firmware version.
    ''' </summary>
    Private Function retrieveInfo() As Integer
        serialCommProc.PortOpen()
        Timer5.Start()
        serialCommProc.GetInfo()

        ' Fixed one-second wait so the reply can arrive before getOutput is read.
        System.Threading.Thread.Sleep(1000)

        Dim response As String

        response = serialCommProc.getOutput
        ' AndAlso keeps non-numeric replies away from the numeric comparison, which would
        ' otherwise need to convert the string to a number.
        If (IsNumeric(response) AndAlso response = &HFFFF) Then
            serialCommProc.portClose()
            Return 0 'risposta vuota
        ElseIf (response = "") Then 'stato di  in bootloader con FW cancellato correttamente
            serialCommProc.portClose()
            Return 2 'Nessun FW installato
        Else
            txtFWVersion.Text = response
            Timer5.Stop()
            serialCommProc.portClose()
            Return 1
        End If

    End Function

    ''' <summary>
    ''' On a successful load, replaces serialCommProc with a processor bound to the new image and to
    ''' the port currently selected in cmbModbusCom.
    ''' </summary>
    Private Sub btnSelectFWUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFWUpdate.Click

        Dim hexImageResult As HexImage.FileOpenResult

        openFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath)
        openFileDialog1.Filter = "Hex files (zlink1.hex)|zlink1.hex"
        openFileDialog1.ShowReadOnly = True
        openFileDialog1.ReadOnlyChecked = True
        openFileDialog1.FilterIndex = 2

        openFileDialog1.RestoreDirectory = True

        If (openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then

            hexImageResult = hexImage.OpenHexFile(openFileDialog1)
            barvalue = hexImage.getProgress

            If (hexImageResult = HexImage.FileOpenResult.DataWithinApplicationAreas) Then
                fileOk = True
                btnSendUpdateFw.Enabled = True
                txtFwCode.Visible = True
                lblFwCode.Visible = True
                txtFwCode.Text = String.Format("{0}", hexImage.AppFWbuild)

                serialCommProc = New SerialCommandProcessor(hexImage)
                ' Needs a selected port; a SelectedIndex of -1 would throw here, and the port
                ' search is what normally sets it.
                serialCommProc.PortName = cmbModbusCom.Items(cmbModbusCom.SelectedIndex)

            ElseIf (hexImageResult = HexImage.FileOpenResult.ReadError) Then
                fileOk = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Update sequence: confirm, lock all controls, switch to the bootloader unless updateBLon says
    ''' it is already active, verify the bootloader, then start the erase. Each failure restores the
    ''' controls and exits.
    ''' </summary>
    Private Sub btnSendUpdateFw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendUpdateFw.Click


        If (visualizzaConfermaMsg(My.Resources.UpdateWarn) = True) Then

            ButtonHome.Enabled = False
            btnAvanti.Enabled = False
            btnIndietro.Enabled = False
            btnSelectFWUpdate.Enabled = False
            btnSendUpdateFw.Enabled = False

            barUpdate.Value = 0

            If (Not updateBLon) Then
                ' Skipped when the port search found the device already in bootloader mode.
                If (sendModbusToBL(False) = False) Then
                    visualizzaMsg(My.Resources.Errore)
                    ButtonHome.Enabled = True
                    btnIndietro.Enabled = True
                    btnSelectFWUpdate.Enabled = True
                    btnSendUpdateFw.Enabled = True
                    Exit Sub
                End If
            End If

            Threading.Thread.Sleep(2000)

            ' Span of the application area used by Timer1_Tick to scale write progress; for
            ' example, start 0x1000 and end 0x9000 give 0x8000.
            appLength = hexImage.AppFWendAddr - hexImage.AppFWstartAddr
            ' Stall counter for Timer1_Tick; it must start at zero for each update.
            counter = 0

            serialCommProc.PortOpen()
            ' Timer6 watches erase progress and Timer5 handles response timeouts; both run before
            ' CheckBL so the check can time out.
            Timer6.Start()
            Timer5.Start()

            If (Not serialCommProc.CheckBL()) Then
                Timer6.Stop()
                Timer5.Stop()
                visualizzaMsg(My.Resources.Errore)
                serialCommProc.CloseSerialPort()
                ButtonHome.Enabled = True
                btnIndietro.Enabled = True
                btnSelectFWUpdate.Enabled = True
                btnSendUpdateFw.Enabled = True
                Exit Sub
            End If

            Threading.Thread.Sleep(1000)
            barUpdate.Visible = True
            stopUpdate.Visible = True

            ' Erase completion is detected by Timer6_Tick, which hands control to doneDelete.
            serialCommProc.DeleteAll()

        End If
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        ' Guarded because the timer can tick before any processor has been created.
        If (serialCommProc IsNot Nothing) Then
            serialCommProc.ResponseTimeoutCheck()
        End If
    End Sub

    ''' <summary>
    ''' Loads the hex file on a worker thread and only sets fileOk; UI changes are left to
    ''' RunWorkerCompleted. Any result other than the two tested keeps fileOk's earlier value.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Dim hexImageResult As HexImage.FileOpenResult

        hexImageResult = hexImage.OpenHexFile(openFileDialog1)
        barvalue = hexImage.getProgress

        If (hexImageResult = HexImage.FileOpenResult.DataWithinApplicationAreas) Then
            'FILE OK
            serialCommProc.FinishPriorPendingRequest()
            fileOk = True

        ElseIf (hexImageResult = HexImage.FileOpenResult.ReadError) Then
            'ERROR READING FILE
            serialCommProc.FinishPriorPendingRequest()
            fileOk = False

        End If


    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If (fileOk) Then
            visualizzaMsg(My.Resources.HexSuccess)
            btnSendUpdateFw.Enabled = True
            txtFwCode.Text = hexImage.AppFWcode.ToString()
        Else
            visualizzaMsg(My.Resources.HexFail)
            btnSendUpdateFw.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The erase fills 0–30% of the bar: a deletingRegister of 64 gives 64*30/128 = 15, and 10
    ''' gives 2.34, stored as 2.
    ''' </summary>
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        If (serialCommProc.getDeletedAllPages = True) Then 'AGGIORNARE BARRE PROGRESSO
            doneDelete(True)
        Else
            deletingReg = serialCommProc.getdeletingRegister
            barUpdate.Value = (deletingReg * 30) / (128)
        End If
    End Sub

    ''' <summary>
    ''' Closes the port used for erasing before reopening it, so the write phase starts on a fresh
    ''' open with Timer1 and Timer5 running.
    ''' </summary>
    Private Sub doneDelete(ByVal success As Boolean)

        Timer6.Stop()
        Timer5.Stop()
        serialCommProc.portClose()

        If (success) Then

            Timer1.Start()
            serialCommProc.PortOpen()
            Timer5.Start()
            serialCommProc.UpdateFirmware()

        Else
            visualizzaMsg(My.Resources.UpdateFail)
            txtFWVersion.Text = My.Resources.FWAssente
        End If
    End Sub


    ''' <summary>
    ''' The write fills 30–100% of the bar from the register currently written. With start 0x1000,
    ''' appLength 0x8000 and thisReg 0x5000, the value is 0x4000*70/0x8000+30 = 65.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If (serialCommProc.UpdateAppFW = True) Then
            doneUpdate(True)
        Else
            Dim val As Integer = barUpdate.Value
            thisReg = serialCommProc.getthisRegister
            ' Registers at or outside the start/end bounds leave the bar unchanged, and such ticks
            ' count toward the stall limit.
            If (thisReg > hexImage.AppFWstartAddr And thisReg < hexImage.AppFWendAddr) Then
                barUpdate.Value = ((thisReg - hexImage.AppFWstartAddr) * 70) / (appLength) + 30
            End If

            ' Six consecutive ticks without bar movement end the update as failed; any movement
            ' resets the count.
            If (barUpdate.Value = val) Then
                counter += 1
                If (counter = 6) Then 'se dopo 30 secondi la barra non avanza update fallito
                    doneUpdate(False)
                End If
            Else
                counter = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends both normal and aborted updates. It always reopens the port and sends a microcontroller
    ''' reset, waits one second, closes the port, and then reports the outcome and re-enables the
    ''' controls except Next.
    ''' </summary>
    Private Sub doneUpdate(ByVal success As Boolean)

        Timer1.Stop()
        Timer5.Stop()

        serialCommProc.portClose()

        serialCommProc.PortOpen()
        Timer5.Start()
        System.Threading.Thread.Sleep(500)
        serialCommProc.SendResetMCU()

        System.Threading.Thread.Sleep(1000)
        Timer5.Stop()
        serialCommProc.portClose()

        If (success) Then
            visualizzaMsg(My.Resources.UpdateOk)
        Else
            visualizzaMsg(My.Resources.UpdateFail)
        End If

        barUpdate.Visible = False
        stopUpdate.Visible = False
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        ButtonHome.Enabled = True
        btnSelectFWUpdate.Enabled = True
        btnSendUpdateFw.Enabled = True
    End Sub

    Private Sub stopUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stopUpdate.Click
        ' Aborting goes through the same path as a failed update, so the device is still reset.
        doneUpdate(False)
    End Sub



    ''' <summary>
    ''' Reads the first numDigitali entries of digitali, so that array must hold at least that many
    ''' items.
    ''' </summary>
    Private Sub updateListDigitali()
        UcZLINKlistDigitali.clear()

        For i = 1 To numDigitali
            UcZLINKlistDigitali.AddNext(digitali(i - 1).srgNome, digitali(i - 1).dstNome)
        Next
    End Sub

    Private Sub updateListAnalogiche()


        UcZLINKlistAnalogiche.clear()

        For i = 1 To numAnalogiche
            UcZLINKlistAnalogiche.AddNext(analogiche(i - 1).srgNome, analogiche(i - 1).dstNome)
        Next
    End Sub

    Private Sub updateDip()
        ' Index 0 shows the "on" switch picture; any other index, including -1, shows "off".
        If (ComboBoxTipoMSSL.SelectedIndex = 0) Then
            pSwitchC1.BackgroundImage = My.Resources.dip_generic_on
        Else
            pSwitchC1.BackgroundImage = My.Resources.dip_generic_off
        End If
    End Sub

    ''' <summary>
    ''' Stops itself first so that a slow probe cannot overlap the next tick; it restarts only when
    ''' moving on to another port. For each port it tries running firmware first and then bootloader
    ''' mode.
    ''' </summary>
    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick

        Timer7.Stop()

        ' ra_tent advances once per port. With ra_total 15, the first three ticks show 7, 13 and
        ' 20.
        pBarRicercaAut.Value = ra_tent * 100 / (ra_total)
        ra_tent += 1

        If (checkConnected_C51(ricautComs(ricautIndCom))) Then

            Timer2.Stop()

            cmbModbusCom.Items.Clear()
            ' The combo gets every found port in probe order, so ricautIndCom indexes it directly.
            cmbModbusCom.Items.AddRange(ricautComs)
            cmbModbusCom.SelectedIndex = ricautIndCom

            updateBLon = False
            stato = 14

            btnIndietro.Enabled = True
            btnAvanti.Enabled = True

            btnSelectFWUpdate.Enabled = True
            btnSendUpdateFw.Enabled = False

            txtFwCode.Visible = False
            lblFwCode.Visible = False

            txtFWVersion.Text = String.Format("{0}", fw)
            txtFwCode.Text = ""

            barUpdate.Visible = False
            stopUpdate.Visible = False

            nuovaTab()
            visualizzaMsg(My.Resources.ConnessoaZ)
            showStatoConnesso()

        Else

            If (checkC51_in_bootloadermode(ricautComs(ricautIndCom))) Then

                cmbModbusCom.Items.Clear()
                cmbModbusCom.Items.AddRange(ricautComs)
                cmbModbusCom.SelectedIndex = ricautIndCom

                ' Remembered so btnSendUpdateFw_Click skips the request to enter the bootloader.
                updateBLon = True
                stato = 14

                btnIndietro.Enabled = True
                btnAvanti.Enabled = True

                btnSelectFWUpdate.Enabled = True
                btnSendUpdateFw.Enabled = False

                txtFwCode.Visible = False
                lblFwCode.Visible = False

                txtFWVersion.Text = String.Format("{0}", My.Resources.bootloader)
                txtFwCode.Text = ""

                barUpdate.Visible = False
                stopUpdate.Visible = False

                nuovaTab()
                visualizzaMsg(My.Resources.ConnessoaZ)
                showStatoConnesso()

            Else

                ricautIndCom += 1
                ' After the last port fails, the search reports not found and returns to state 1.
                If (ricautIndCom = ricautComs.Length) Then

                    visualizzaMsg(My.Resources.NonTrovatoZ)
                    txtStato.Text = My.Resources.StNonConnesso
                    stato = 1
                    nuovaTab()

                    btnIndietro.Enabled = True
                    btnAvanti.Enabled = False

                Else

                    ra_index = 0
                    Timer7.Start()

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Reads digsrg.txt beside the ini file and skips its header line. Each line needs name,
    ''' destination name, type, register and bit, separated by commas. Any exception ends loading
    ''' silently and keeps the lines already added; the list stays empty if the file is missing.
    ''' </summary>
    Private Sub caricaModuliDigitaliSrg()

        Dim path As String
        path = IO.Path.Combine(IO.Path.GetDirectoryName(inifile), "digsrg.txt")
        moduliDigitaliSrg.Clear()

        Try
            Dim items() As String = IO.File.ReadAllLines(path)
            '1 skip first line
            For i = 1 To items.Length - 1
                Dim value() As String = items(i).Split(",")
                Dim dig As clsDigitale = New clsDigitale()

                dig.srgNome = value(0)
                dig.dstNome = value(1)
                dig.srgMBtype = CInt(value(2))
                dig.srgMBreg = CInt(value(3))
                dig.srgMBbit = CInt(value(4))

                moduliDigitaliSrg.Add(dig)

            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same format and error handling as caricaModuliDigitaliSrg, reading digdst.txt into
    ''' moduliDigitaliDst.
    ''' </summary>
    Private Sub caricaModuliDigitaliDst()

        Dim path As String
        path = IO.Path.Combine(IO.Path.GetDirectoryName(inifile), "digdst.txt")
        moduliDigitaliDst.Clear()

        Try
            Dim items() As String = IO.File.ReadAllLines(path)
            '1 skip first line
            For i = 1 To items.Length - 1
                Dim value() As String = items(i).Split(",")
                Dim dig As clsDigitale = New clsDigitale()

                dig.srgNome = value(0)
                dig.dstNome = value(1)
                dig.srgMBtype = CInt(value(2))
                dig.srgMBreg = CInt(value(3))
                dig.srgMBbit = CInt(value(4))

                moduliDigitaliDst.Add(dig)

            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Analog lines carry four fields (names, type, register) with no bit; the first line is a
    ''' header, and errors stop loading silently.
    ''' </summary>
    Private Sub caricaModuliAnalogicaSrg()
        Dim path As String
        path = IO.Path.Combine(IO.Path.GetDirectoryName(inifile), "anasrg.txt")
        moduliAnalogicaSrg.Clear()

        Try
            Dim items() As String = IO.File.ReadAllLines(path)
            '1 skip first line
            For i = 1 To items.Length - 1
                Dim value() As String = items(i).Split(",")
                Dim ana As clsAnalogica = New clsAnalogica()

                ana.srgNome = value(0)
                ana.dstNome = value(1)
                ana.srgMBtype = CInt(value(2))
                ana.srgMBreg = CInt(value(3))

                moduliAnalogicaSrg.Add(ana)

            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same four-field format as anasrg.txt, reading anadst.txt into moduliAnalogicaDst.
    ''' </summary>
    Private Sub caricaModuliAnalogicaDst()
        Dim path As String
        path = IO.Path.Combine(IO.Path.GetDirectoryName(inifile), "anadst.txt")
        moduliAnalogicaDst.Clear()

        Try
            Dim items() As String = IO.File.ReadAllLines(path)
            '1 skip first line
            For i = 1 To items.Length - 1
                Dim value() As String = items(i).Split(",")
                Dim ana As clsAnalogica = New clsAnalogica()

                ana.srgNome = value(0)
                ana.dstNome = value(1)
                ana.srgMBtype = CInt(value(2))
                ana.srgMBreg = CInt(value(3))

                moduliAnalogicaDst.Add(ana)

            Next


        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbFunzionamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFunzionamento.SelectedIndexChanged
        Dim tmp As Integer

        ' cmbFunzEnabled lets code change the combo without rebuilding the master/slave list.
        If (Me.cmbFunzEnabled) Then
            tmp = ComboBoxTipoMSSL.SelectedIndex
            If cmbFunzionamento.SelectedIndex = FUNZ_CFG_MODIS_RTU Then
                'il dispotivo va configurato con modalita bridge'
                cmbFunzInitBridge()
            Else
                'il dispotivo va configurato con modalita disaccoppiamento trasparente'
                cmbFunzInitRemote()
            End If
            ' Both lists have two entries in the same master/slave order, so the saved index still
            ' selects the same role after the rebuild.
            ComboBoxTipoMSSL.SelectedIndex = tmp
        End If

    End Sub

    Private Sub cmbFunzInitBridge()
        ComboBoxTipoMSSL.Items.Clear()
        ComboBoxTipoMSSL.Items.Add(My.Resources.bridgeMaster)
        ComboBoxTipoMSSL.Items.Add(My.Resources.bridgeSlave)
        lblModoFunzionamento.Text = My.Resources.funzBridge
        PictureBoxSpiegazione.Image = My.Resources.bridge1
    End Sub

    Private Sub cmbFunzInitRemote()

        ComboBoxTipoMSSL.Items.Clear()
        ComboBoxTipoMSSL.Items.Add(My.Resources.remoteMaster)
        ComboBoxTipoMSSL.Items.Add(My.Resources.remoteSlave)
        lblModoFunzionamento.Text = My.Resources.funzRemote
        PictureBoxSpiegazione.Image = My.Resources.remote1

    End Sub

    Private Sub btnStartConfigurazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartConfigurazione.Click

        stato = 17

        btnAvanti.Enabled = True
        btnIndietro.Enabled = True
        nuovaTab()

        'imposto il funzionamento in master/bridge'
        ComboBoxModel.SelectedIndex = 1

    End Sub

    Private Sub btnStartTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartTest.Click
        stato = 16
        btnAvanti.Enabled = True
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Fills two 9-register blocks: source device and name at v(0..8), destination at v(9..17). v
    ''' must have at least 18 elements.
    ''' </summary>
    Private Sub buildNome(ByVal srgDisp As Integer, ByRef srgNome As String, ByVal dstDisp As Integer, ByRef dstNome As String, ByRef v() As Integer)

        insertItemNome(srgDisp, srgNome, v, 0)
        insertItemNome(dstDisp, dstNome, v, 9)

    End Sub

    ''' <summary>
    ''' Packs the device into the high byte of v(offset). Characters follow in the low byte of
    ''' v(offset), then high/low byte pairs in the next registers, up to 16 characters. Device 3
    ''' with "AB" gives v(offset)=833 and v(offset+1)=16896.
    ''' </summary>
    Private Sub insertItemNome(ByVal srgDisp As Integer, ByRef srgNome As String, ByRef v() As Integer, ByVal offset As Integer)

        Dim ind As Integer
        Dim iter As Integer
        Dim inSecondByte As Integer

        ' Keeps the device within one byte.
        If (srgDisp > 255) Then
            srgDisp = 0
        End If

        'carico il disposivo
        v(offset) = srgDisp * 256

        inSecondByte = 0
        ' inSecondByte equals ind-1. Odd counts start a new register with the high byte and even
        ' counts fill its low byte, so the 16th character lands in the high byte of v(offset+8).
        For ind = 1 To 16
            If (ind <= srgNome.Length) Then
                If (inSecondByte = 0) Then  'siamo in scrittura del primo byte del registro
                    v(offset) += Asc(srgNome.Chars(ind - 1))
                Else
                    If ((inSecondByte - 1) Mod 2 = 0) Then 'siamo in scrittura del secondo byte ma su nuovo registro
                        iter = offset + 1 + (ind - 1) \ 2
                        v(iter) = Asc(srgNome.Chars(ind - 1)) * 256
                    Else 'siamo in scrittura del secondo byte ma allo stesso reg
                        v(offset + (ind - 1) \ 2) += Asc(srgNome.Chars(ind - 1))
                    End If
                End If
            Else
                If (inSecondByte = 0) Then  'siamo in scrittura del primo byte del registro
                    v(offset) += 0
                Else
                    If ((inSecondByte - 1) Mod 2 = 0) Then 'siamo in scrittura del secondo byte ma su nuovo registro
                        iter = offset + 1 + (ind - 1) \ 2
                        v(iter) = 0
                    Else 'siamo in scrittura del secondo byte ma allo stesso reg
                        v(offset + (ind - 1) \ 2) += 0
                    End If
                End If

                ' Writes one zero byte after the name, either the low byte already zeroed or a
                ' freshly cleared register, and stops. Later registers keep their old contents,
                ' which getNome never reaches.
                Exit For
            End If


            inSecondByte += 1
        Next
    End Sub

    Private Sub setNomeDigitale(ByRef v() As Integer, ByRef c As clsDigitale)

        c.srgDispositivo = getDisp(v, 0)
        c.srgNome = getNome(v, 0)
        c.dstDispositivo = getDisp(v, 9)
        c.dstNome = getNome(v, 9)

    End Sub


    Private Sub setNomeAnalogica(ByRef v() As Integer, ByRef c As clsAnalogica)

        c.srgDispositivo = getDisp(v, 0)
        c.srgNome = getNome(v, 0)
        c.dstDispositivo = getDisp(v, 9)
        c.dstNome = getNome(v, 9)

    End Sub

    ''' <summary>
    ''' Inverse of the high-byte device packing in insertItemNome.
    ''' </summary>
    Private Function getDisp(ByRef v() As Integer, ByVal offset As Integer) As Integer
        Return v(offset) \ 256
    End Function

    ''' <summary>
    ''' Walks the same byte order as insertItemNome and stops at the first zero byte or after 16
    ''' characters. For example, v(offset)=833 and v(offset+1)=16896 give "AB".
    ''' </summary>
    Private Function getNome(ByRef v() As Integer, ByVal offset As Integer) As String
        Dim ind As Integer
        Dim inSecondByte As Integer
        Dim iter As Integer
        Dim ch As Integer

        Dim nome As String
        nome = ""

        inSecondByte = 0
        For ind = 1 To 16
            If (inSecondByte = 0) Then  'siamo in lettura del primo byte del registro
                ch = v(offset) Mod 256
                If (ch <> 0) Then
                    'lettera trovata
                    nome = nome + Chr(ch)
                Else
                    Return nome
                End If
            Else
                If ((inSecondByte - 1) Mod 2 = 0) Then 'siamo in lettura del secondo byte ma su nuovo registro
                    iter = offset + 1 + (ind - 1) \ 2
                    ch = v(iter) \ 256
                Else 'siamo in lettura del secondo byte ma allo stesso reg
                    iter = offset + (ind - 1) \ 2
                    ch = v(iter) Mod 256
                End If
                If (ch <> 0) Then
                    'lettera trovata
                    nome = nome + Chr(ch)
                Else
                    Return nome
                End If
            End If


            inSecondByte += 1
        Next
        Return nome
    End Function


    ''' <summary>
    ''' Same search setup as btnUpdateFirmware_Click but without UI changes; Timer4 drives the
    ''' probing, and nothing starts when no port exists.
    ''' </summary>
    Private Sub startRicercaTest()
        ricautAddr = 1
        ricautBaud = 0
        ricautParity = 0

        ricautComs = mCom.Get_Serial()
        System.Array.Sort(ricautComs)

        System.Array.Reverse(ricautComs)

        If (ricautComs.Length > 0) Then

            ricautIndCom = 0
            ra_index = 0
            ra_newAddr = False

            Dim c As String
            Dim cmin, cmax As String
            Dim i As Integer

            Dim tent As Integer = 0

            For i = 0 To ra_values.Length - 1
                c = ra_values(i)
                c = c.Substring(c.IndexOf(",") + 1)
                c = c.Substring(c.IndexOf(",") + 1)
                cmin = c.Substring(0, c.IndexOf("-"))
                cmax = c.Substring(c.IndexOf("-") + 1)

                tent += CInt(cmax) - CInt(cmin) + 1

            Next

            ra_total = ricautComs.Length * tent
            ra_tent = 1

            Timer4.Start()

        End If
    End Sub



    Private Sub Timer8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer8.Tick
        ' Restarts only after receiveModbusTest returns, so reads never overlap and the interval
        ' counts from the end of the previous read.
        Timer8.Stop()
        receiveModbusTest()
        Timer8.Start()

    End Sub

    ''' <summary>
    ''' Reads 10 holding registers from address 200 of unit 1. Registers 0 and 1 are the fail
    ''' counters, and registers 2 onward hold 2 status bits per item, eight items per register. Rows
    ''' are updated in initStat order, digital first and then analog.
    ''' </summary>
    Private Function receiveModbusTest() As Boolean

        Try
            Dim vect() As Integer
            Dim count As Integer
            Dim i As Integer
            Dim n As Integer
            Dim j As Integer
            Dim v As Integer

            ' The error paths return without closing the port, so any port left open is closed
            ' before reopening.
            If (mCom.Serial_isOpen()) Then
                mCom.Serial_Close()
            End If

            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), 9600, Parity.None, 8, StopBits.Two, 500, Handshake.None)
            mRtu.Modbus_setSerial(mCom)

            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000


            'lettura input analogici e digitali
            pBarReading.Value = 5

            vect = mRtu.Read_Holding_Registers(200, 10)
            If (vect.Length = 0) Then
                rcvModbusError(Nothing)
                Return False
            End If

            pBarReading.Value = 50
            'lettura delle comunicazione di errore'
            txtTestCntFailRead.Text = String.Format("{0}", vect(0))
            txtTestCntFailWrite.Text = String.Format("{0}", vect(1))

            count = 0
            For i = 0 To numDigitali - 1
                ' Four items per byte, high byte first: digital item 5 gives n=0 and j=5, i.e. the
                ' low byte of vect(2) with j=1, so bits 2–3. Bit 0 of each pair marks a read fail
                ' and bit 1 a write fail.
                n = i \ 8
                j = i Mod 8
                v = vect(2 + n)

                If (j < 4) Then
                    v = v \ 256
                Else
                    v = v Mod 256
                    j = j - 4
                End If

                Dim s As Integer

                s = (v And (3 << (j * 2))) >> (j * 2)
                If ((s And 1) <> 0) Then
                    UcZLINKstatList1.setFailRead(count, True)
                Else
                    UcZLINKstatList1.setFailRead(count, False)
                End If


                If ((s And 2) <> 0) Then
                    UcZLINKstatList1.setFailWrite(count, True)
                Else
                    UcZLINKstatList1.setFailWrite(count, False)
                End If
                count += 1
            Next


            pBarReading.Value = 80

            For i = 0 To numAnalogiche - 1
                ' Analog status slots start at item 20, so analog 0 uses the low byte of vect(4),
                ' bits 0–1.
                n = (20 + i) \ 8
                j = (20 + i) Mod 8
                v = vect(2 + n)

                If (j < 4) Then
                    v = v \ 256
                Else
                    v = v Mod 256
                    j = j - 4
                End If

                Dim s As Integer

                s = (v And (3 << (j * 2))) >> (j * 2)
                If ((s And 1) <> 0) Then
                    UcZLINKstatList1.setFailRead(count, True)
                Else
                    UcZLINKstatList1.setFailRead(count, False)
                End If


                If ((s And 2) <> 0) Then
                    UcZLINKstatList1.setFailWrite(count, True)
                Else
                    UcZLINKstatList1.setFailWrite(count, False)
                End If

                count += 1
            Next

            mCom.Serial_Close()
            pBarReading.Value = 100
            Return True

        Catch ex As Exception
            rcvModbusError(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Digital rows come first, flagged True, then analog rows, flagged False; receiveModbusTest
    ''' relies on this order through its running count.
    ''' </summary>
    Private Sub initStat()
        Dim i As Integer
        Dim ditm As clsDigitale
        Dim aitm As clsAnalogica

        UcZLINKstatList1.clear()

        'Carico le liste delle stati'
        For i = 0 To numDigitali - 1
            ditm = digitali(i)
            UcZLINKstatList1.AddNext(ditm.srgNome, ditm.dstNome, True)
        Next

        For i = 0 To numAnalogiche - 1
            aitm = analogiche(i)
            UcZLINKstatList1.AddNext(aitm.srgNome, aitm.dstNome, False)
        Next

    End Sub

    ''' <summary>
    ''' Writes value 7 to register 100 of unit 1 using the same serial settings as
    ''' receiveModbusTest. An empty reply counts as failure.
    ''' </summary>
    Private Function sendModbusClearCntFailRead() As Boolean


        Try
            If (mCom.Serial_isOpen()) Then
                mCom.Serial_Close()
            End If

            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), 9600, Parity.None, 8, StopBits.Two, 500, Handshake.None)
            mRtu.Modbus_setSerial(mCom)

            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000

            Dim ret() As Integer = mRtu.Write_Single_Register(100, 7)
            If (ret.Length = 0) Then
                rcvModbusError(Nothing)
                Return False
            End If

            mCom.Serial_Close()

            Return True

        Catch ex As Exception

            rcvModbusError(ex)
            Return False

        End Try

    End Function


End Class
