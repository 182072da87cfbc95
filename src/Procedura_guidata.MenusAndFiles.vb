' Handles the wizard form's menu commands and step buttons. It also checks for program updates
' against an XML file, opens context help for the current step, and keeps the serial port list
' current. Users can add, remove and reorder digital and analog I/O mappings, and the
' configuration is read from and written to an INI file. The shared state is the step number stato
' and the arrays digitali and analogiche. numDigitali and numAnalogiche give both how many entries
' the arrays hold and the next free slot, and loadCfg and saveCFG use the same sections and keys.
Option Strict Off
Option Explicit On
Imports Controlli
Imports System.Xml
Imports System.IO

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "Comportamento base"

    ''' <summary>
    ''' Gets the location of the update XML from the program INI, reads the text of the version and
    ''' url elements, and compares that version with the running assembly. If the file's version is
    ''' newer it asks before opening the url, otherwise it reports that the program is up to date.
    ''' Any exception is shown as an error message.
    ''' </summary>
    Private Sub checkVersione()
        Dim version As Version = Nothing
        Dim url As String = ""
        Dim reader As XmlTextReader = Nothing
        Try
            Dim updateXML As String = INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
            ' The string constructor treats the INI value as a URL or a file path.
            reader = New XmlTextReader(updateXML)
            ' With a null resolver the reader does not fetch external resources such as a DTD.
            reader.XmlResolver = Nothing
            reader.MoveToContent()
            Dim elementName As String = ""
            ' The root element name must equal the name configured in the INI. Otherwise the loop
            ' is skipped, version stays Nothing and the program is reported as up to date.
            If ((reader.NodeType = XmlNodeType.Element) And (reader.Name = INI_LEGGI(inifile, sezGenerale, keyUpdateName, ""))) Then
                While reader.Read()
                    If (reader.NodeType = XmlNodeType.Element) Then
                        elementName = reader.Name
                    Else
                        If ((reader.NodeType = XmlNodeType.Text) And reader.HasValue) Then
                            If (elementName = "version") Then
                                ' The text is converted by convertVersionDratefen before it is
                                ' compared.
                                version = convertVersionDratefen(reader.Value)
                            ElseIf (elementName = "url") Then
                                url = reader.Value
                            End If
                        End If
                    End If
                End While
            End If
            ' The reader is closed before any dialog opens, so it is not kept open while the user
            ' answers.
            reader.Close()
            If Reflection.Assembly.GetExecutingAssembly.GetName.Version.CompareTo(version) < 0 Then
                If (visualizzaConfermaMsg(My.Resources.nuovaVersione)) Then
                    System.Diagnostics.Process.Start(url)
                End If
            Else
                visualizzaMsg(My.Resources.versioneAggiornata)
            End If
        Catch ex As Exception
            ' The reader is Nothing when the failure happened before it was created, for example
            ' while reading the INI.
            If reader IsNot Nothing Then reader.Close()
            visualizzaMsgErrore(My.Resources.Aggiornamento, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the help file in the executable's folder at the keyword stored for the current step
    ''' and culture. If the lookup or the keyword navigation throws, the help file opens at its
    ''' default page.
    ''' </summary>
    Private Sub showHelp()
        Dim keyword As String
        Dim helpPath As String
        helpPath = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.HelpFile)
        Try
            ' The section is sezHelp followed by cult, and the key is stato as text. For example,
            ' stato 8 reads key "8".
            keyword = INI_LEGGI(inifile, sezHelp & cult, String.Format("{0}", stato), "")
            Help.ShowHelp(Me, helpPath, HelpNavigator.KeywordIndex, keyword)
        Catch ex As Exception
            Help.ShowHelp(Me, helpPath)
        End Try
    End Sub

#End Region

#Region "Porte seriale e rete"

    ''' <summary>
    ''' Reloads the port combo with the ports from mCom.Get_Serial in descending order, then
    ''' restores the previous selection by position rather than by name. If a port appears or
    ''' disappears, the same index can point at a different port. An index past the end of the new
    ''' list throws, and the empty Catch absorbs it.
    ''' </summary>
    Private Sub Timer2_action()
        Try
            Dim backup As Integer
            Dim porte As String()
            backup = cmbModbusCom.SelectedIndex
            porte = mCom.Get_Serial
            ' Sorting uses string comparison, so {"COM1","COM3","COM10"} becomes COM1, COM10,
            ' COM3, and the reverse below gives COM3, COM10, COM1.
            Array.Sort(porte) ' N.B.Ordina alfabeticamente !
            Array.Reverse(porte) ' N.B.Ordinamento discendente
            cmbModbusCom.Items.Clear()
            For i As Integer = 0 To porte.Length - 1
                cmbModbusCom.Items.Add(porte(i))
            Next
            If (porte.Length > 0) Then
                cmbModbusCom.SelectedIndex = backup
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each tick rebuilds the list, so adapters plugged in while the page is shown appear without
    ''' reopening it.
    ''' </summary>
    Private Sub Timer2_Tick_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2_action()
    End Sub

#End Region

#Region "Click menu grafici"

    ''' <summary>
    ''' Sets the step number and the navigation buttons before nuovaTab runs. Going forward is
    ''' disabled and only Back is allowed from this step.
    ''' </summary>
    Private Sub btnModCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModCfg.Click
        stato = 8
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Same pattern as btnModCfg_Click, but with step 7.
    ''' </summary>
    Private Sub ButtonTornaMenuCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTornaMenuCfg.Click
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub LinguaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem1.Click
        cambiaLingua(True)
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        checkVersione()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

#End Region

#Region "Ricerca e clonazione"

    ''' <summary>
    ''' Enters step 11 for manual search with parity at index 0 and baud at index 4, fills the port
    ''' list, and starts the refresh timer.
    ''' </summary>
    Private Sub btnRicercaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        stato = 11
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True

        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 4

        ' Called once directly so the port combo is filled at once instead of staying empty until
        ' the first Timer2 tick.
        Timer2_action()
        Timer2.Start()


        setOffline(False)

    End Sub


#Region "Multiclonazione"

    Private Sub btn_sendClone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Enters step 17, where Back is the only enabled navigation button.
    ''' </summary>
    Private Sub btnSendMultipleStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        stato = 17
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' When offline and ricercaOffline returns False, the handler switches to the direct Modbus
    ''' search step (6) and leaves without sending. Otherwise it sends the configuration through
    ''' sendModbus with a visible progress bar.
    ''' </summary>
    Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click
        If offline Then
            If Not ricercaOffline() Then
                'provo a switchare in ricerca modbus diretto
                stato = 6
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                ' Defaults are applied only when nothing is selected, so a parity or baud rate the
                ' user chose earlier is kept.
                If cmbModbusParity.SelectedIndex = -1 Then
                    cmbModbusParity.SelectedIndex = 0
                End If

                If cmbModbusBaud.SelectedIndex = -1 Then
                    cmbModbusBaud.SelectedIndex = 0
                End If


                ' Fills the port list at once and keeps refreshing it while step 6 is shown.
                Timer2_action()
                Timer2.Start()
                Exit Sub
            End If
        End If
        ' The bar is reset before and after the send, so each send starts from zero and the bar is
        ' hidden when it finishes.
        pBar1.Value = 0
        pBar1.Visible = True
        sendModbus(pBar1, True)
        pBar1.Value = 0
        pBar1.Visible = False
    End Sub


#Region "converioni per ShowVal"

    ''' <summary>
    ''' Maps a signed 16-bit value to its unsigned form by adding 65536 to negative values, so -1
    ''' gives 65535 and -32768 gives 32768. Non-negative values pass through unchanged, and no range
    ''' is enforced.
    ''' </summary>
    Private Function Int32_To_UnsignedShort(ByVal val As Int32) As Integer
        Dim output As Integer
        If (val < 0) Then
            output = &H10000 + val
        Else
            output = val
        End If
        Return output
    End Function

    ''' <summary>
    ''' Inverse of Int32_To_UnsignedShort. With Option Strict Off the result of the And becomes a
    ''' Boolean that is True when bit 15 is set. So 65535 gives -1, 32768 gives -32768 and 32767 is
    ''' unchanged. Higher bits are not masked, so &amp;H18000 gives &amp;H8000.
    ''' </summary>
    Private Function UnsignedShort_To_Int32(ByVal val As Int32) As Integer
        Dim app As Integer
        If (val And &H8000) Then
            app = val - &H10000
        Else
            app = val
        End If

        Return (app)
    End Function


#End Region

#Region "Menu ?"
    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        showHelp()
    End Sub
#End Region

#Region "Funzioni configurazione"

    Private Sub TrackBarTimeoutRadio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarTimeoutRadio.ValueChanged
        ' Each trackbar step adds 31.25, so a value of 8 shows 250. The Double becomes text in the
        ' current culture, so 2 shows "62.5" or "62,5" depending on the decimal separator.
        TextBoxmsTimeoutRadio.Text = TrackBarTimeoutRadio.Value * 31.25
    End Sub

    Private Sub ComboBoxTipoMSSL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTipoMSSL.SelectedIndexChanged
        ' Only index 0 shows the "on" switch image, and every other selection shows "off".
        If (ComboBoxTipoMSSL.SelectedIndex = 0) Then
            picSwitch1.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitch1.BackgroundImage = My.Resources.dip_generic_off
        End If
    End Sub

#End Region


#Region "ingressi ed uscite"

    ''' <summary>
    ''' Runs three modal dialogs in turn: source, destination, then options. A clsDigitale is built
    ''' from the three dialogs only if all of them return OK, and cancelling any of them discards
    ''' the mapping. The limit of 20 keeps numDigitali within the slots of digitali that this
    ''' handler fills.
    ''' </summary>
    Private Sub btnDigAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigAdd.Click
        If (numDigitali < 20) Then
            Dim dlgIn As frmINOUT = New frmINOUT(0, False, moduliDigitaliSrg, My.Resources.digitaliInput, Location, Size)
            If (dlgIn.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                Dim dlgOut As frmINOUT = New frmINOUT(0, True, moduliDigitaliDst, My.Resources.digitaliOutput, Location, Size)
                If (dlgOut.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                    Dim dlgOptions As frmDigitale = New frmDigitale(Location, Size)
                    dlgOptions.initNew()
                    If (dlgOptions.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                        Dim digitale As clsDigitale = New clsDigitale(dlgIn, dlgOut, dlgOptions)
                        digitali(numDigitali) = digitale
                        ' The array slot and the list row are added together, so row n of
                        ' UcZLINKlistDigitali is digitali(n). The delete and move handlers pass
                        ' the list index straight on and depend on this.
                        numDigitali += 1
                        UcZLINKlistDigitali.AddNext(digitale.srgNome, digitale.dstNome)
                    End If
                End If
            End If
        Else
            visualizzaMsgErrore(My.Resources.digitaliFull, Nothing)
        End If
    End Sub


    Private Sub btnDigDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigDel.Click
        Dim sel As Integer = UcZLINKlistDigitali.getSelected()
        ' getSelected returns -1 when no row is selected, and then nothing is removed.
        If (sel <> -1) Then
            RemoveDigitaleAT(sel)
        End If
    End Sub

    Private Sub btnDigSu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigSu.Click
        Dim sel As Integer = UcZLINKlistDigitali.getSelected()
        ' The selected index, possibly -1, is passed on as it is.
        spostaDigitaleSu(sel)
    End Sub

    Private Sub btnDigGiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigGiu.Click
        Dim sel As Integer = UcZLINKlistDigitali.getSelected()
        spostaDigitaleGiu(sel)
    End Sub

    ''' <summary>
    ''' Same dialog chain as btnDigAdd_Click, but the third step is the scale dialog and the limit
    ''' is 50 entries.
    ''' </summary>
    Private Sub btnAnaAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaAdd.Click
        If (numAnalogiche < 50) Then
            Dim dlgIn As frmINOUT = New frmINOUT(1, False, moduliAnalogicaSrg, My.Resources.analogicaInput, Location, Size)
            If (dlgIn.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                Dim dlgOut As frmINOUT = New frmINOUT(1, True, moduliAnalogicaDst, My.Resources.analogicaOutput, Location, Size)
                If (dlgOut.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                    Dim dlgScala As frmScala = New frmScala(Location, Size)
                    dlgScala.initNew()
                    If (dlgScala.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                        Dim analogica As clsAnalogica = New clsAnalogica(dlgIn, dlgOut, dlgScala)
                        analogiche(numAnalogiche) = analogica
                        numAnalogiche += 1
                        ' Keeps UcZLINKlistAnalogiche in the same order as analogiche, so list
                        ' indexes match array indexes.
                        UcZLINKlistAnalogiche.AddNext(analogica.srgNome, analogica.dstNome)
                    End If
                End If
            End If

        Else
            visualizzaMsgErrore(My.Resources.analogicheFull, Nothing)
        End If
    End Sub

    Private Sub btnAnaDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaDel.Click
        Dim sel As Integer = UcZLINKlistAnalogiche.getSelected()
        If (sel <> -1) Then
            ' Only an actual selection is removed, and -1 is ignored.
            RemoveAnalogicaAT(sel)
        End If
    End Sub

    Private Sub btnAnaSu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaSu.Click
        Dim sel As Integer = UcZLINKlistAnalogiche.getSelected()
        ' The selected index, possibly -1, is passed on as it is.
        spostaAnalogicaSu(sel)
    End Sub

    Private Sub btnAnaGiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaGiu.Click
        Dim sel As Integer = UcZLINKlistAnalogiche.getSelected()
        spostaAnalogicaGiu(sel)
    End Sub
#End Region

#Region "Caricamento e save Cfg"
    ''' <summary>
    ''' Fills the controls and the mapping arrays from INI file f, with cmbFunzEnabled held False
    ''' until the end. A missing key returns "", and CDec or CInt of "" throws InvalidCastException.
    ''' A value outside a NumericUpDown or TrackBar range throws ArgumentOutOfRangeException.
    ''' Neither is caught here, so cmbFunzEnabled then stays False.
    ''' </summary>
    Private Sub loadCfg(ByRef f As String)
        cmbFunzEnabled = False

        decodeCmb(ComboBoxBaudFisico, INI_LEGGI(f, sezMain, KeyBaudFisico, ""))
        decodeCmb(ComboBoxParityFisico, INI_LEGGI(f, sezMain, KeyParityFisico, ""))
        NumericUpDownBitStopFisico.Value = CDec(INI_LEGGI(f, sezMain, KeyBitStopFisico, ""))

        decodeCmb(cmbFunzionamento, INI_LEGGI(f, sezMain, KeyFunzionamento, ""))
        ' The operating mode is decoded first because it decides whether the bridge or the remote
        ' initialisation runs, before the remaining combos are set.
        If (cmbFunzionamento.SelectedIndex = FUNZ_CFG_MODIS_RTU) Then
            cmbFunzInitBridge()
        Else
            cmbFunzInitRemote()
        End If
        decodeCmb(ComboBoxTipoMSSL, INI_LEGGI(f, sezMain, KeyTipoMSSL, ""))
        NumericUpDownQuarantena.Value = CDec(INI_LEGGI(f, sezMain, KeyNumericUpDownQuarantena, ""))
        NumericUpDownTimeoutDiscovery.Value = CDec(INI_LEGGI(f, sezMain, KeyNumericUpDownTimeoutDiscovery, ""))
        NumericUpDownRetryRadio.Value = CDec(INI_LEGGI(f, sezMain, KeyRetryRadio, ""))
        NumericUpDownRetryPercorso.Value = CDec(INI_LEGGI(f, sezMain, KeyRetryPercorso, ""))
        TrackBarTimeoutRadio.Value = CInt(INI_LEGGI(f, sezMain, KeyTimeoutRadio, ""))
        TrackBarTimeoutBus.Value = CInt(INI_LEGGI(f, sezMain, KeyTimeoutBus, ""))
        decodeCmb(ComboBoxCifraturaRadio, INI_LEGGI(f, sezMain, KeyCifraturaRadio, ""))
        NumericUpDownChiaveRete.Value = CDec(INI_LEGGI(f, sezMain, KeyChiaveRete, ""))
        numRemIOdelay.Value = CDec(INI_LEGGI(f, sezMain, KeyRemIOdelay, ""))
        numRemIOntent.Value = CDec(INI_LEGGI(f, sezMain, KeyRemIOntent, ""))
        numRemIOtmo.Value = CDec(INI_LEGGI(f, sezMain, KeyRemIOtmo, ""))


        Dim key As String
        numDigitali = CInt(INI_LEGGI(f, sezMain, KeyRemIOndigitali, ""))
        ' Sections are numbered from 1 while the slots start at 0, so the second digital entry is
        ' read from sezDigitale followed by "2" into digitali(1).
        For i As Integer = 1 To numDigitali
            ' Built with no dialogs, and every field is then filled from the INI section.
            digitali(i - 1) = New clsDigitale(Nothing, Nothing, Nothing)
            key = String.Format("{0}{1}", sezDigitale, i)
            With digitali(i - 1)
                .tipo = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleTipo, ""))
                .srgDispositivo = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleSrgDispositivo, ""))
                .srgNome = INI_LEGGI(f, key, KeyRemIOdigitaleSrgNome, "")
                .srgMBtype = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleSrgMBtype, ""))
                .srgMBaddr = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleSrgMBaddr, ""))
                .srgMBreg = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleSrgMBreg, ""))
                .srgMBbit = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleSrgMBbit, ""))
                .dstDispositivo = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleDstDispositivo, ""))
                .dstNome = INI_LEGGI(f, key, KeyRemIOdigitaleDstNome, "")
                .dstMBtype = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleDstMBtype, ""))
                .dstMBaddr = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleDstMBaddr, ""))
                .dstMBreg = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleDstMBreg, ""))
                .dstMBbit = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleDstMBbit, ""))
                .invert = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleInvert, ""))
                .fault = CInt(INI_LEGGI(f, key, KeyRemIOdigitaleFault, ""))
            End With
        Next
        numAnalogiche = CInt(INI_LEGGI(f, sezMain, KeyRemIOnanalogiche, ""))
        For i As Integer = 1 To numAnalogiche
            analogiche(i - 1) = New clsAnalogica(Nothing, Nothing, Nothing)
            key = String.Format("{0}{1}", sezAnalogica, i)
            With analogiche(i - 1)
                .tipo = CInt(INI_LEGGI(f, key, KeyRemIOanalogicaTipo, ""))
                .srgDispositivo = CInt(INI_LEGGI(f, key, KeyRemIOanalogicaSrgDispositivo, ""))
                .srgNome = INI_LEGGI(f, key, KeyRemIOanalogicaSrgNome, "")
                .srgMBtype = CInt(INI_LEGGI(f, key, KeyRemIOanalogicaSrgMBtype, ""))
                .srgMBaddr = CInt(INI_LEGGI(f, key, KeyRemIOanalogicaSrgMBaddr, ""))
                .srgMBreg = CInt(INI_LEGGI(f, key, KeyRemIOanalogicaSrgMBreg, ""))
                .dstDispositivo = CInt(INI_LEGGI(f, key, KeyRemIOanalogicaDstDispositivo, ""))
                .dstNome = INI_LEGGI(f, key, KeyRemIOanalogicaDstNome, "")
                .dstMBtype = CInt(INI_LEGGI(f, key, KeyRemIOanalogicaDstMBtype, ""))
                .dstMBaddr = CInt(INI_LEGGI(f, key, KeyRemIOanalogicaDstMBaddr, ""))
                .dstMBreg = CInt(INI_LEGGI(f, key, KeyRemIOanalogicaDstMBreg, ""))
                ' The four scala values are the input range start and end followed by the output
                ' range start and end, read as Long.
                .scala(0) = CLng(INI_LEGGI(f, key, KeyRemIOanalogicaScalaInBegin, ""))
                .scala(1) = CLng(INI_LEGGI(f, key, KeyRemIOanalogicaScalaInEnd, ""))
                .scala(2) = CLng(INI_LEGGI(f, key, KeyRemIOanalogicaScalaOutBegin, ""))
                .scala(3) = CLng(INI_LEGGI(f, key, KeyRemIOanalogicaScalaOutEnd, ""))
                .fault = CInt(INI_LEGGI(f, key, KeyRemIOanalogicaFault, ""))
            End With
        Next
        cmbFunzEnabled = True
    End Sub

    ''' <summary>
    ''' Writes the same sections and keys that loadCfg reads, with each count stored in the main
    ''' section. Sections numbered above the current count, left from an earlier save, are not
    ''' touched, and loadCfg ignores them because it reads only up to the count.
    ''' </summary>
    Private Sub saveCFG(ByRef f As String)
        INI_SCRIVI(f, sezMain, KeyBaudFisico, encodeCmb(ComboBoxBaudFisico))
        INI_SCRIVI(f, sezMain, KeyParityFisico, encodeCmb(ComboBoxParityFisico))
        INI_SCRIVI(f, sezMain, KeyBitStopFisico, NumericUpDownBitStopFisico.Value)

        INI_SCRIVI(f, sezMain, KeyTipoMSSL, encodeCmb(ComboBoxTipoMSSL))
        INI_SCRIVI(f, sezMain, KeyFunzionamento, encodeCmb(cmbFunzionamento))
        INI_SCRIVI(f, sezMain, KeyNumericUpDownQuarantena, NumericUpDownQuarantena.Value)
        INI_SCRIVI(f, sezMain, KeyNumericUpDownTimeoutDiscovery, NumericUpDownTimeoutDiscovery.Value)
        INI_SCRIVI(f, sezMain, KeyRetryRadio, NumericUpDownRetryRadio.Value)
        INI_SCRIVI(f, sezMain, KeyRetryPercorso, NumericUpDownRetryPercorso.Value)
        INI_SCRIVI(f, sezMain, KeyTimeoutRadio, TrackBarTimeoutRadio.Value)
        INI_SCRIVI(f, sezMain, KeyCifraturaRadio, encodeCmb(ComboBoxCifraturaRadio))
        INI_SCRIVI(f, sezMain, KeyTimeoutBus, TrackBarTimeoutBus.Value)
        INI_SCRIVI(f, sezMain, KeyChiaveRete, NumericUpDownChiaveRete.Value)
        INI_SCRIVI(f, sezMain, KeyRemIOdelay, numRemIOdelay.Value)
        INI_SCRIVI(f, sezMain, KeyRemIOntent, numRemIOntent.Value)
        INI_SCRIVI(f, sezMain, KeyRemIOtmo, numRemIOtmo.Value)

        Dim ind As String
        Dim d As clsDigitale
        Dim a As clsAnalogica

        INI_SCRIVI(f, sezMain, KeyRemIOndigitali, numDigitali)
        ' Numbering starts at 1 to match loadCfg, so digitali(0) is written to section sezDigitale
        ' followed by "1".
        For i As Integer = 1 To numDigitali
            d = digitali(i - 1)
            ind = String.Format("{0}{1}", sezDigitale, i)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleTipo, d.tipo)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleSrgDispositivo, d.srgDispositivo)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleSrgNome, d.srgNome)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleSrgMBtype, d.srgMBtype)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleSrgMBaddr, d.srgMBaddr)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleSrgMBreg, d.srgMBreg)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleSrgMBbit, d.srgMBbit)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleDstDispositivo, d.dstDispositivo)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleDstNome, d.dstNome)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleDstMBtype, d.dstMBtype)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleDstMBaddr, d.dstMBaddr)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleDstMBreg, d.dstMBreg)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleDstMBbit, d.dstMBbit)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleInvert, d.invert)
            INI_SCRIVI(f, ind, KeyRemIOdigitaleFault, d.fault)
        Next
        INI_SCRIVI(f, sezMain, KeyRemIOnanalogiche, numAnalogiche)
        ' Same numbering as the digital loop, and scala(0..3) are written in the order loadCfg
        ' reads them back.
        For i As Integer = 1 To numAnalogiche
            a = analogiche(i - 1)
            ind = String.Format("{0}{1}", sezAnalogica, i)
            INI_SCRIVI(f, ind, KeyRemIOanalogicaTipo, a.tipo)
            INI_SCRIVI(f, ind, KeyRemIOanalogicaSrgDispositivo, a.srgDispositivo)
            INI_SCRIVI(f, ind, KeyRemIOanalogicaSrgNome, a.srgNome)
            INI_SCRIVI(f, ind, KeyRemIOanalogicaSrgMBtype, a.srgMBtype)
            INI_SCRIVI(f, ind, KeyRemIOanalogicaSrgMBaddr, a.srgMBaddr)
            INI_SCRIVI(f, ind, KeyRemIOanalogicaSrgMBreg, a.srgMBreg)
            INI_SCRIVI(f, ind, KeyRemIOanalogicaDstDispositivo, a.dstDispositivo)
            INI_SCRIVI(f, ind, KeyRemIOanalogicaDstNome, a.dstNome)
            INI_SCRIVI(f, ind, KeyRemIOanalogicaDstMBtype, a.dstMBtype)
            INI_SCRIVI(f, ind, KeyRemIOanalogicaDstMBaddr, a.dstMBaddr)
            INI_SCRIVI(f, ind, KeyRemIOanalogicaDstMBreg, a.dstMBreg)
            INI_SCRIVI(f, ind, KeyRemIOanalogicaScalaInBegin, a.scala(0))
            INI_SCRIVI(f, ind, KeyRemIOanalogicaScalaInEnd, a.scala(1))
            INI_SCRIVI(f, ind, KeyRemIOanalogicaScalaOutBegin, a.scala(2))
            INI_SCRIVI(f, ind, KeyRemIOanalogicaScalaOutEnd, a.scala(3))
            INI_SCRIVI(f, ind, KeyRemIOanalogicaFault, a.fault)
        Next
    End Sub
#End Region

End Class
