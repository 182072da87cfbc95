' Handles the channel-editing and connection parts of a wizard form. Digital and analog channel
' entries are kept in fixed-size arrays (digitali, analogiche), and every edit, move or removal is
' applied to both the array and its list control at the same index so the two stay in step.
' Editing chains three modal dialogs, and the array entry is replaced only if all three return OK.
' The form also loads preset timing values, lists or probes serial ports, and sends a single
' Modbus register write over the port selected in cmbModbusCom.
Imports Controlli
Imports System.IO.Ports

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    Private Function sendModbusClearCntFailWrite() As Boolean
        ' Returns True only when the write gives back a non-empty array; any exception, including
        ' an invalid SelectedIndex in the port combo, is reported through rcvModbusError and
        ' yields False.
        Try

            '--------- SERIALE -----------
            If mCom.Serial_isOpen() Then
                ' Closing any open port first lets Serial_Open reopen it with these exact
                ' settings: 9600 baud, no parity, 8 data bits, two stop bits.
                mCom.Serial_Close()
            End If

            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), 9600, Parity.None, 8, StopBits.Two, 500, Handshake.None)
            mRtu.Modbus_setSerial(mCom)

            ' Retry count, slave address and timeout are set again on every call before the write.
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000


            ' Writes &H8 (8) to register 100; an empty result array is treated as a failed write.
            Dim val() As Integer = mRtu.Write_Single_Register(100, &H8)

            If val.Length = 0 Then
                rcvModbusError(Nothing)
                Return False
            Else
                ' The port is closed only on success; on the failure paths it stays open until the
                ' next call closes it at the start.
                mCom.Serial_Close()
                Return True
            End If
        Catch ex As Exception
            rcvModbusError(ex)
            Return False
        End Try
    End Function

    Private Sub btnTestAzzeraCntFailRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestAzzeraCntFailRead.Click
        ' The Boolean result is ignored here; failures reach the user only through rcvModbusError.
        sendModbusClearCntFailRead()
    End Sub
    Private Sub btnTestAzzeraCntFailWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestAzzeraCntFailWrite.Click
        sendModbusClearCntFailWrite()
    End Sub

    Private Sub btnAnaModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaModifica.Click
        Dim pos As Integer
        Dim frmanasrg As frmINOUT
        Dim frmanadst As frmINOUT
        Dim frmanascala As frmScala
        Dim ana As clsAnalogica

        ' getSelected returns -1 when no row is selected, and then nothing happens.
        pos = UcZLINKlistAnalogiche.getSelected
        If pos <> -1 Then
            'finestra moduli
            frmanasrg = New frmINOUT(1, False, moduliAnalogicaSrg, My.Resources.analogicaInput, Location, Size)
            ' Each dialog is filled from the current entry, so cancelling any of the three leaves
            ' analogiche(pos) untouched, because a new clsAnalogica is built from all three
            ' dialogs only after the last OK.
            frmanasrg.initAnaSrg(analogiche(pos))
            If frmanasrg.ShowDialog = DialogResult.OK Then

                frmanadst = New frmINOUT(1, True, moduliAnalogicaDst, My.Resources.analogicaOutput, Location, Size)
                frmanadst.initAnaDst(analogiche(pos))
                If frmanadst.ShowDialog = DialogResult.OK Then

                    frmanascala = New frmScala(Location, Size)
                    frmanascala.init(analogiche(pos))
                    If frmanascala.ShowDialog = DialogResult.OK Then

                        ana = New clsAnalogica(frmanasrg, frmanadst, frmanascala)
                        analogiche(pos) = ana
                        ' The list row is updated with the names from the new object so the
                        ' display matches the array.
                        UcZLINKlistAnalogiche.modifica(pos, ana.srgNome, ana.dstNome)
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub btnDigModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigModifica.Click
        Dim pos As Integer
        Dim frmdigsrg As frmINOUT
        Dim frmdigdst As frmINOUT
        Dim frmdigoptions As frmDigitale
        Dim dig As clsDigitale

        ' Same three-step flow as btnAnaModifica_Click, with channel type 0 instead of 1 and a
        ' frmDigitale options dialog in place of frmScala.
        pos = UcZLINKlistDigitali.getSelected
        If pos <> -1 Then
            'finestra moduli
            frmdigsrg = New frmINOUT(0, False, moduliDigitaliSrg, My.Resources.digitaliInput, Location, Size)
            frmdigsrg.initDigSrg(digitali(pos))
            If frmdigsrg.ShowDialog = DialogResult.OK Then

                frmdigdst = New frmINOUT(0, True, moduliDigitaliDst, My.Resources.digitaliOutput, Location, Size)
                frmdigdst.initDigDst(digitali(pos))
                If frmdigdst.ShowDialog = DialogResult.OK Then

                    frmdigoptions = New frmDigitale(Location, Size)
                    frmdigoptions.init(digitali(pos))
                    If frmdigoptions.ShowDialog = DialogResult.OK Then

                        dig = New clsDigitale(frmdigsrg, frmdigdst, frmdigoptions)
                        digitali(pos) = dig
                        UcZLINKlistDigitali.modifica(pos, dig.srgNome, dig.dstNome)
                    End If
                End If
            End If
        End If
    End Sub

    Public Sub spostaDigitaleSu(ByVal pos As Integer)
        Dim dig As clsDigitale
        Dim digSopra As clsDigitale
        ' Swaps the entry with the one above it, then moves the list row the same way; for
        ' example, pos 3 swaps slots 2 and 3. Position 0 and -1 are ignored.
        If (pos <> -1) And (pos <> 0) Then
            dig = digitali(pos)
            digSopra = digitali(pos - 1)
            digitali(pos - 1) = dig
            digitali(pos) = digSopra
            UcZLINKlistDigitali.spostaSu(pos)
        End If
    End Sub
    Public Sub spostaDigitaleGiu(ByVal pos As Integer)
        Dim dig As clsDigitale
        Dim digSotto As clsDigitale
        ' numDigitali - 1 is the last used slot, so the bottom entry cannot move down into an
        ' empty slot.
        If (pos <> -1) And (pos <> numDigitali - 1) Then
            dig = digitali(pos)
            digSotto = digitali(pos + 1)
            digitali(pos + 1) = dig
            digitali(pos) = digSotto
            UcZLINKlistDigitali.spostaGiu(pos)
        End If
    End Sub

    Public Sub spostaAnalogicaSu(ByVal pos As Integer)
        Dim ana As clsAnalogica
        Dim AnaSopra As clsAnalogica
        ' Analog counterpart of spostaDigitaleSu, working on analogiche and UcZLINKlistAnalogiche.
        If (pos <> -1) And (pos <> 0) Then
            ana = analogiche(pos)
            AnaSopra = analogiche(pos - 1)
            analogiche(pos - 1) = ana
            analogiche(pos) = AnaSopra
            UcZLINKlistAnalogiche.spostaSu(pos)
        End If
    End Sub
    Public Sub spostaAnalogicaGiu(ByVal pos As Integer)
        Dim ana As clsAnalogica
        Dim AnaSotto As clsAnalogica
        ' Analog counterpart of spostaDigitaleGiu, bounded by numAnalogiche.
        If (pos <> -1) And (pos <> numAnalogiche - 1) Then
            ana = analogiche(pos)
            AnaSotto = analogiche(pos + 1)
            analogiche(pos + 1) = ana
            analogiche(pos) = AnaSotto
            UcZLINKlistAnalogiche.spostaGiu(pos)
        End If
    End Sub

    Public Sub RemoveDigitaleAT(ByVal pos As Integer)
        Dim i As Integer
        Dim temp(19) As clsDigitale
        ' Copies entries before pos unchanged into a new 20-slot array.
        For i = 0 To pos - 1
            temp(i) = digitali(i)
        Next

        ' Entries after pos move down one slot to close the gap. For example, removing pos 2 puts
        ' old entry 3 into slot 2. The last slot is left as Nothing.
        For i = pos + 1 To 19
            temp(i - 1) = digitali(i)
        Next

        digitali = temp
        numDigitali -= 1
        ' removeSelected removes the list's selected row rather than pos, so callers must pass the
        ' selected index for the array and list to stay aligned.
        UcZLINKlistDigitali.removeSelected()

    End Sub

    ''' <summary>
    ''' Same as RemoveDigitaleAT but with 50 slots. The last slot is left as Nothing.
    ''' </summary>
    Public Sub RemoveAnalogicaAT(ByVal pos As Integer)
        Dim i As Integer
        Dim temp(49) As clsAnalogica
        For i = 0 To pos - 1
            temp(i) = analogiche(i)
        Next

        For i = pos + 1 To 49
            temp(i - 1) = analogiche(i)
        Next

        ' The new array replaces the old one and the count drops by one; as with the digital
        ' version, pos must match the row selected in UcZLINKlistAnalogiche.
        analogiche = temp
        numAnalogiche -= 1
        UcZLINKlistAnalogiche.removeSelected()

    End Sub

    Private Sub ButtonLoadPuntoPunto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoadPuntoPunto.Click
        ' The text boxes get trackbar value × 31.25: 4 × 31.25 = 125 and 16 × 31.25 = 500.
        NumericUpDownQuarantena.Value = 0
        NumericUpDownTimeoutDiscovery.Value = 1000
        NumericUpDownRetryRadio.Value = 1
        TrackBarTimeoutBus.Value = 4
        TextBoxmsTimeoutBus.Text = 125
        TextBoxmsTimeoutRadio.Text = 500
        TrackBarTimeoutRadio.Value = 16
    End Sub

    Private Sub ButtonLoadMeshSimple_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoadMeshSimple.Click
        ' Identical to the point-to-point preset except that NumericUpDownRetryRadio is set to 3
        ' instead of 1.
        NumericUpDownQuarantena.Value = 0
        NumericUpDownTimeoutDiscovery.Value = 1000
        NumericUpDownRetryRadio.Value = 3
        TrackBarTimeoutBus.Value = 4
        TextBoxmsTimeoutBus.Text = 125
        TextBoxmsTimeoutRadio.Text = 500
        TrackBarTimeoutRadio.Value = 16
    End Sub

    Private Sub TrackBarTimeoutBus_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarTimeoutBus.ValueChanged
        ' Each trackbar step is 31.25; for example, value 4 shows 125. The Double is converted
        ' implicitly to the text.
        TextBoxmsTimeoutBus.Text = TrackBarTimeoutBus.Value * 31.25
    End Sub

    Private Sub btnRicercaMan_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaMan.Click
        ' Moves to the manual search step: both navigation buttons are enabled, offline mode is
        ' set, and the port combo is filled without probing.
        stato = 11
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        setOffline(True)
        AddComs()
    End Sub

    Private Function ricercaOffline() As Boolean
        Dim porte() As String = mCom.Get_Serial()
        Array.Sort(porte)
        ' Ports are probed in descending string order; for example, COM1, COM10, COM2, COM3 are
        ' tried as COM3, COM2, COM10, COM1.
        Array.Reverse(porte)
        If porte.Length > 0 Then
            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(porte)
            ' The first port stays selected as a default even if no port answers; the loop
            ' reselects the first one for which checkConnected returns True and stops there.
            cmbModbusCom.SelectedIndex = 0
            For i As Integer = 0 To porte.Length - 1
                If checkConnected(porte(i)) Then
                    cmbModbusCom.SelectedIndex = i
                    showStatoConnesso()
                    Return True
                End If
            Next
        End If
        ' Reached when there are no ports or none answered.
        txtStato.Text = My.Resources.StNonConnesso
        Return False
    End Function

    Private Sub AddComs()
        cmbModbusCom.Items.Clear()
        ' Ports are listed in the order Get_Serial returns them; with no ports the selection stays
        ' empty.
        cmbModbusCom.Items.AddRange(mCom.Get_Serial())
        If cmbModbusCom.Items.Count > 0 Then
            cmbModbusCom.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpgrade.Click
        ' Sets step 14 and resets the firmware-update controls: only file selection is enabled,
        ' the code field and progress controls are hidden, and the current fw value is shown.
        stato = 14
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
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
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposes the designer's component container only on explicit disposal, not from the
        ' finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
