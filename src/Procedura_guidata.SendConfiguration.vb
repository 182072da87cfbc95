' Sends the wizard's configuration to a board over Modbus RTU and converts values between 32-bit
' numbers and pairs of 16-bit registers. sendModbus opens the serial port through mCom and binds
' it to mRtu. It writes setup registers at address 254, then switches to address 1. There it
' drives command register 100 through a fixed sequence, around the digital and analog channel
' tables and their name blocks, while advancing a progress bar. Every failed step goes through
' sendModbusError, which closes the port and shows an error only when sh is True. sendModbusToBL
' sends a single command the same way, and btnLoadStrum_Click runs receiveModbus and moves the
' wizard to a state chosen by the result.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region " Comunicazione modbus"

    'Funzione che invia la configurazione da fare alle schede tramite modbus eseguendo una procedura
    'completa
    Function sendModbus(ByRef pBar1 As ProgressBar, Optional sh As Boolean = True) As Boolean

        ' Line-setting code for the physical port: baud index times 4, plus 0 for NONE parity with
        ' 1 stop bit, 1 for EVEN, 2 for ODD and 3 for NONE with 2 stop bits. For example, 9600
        ' (index 2) with EVEN gives 9. It stays 0 when no branch matches, which is the same code
        ' as 2400 NONE with 1 stop bit.
        Dim chBitStopFisico As Integer

        Try

            'si assicura che la porta sia chiusa
            If mCom.Serial_isOpen() Then mCom.Serial_Close()

            ' With no port selected, SelectedIndex is -1 and this lookup throws. The Catch reports
            ' that as a send error.
            ' The configuration link always runs at 9600 baud, 8 data bits, no parity, 2 stop
            ' bits, whatever baud is chosen in cmbModbusBaud.
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.Two, 500, IO.Ports.Handshake.None)

            mRtu.Modbus_setSerial(mCom)

            mRtu.nRetry = 5

            'setta l'indirizzo modbus  a 254 per inviare l'indirizzo della scheda
            mRtu.Address = 254

            mRtu.Timeout = 1000

            'scrive l'indirizzo della scheda
            Dim values(5) As Integer

            ' Model index 0 builds registers 0 to 3 from the discovery timeout, and every other
            ' model writes fixed words.
            If ComboBoxModel.SelectedIndex = 0 Then

                'DNET42
                values(0) = &H3F08
                ' The timeout's high byte goes in the low byte of values(1), and its low byte goes
                ' in the high byte of values(2) beside a 4. For example, 300 (0x012C) gives 0x2801
                ' and 0x2C04. The division is exact because the low byte is masked off first.
                values(1) = CInt(&H2800 + ((CLng(NumericUpDownTimeoutDiscovery.Value) And &HFF00) / 256))
                values(2) = CInt((CLng(NumericUpDownTimeoutDiscovery.Value) And &HFF) * 256 + 4)
                values(3) = &H3
            Else
                values(0) = &H1113
                values(1) = &H2704
                values(2) = &H204
                values(3) = &H3
            End If

            ' Write_Multiple_Register signals failure with an empty reply. Every write here checks
            ' Length = 0 and aborts through sendModbusError.
            If (mRtu.Write_Multiple_Register(0, 4, values).Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            'modifica lo stato delle porte seriali
            values(0) = CInt(NumericUpDownRetryRadio.Value * 256 + NumericUpDownRetryPercorso.Value)
            ' Packs two settings into one word, radio value in the high byte and the other in the
            ' low byte. This only holds while each is below 256.
            values(1) = CInt(TrackBarTimeoutRadio.Value * 256 + TrackBarTimeoutBus.Value)
            ' 1024 + 3 is 0x0403: 4 in the high byte and 3 in the low byte.
            values(2) = 1024 + 3
            If ComboBoxBaudFisico.SelectedIndex = 0 Then
                'baud 2400
                If (ComboBoxParityFisico.SelectedIndex = 0) Then
                    'NONE
                    If (NumericUpDownBitStopFisico.Value = 1) Then
                        chBitStopFisico = 0
                    ElseIf (NumericUpDownBitStopFisico.Value = 2) Then
                        chBitStopFisico = 3
                    End If
                ElseIf (ComboBoxParityFisico.SelectedIndex = 1) Then
                    'EVEN
                    chBitStopFisico = 1
                ElseIf (ComboBoxParityFisico.SelectedIndex = 2) Then
                    'ODD
                    chBitStopFisico = 2
                End If

            ElseIf (ComboBoxBaudFisico.SelectedIndex = 1) Then
                'baud 4800
                If (ComboBoxParityFisico.SelectedIndex = 0) Then
                    'NONE
                    If (NumericUpDownBitStopFisico.Value = 1) Then
                        chBitStopFisico = 4
                    ElseIf (NumericUpDownBitStopFisico.Value = 2) Then
                        chBitStopFisico = 7
                    End If
                ElseIf (ComboBoxParityFisico.SelectedIndex = 1) Then
                    'EVEN
                    chBitStopFisico = 5
                ElseIf (ComboBoxParityFisico.SelectedIndex = 2) Then
                    'ODD
                    chBitStopFisico = 6
                End If


            ElseIf (ComboBoxBaudFisico.SelectedIndex = 2) Then
                'baud 9600
                If (ComboBoxParityFisico.SelectedIndex = 0) Then
                    'NONE
                    If (NumericUpDownBitStopFisico.Value = 1) Then
                        chBitStopFisico = 8
                    ElseIf (NumericUpDownBitStopFisico.Value = 2) Then
                        chBitStopFisico = 11
                    End If
                ElseIf (ComboBoxParityFisico.SelectedIndex = 1) Then
                    'EVEN
                    chBitStopFisico = 9
                ElseIf (ComboBoxParityFisico.SelectedIndex = 2) Then
                    'ODD
                    chBitStopFisico = 10
                End If

            ElseIf (ComboBoxBaudFisico.SelectedIndex = 3) Then
                'baud 14400
                If (ComboBoxParityFisico.SelectedIndex = 0) Then
                    'NONE
                    If (NumericUpDownBitStopFisico.Value = 1) Then
                        chBitStopFisico = 12
                    ElseIf (NumericUpDownBitStopFisico.Value = 2) Then
                        chBitStopFisico = 15
                    End If
                ElseIf (ComboBoxParityFisico.SelectedIndex = 1) Then
                    'EVEN
                    chBitStopFisico = 13
                ElseIf (ComboBoxParityFisico.SelectedIndex = 2) Then
                    'ODD
                    chBitStopFisico = 14
                End If

            ElseIf (ComboBoxBaudFisico.SelectedIndex = 4) Then
                'baud 28800
                If (ComboBoxParityFisico.SelectedIndex = 0) Then
                    'NONE
                    If (NumericUpDownBitStopFisico.Value = 1) Then
                        chBitStopFisico = 16
                    ElseIf (NumericUpDownBitStopFisico.Value = 2) Then
                        chBitStopFisico = 19
                    End If
                ElseIf (ComboBoxParityFisico.SelectedIndex = 1) Then
                    'EVEN
                    chBitStopFisico = 17
                ElseIf (ComboBoxParityFisico.SelectedIndex = 2) Then
                    'ODD
                    chBitStopFisico = 18
                End If

            ElseIf (ComboBoxBaudFisico.SelectedIndex = 5) Then
                'baud 38400
                If (ComboBoxParityFisico.SelectedIndex = 0) Then
                    'NONE
                    If (NumericUpDownBitStopFisico.Value = 1) Then
                        chBitStopFisico = 20
                    ElseIf (NumericUpDownBitStopFisico.Value = 2) Then
                        chBitStopFisico = 23
                    End If
                ElseIf (ComboBoxParityFisico.SelectedIndex = 1) Then
                    'EVEN
                    chBitStopFisico = 21
                ElseIf (ComboBoxParityFisico.SelectedIndex = 2) Then
                    'ODD
                    chBitStopFisico = 22
                End If

            ElseIf (ComboBoxBaudFisico.SelectedIndex = 6) Then
                'baud 56000
                If (ComboBoxParityFisico.SelectedIndex = 0) Then
                    'NONE
                    If (NumericUpDownBitStopFisico.Value = 1) Then
                        chBitStopFisico = 24
                    ElseIf (NumericUpDownBitStopFisico.Value = 2) Then
                        chBitStopFisico = 27
                    End If
                ElseIf (ComboBoxParityFisico.SelectedIndex = 1) Then
                    'EVEN
                    chBitStopFisico = 25
                ElseIf (ComboBoxParityFisico.SelectedIndex = 2) Then
                    'ODD
                    chBitStopFisico = 26
                End If

            ElseIf (ComboBoxBaudFisico.SelectedIndex = 7) Then
                'baud 115200
                If (ComboBoxParityFisico.SelectedIndex = 0) Then
                    'NONE
                    If (NumericUpDownBitStopFisico.Value = 1) Then
                        chBitStopFisico = 28
                    ElseIf (NumericUpDownBitStopFisico.Value = 2) Then
                        chBitStopFisico = 31
                    End If
                ElseIf (ComboBoxParityFisico.SelectedIndex = 1) Then
                    'EVEN
                    chBitStopFisico = 29
                ElseIf (ComboBoxParityFisico.SelectedIndex = 2) Then
                    'ODD
                    chBitStopFisico = 30
                End If

            End If
            ' The quarantine value goes in the high byte above the line code. For example, 9600
            ' EVEN (9) with quarantine 2 gives 0x0209 = 521.
            chBitStopFisico = chBitStopFisico + NumericUpDownQuarantena.Value * 256
            values(3) = chBitStopFisico
            ' The encryption index sits in the high byte and the low byte stays zero.
            values(4) = ComboBoxCifraturaRadio.SelectedIndex * 256
            ' Only values(0) to values(4) go out, to registers 4 to 8. values(5) is not sent.
            If (mRtu.Write_Multiple_Register(4, 5, values).Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            ' Progress milestones run 20, 25, 30, 35, then 35 to 55 for digital channels, 55 to 85
            ' for analog ones, then 90 and 100.
            pBar1.Value = 20

            ' Splits the network key across registers 11 and 12, high 16 bits first. For example,
            ' 0x12345678 becomes 0x1234 and 0x5678.
            values(0) = (CLng(NumericUpDownChiaveRete.Value) And &HFFFF0000) >> 16
            values(1) = CLng(NumericUpDownChiaveRete.Value) And &HFFFF
            If (mRtu.Write_Multiple_Register(11, 2, values).Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' From here the board is addressed as 1. Register 100 then receives commands 2, 4 and
            ' 6 before the tables, and 3 and 1 after them, in that order.
            mRtu.Address = 1
            'Azione di reset
            If (mRtu.Write_Single_Register(100, 2).Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 25

            'Leggi periferiche
            If (mRtu.Write_Single_Register(100, 4).Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            'Programma periferiche
            If (mRtu.Write_Single_Register(100, 6).Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 30

            ' A fresh four-element array keeps the written count equal to the array length.
            values = New Integer(3) {}
            ' Low byte bit layout: parity index in bits 0-1, type index times 4 in bit 2, mode
            ' index times 8 in bit 3 and stop bits minus one in bit 4. The high byte holds the
            ' mappaBaud entry. For example, EVEN, 2 stop bits, type 1 and mode 0 give a low byte
            ' of 1 + 16 + 4 = 21. The bits stay separate only while type and mode indices are 0 or
            ' 1.
            values(0) = mappaBaud(ComboBoxBaudFisico.SelectedIndex) * 256 + (ComboBoxParityFisico.SelectedIndex + ((NumericUpDownBitStopFisico.Value - 1) * 16)) + (ComboBoxTipoMSSL.SelectedIndex * 4 + cmbFunzionamento.SelectedIndex * 8)
            values(1) = numRemIOtmo.Value
            values(2) = numRemIOdelay.Value
            values(3) = numRemIOntent.Value
            ' Goes to registers 2 to 5.
            If (mRtu.Write_Multiple_Register(2, 4, values).Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 35

            'digitali
            values = New Integer(5) {}
            Dim tmpValue() As Integer
            Dim d As clsDigitale
            ' Each digital channel takes 6 registers at 1000 + (i-1)*6 and 18 name registers at
            ' 10000 + (i-1)*18. For example, channel 3 uses 1012-1017 and 10036-10053. With
            ' numDigitali = 0 the loop is skipped and progress stays at 35.
            For i = 1 To numDigitali
                d = digitali(i - 1)
                'aggiorna lo stato del canale sulla RAM
                values(0) = 256 + d.srgMBtype
                ' The source register straddles two words. For example, address 5, register 0x0123
                ' and bit 7 give values(1) = 0x0501 and values(2) = 0x2307.
                values(1) = d.srgMBaddr * 256 + d.srgMBreg \ 256
                values(2) = (d.srgMBreg Mod 256) * 256 + d.srgMBbit
                values(3) = (d.dstMBtype * 256) + d.dstMBaddr
                values(4) = d.dstMBreg
                ' The destination bit goes in the high byte, and the low byte collects the flags
                ' below: 0x80 invert, 0x40 fault mode, 0x01 fault.
                values(5) = d.dstMBbit * 256 + 0

                If d.invert Then values(5) = values(5) Or &H80
                If d.faultMode Then values(5) = values(5) Or &H40
                If d.fault Then values(5) = values(5) Or &H1

                If (mRtu.Write_Multiple_Register(1000 + (i - 1) * 6, 6, values).Length = 0) Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                'nomi
                ReDim tmpValue(17)

                ' ReDim just before gives buildNome a fresh zeroed 18-element array for each
                ' channel, so no name data carries over.
                buildNome(d.srgDispositivo, d.srgNome, d.dstDispositivo, d.dstNome, tmpValue)

                If (mRtu.Write_Multiple_Register(10000 + (i - 1) * 18, 18, tmpValue).Length = 0) Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                ' CSng forces a fractional ratio so the bar moves within 35 to 55. For example, 4
                ' channels at i = 2 gives 45.
                pBar1.Value = 35 + CInt(20 * (i / CSng(numDigitali)))
            Next



            'analogiche
            Dim a As clsAnalogica
            ' Each analog channel takes 15 registers at 2000 + (i-1)*15. Its names start at 10360,
            ' which is 10000 plus 20 digital name blocks of 18.
            values = New Integer(14) {}
            For i = 1 To numAnalogiche
                a = analogiche(i - 1)
                values(0) = 0
                values(1) = a.srgMBtype * 256 + a.srgMBaddr
                values(2) = a.srgMBreg
                values(3) = a.dstMBtype * 256 + a.dstMBaddr
                values(4) = a.dstMBreg
                values(5) = a.scala(0) \ &H10000
                values(6) = a.scala(0) Mod &H10000

                ' Each scale point takes a pair of registers starting at 5, 7, 9 and 11. It is
                ' treated as signed only for the two signed types.
                setSignedLong(values, 5, a.scala(0), a.tipo = DataTypeRegister.Signed16Bit Or a.tipo = DataTypeRegister.Signed32Bit)
                setSignedLong(values, 7, a.scala(1), a.tipo = DataTypeRegister.Signed16Bit Or a.tipo = DataTypeRegister.Signed32Bit)
                setSignedLong(values, 9, a.scala(2), a.tipo = DataTypeRegister.Signed16Bit Or a.tipo = DataTypeRegister.Signed32Bit)
                setSignedLong(values, 11, a.scala(3), a.tipo = DataTypeRegister.Signed16Bit Or a.tipo = DataTypeRegister.Signed32Bit)

                ' The fault value takes registers 13-14 and is always passed as unsigned.
                setSignedLong(values, 13, a.fault, False)

                ' Flag word: 0x40 when faultMode is 0, 0x01 for signed types, then 0x200 for
                ' 16-bit types or 0x300 otherwise. For example, Signed32Bit with faultMode 1 gives
                ' 0x0301.
                If a.faultMode = 0 Then values(0) = values(0) Or &H40
                If a.tipo = DataTypeRegister.Signed16Bit Or a.tipo = DataTypeRegister.Signed32Bit Then values(0) = values(0) Or &H1
                If a.tipo = DataTypeRegister.UnSigned16Bit Or a.tipo = DataTypeRegister.Signed16Bit Then
                    values(0) = values(0) Or &H200
                Else
                    values(0) = values(0) Or &H300
                End If

                ' Maps negative words to their 16-bit two's-complement form before sending, so -1
                ' becomes 65535.
                For k As Integer = 0 To 14
                    If values(k) < 0 Then values(k) = &H10000 + values(k)
                Next

                If (mRtu.Write_Multiple_Register(2000 + (i - 1) * 15, 15, values).Length = 0) Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                'nomi
                ReDim tmpValue(17)

                buildNome(a.srgDispositivo, a.srgNome, a.dstDispositivo, a.dstNome, tmpValue)

                If (mRtu.Write_Multiple_Register(10360 + (i - 1) * 18, 18, tmpValue).Length = 0) Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

                ' Analog progress spans 55 to 85 the same way as the digital loop.
                pBar1.Value = 55 + CInt(30 * (i / CSng(numAnalogiche)))
            Next

            'Applica fatto
            If (mRtu.Write_Single_Register(100, 3).Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 90

            If (mRtu.Write_Single_Register(100, 1).Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 100

            ' The port is closed here only on success. Failure paths close it in sendModbusError.
            mCom.Serial_Close()

            ' With sh False the caller gets only the return value and no message box.
            If (sh) Then visualizzaMsg(My.Resources.SendOk)

            Return True

        Catch ex As Exception
            ' Exceptions from opening the port or from any write end here, with the same result as
            ' a failed write.
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function

    'ritona true se la configurazione e' stata mandata correttamente al bootloader
    'false altrimenti
    Function sendModbusToBL(Optional sh As Boolean = True) As Boolean

        Try

            'se la porta e' gia' aperta la chiude
            If mCom.Serial_isOpen() Then mCom.Serial_Close()

            ' Uses the same fixed link settings as sendModbus.
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.Two, 500, IO.Ports.Handshake.None)

            mRtu.Modbus_setSerial(mCom)

            ' Unlike sendModbus, this uses 3 retries and starts directly at address 1.
            mRtu.nRetry = 3

            'setta l'indirizzo a 1 perchè si puo comunicare con la scheda solo tramite l'indirizzo assegnato
            mRtu.Address = 1

            mRtu.Timeout = 1000

            ' A single command, 5, to register 100 is the whole exchange.
            If (mRtu.Write_Single_Register(100, 5).Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            mCom.Serial_Close()

            If (sh) Then visualizzaMsg(My.Resources.SendOk)

            Return True

        Catch ex As Exception
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds a Single from two registers, with the first register holding the high word. Byte
    ''' order follows BitConverter on a little-endian machine. For example, 0x3F80, 0x0000 gives
    ''' 1.0. An empty reply returns Nothing, which becomes 0.0.
    ''' </summary>
    Private Function getFloat(ByRef reply() As Integer, ind As Integer) As Single
        Dim b(3) As Byte       'array di 4 Byte
        If reply.Length = 0 Then Return Nothing

        b(1) = reply(ind + 1) \ &H100
        b(0) = reply(ind + 1) Mod &H100
        b(3) = reply(ind + 0) \ &H100
        b(2) = reply(ind + 0) Mod &H100

        Return System.BitConverter.ToSingle(b, 0)
    End Function

    ''' <summary>
    ''' Inverse of getFloat: 1.0 writes reply(ind) = 0x3F80 and reply(ind+1) = 0. reply must already
    ''' hold index ind + 1.
    ''' </summary>
    Private Sub setFloat(ByRef reply() As Integer, ind As Integer, s As Single)
        Dim b() As Byte
        b = System.BitConverter.GetBytes(s)
        reply(ind + 1) = b(1) * 256 + b(0)
        reply(ind + 0) = b(3) * 256 + b(2)
    End Sub

    ''' <summary>
    ''' ex is Nothing when a write returned an empty reply, and holds the exception when one was
    ''' caught.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As Exception, sh As Boolean)
        'se la porta e' aperta la chiude
        If mCom.Serial_isOpen() Then mCom.Serial_Close()
        If (sh) Then
            visualizzaMsgErrore(My.Resources.SendErr, ex)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Both load buttons stay disabled while receiveModbus runs, so a second load cannot start
    ''' mid-transfer. They are re-enabled on either outcome.
    ''' </summary>
    Private Sub btnLoadStrum_Click(sender As Object, e As EventArgs) Handles btnLoadStrum.Click
        btnLoadFile.Enabled = False
        btnLoadStrum.Enabled = False

        pBar2.Value = 0
        pBar2.Visible = True

        If (receiveModbus()) Then
            ' Success moves the wizard to state 9. Failure returns to state 1 with the
            ' not-connected text.
            stato = 9
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        Else
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If

        btnLoadFile.Enabled = True
        btnLoadStrum.Enabled = True

        pBar2.Value = 0
        pBar2.Visible = False

    End Sub

    ''' <summary>
    ''' Joins two registers with the first as the high word. For example, 1 and 2 give 65538.
    ''' </summary>
    Private Function getUnsignedLong(ByRef reply() As Integer, ind As Integer) As ULong
        getUnsignedLong = CType(reply(ind) * &H10000L + reply(ind + 1), ULong)
    End Function

    Private Function getSignedLong(ByRef reply() As Integer, ind As Integer) As Long
        ' The high word is not sign-extended, so 0xFFFF and 0xFFFF give 4294967295 rather than -1.
        getSignedLong = reply(ind) * &H10000L + reply(ind + 1)
    End Function

End Class
