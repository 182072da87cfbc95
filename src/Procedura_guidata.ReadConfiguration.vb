' Reads a device's configuration over Modbus RTU on a serial port and loads it into the wizard's
' controls and its digital and analog channel tables; the file also holds the handlers that move
' the wizard between pages. receiveModbus first asks slave 254 for the timing, radio, serial-port
' and network-key settings. It then switches mRtu to slave 1 to read the I/O settings and up to 20
' digital and 50 analog channel blocks, each with its own name block. receiveModbusPerTest repeats
' only the channel reads and is run by Timer4_Tick once a port answers. Both share mCom and mRtu,
' fill digitali and analogiche with numDigitali and numAnalogiche as the counts of filled slots,
' and send empty replies to rcvModbusError, which closes the port before reporting.
Imports System.IO


Imports Controlli

Partial Public Class Procedura_guidata
    Inherits Form

#Region "RCV_CONFIG_FROM_ZLINK_USB"

    ''' <summary>
    ''' Returns True only after every read has answered and every control has been set. On an empty
    ''' reply or an exception it returns False through rcvModbusError, and controls set before the
    ''' failure keep their new values. pBar2 moves to 5, 15 and 35, then from 36 to 55 over the
    ''' digital channels and from 55 to 85 over the analog ones, and ends at 100.
    ''' </summary>
    Private Function receiveModbus() As Boolean
        Dim mValues() As Integer
        Try
            ' inizializza connessione seriale
            If (mCom.Serial_isOpen()) Then
                ' Closing first means each read starts on a freshly opened port with the fixed
                ' settings below, whatever state an earlier run left it in.
                mCom.Serial_Close()         ' chiude la connessione (se aperta)
            End If
            ' The device link is always 9600 baud, no parity, 8 data bits, two stop bits and no
            ' handshake, whatever the baud and parity combos show. With nothing selected,
            ' SelectedIndex is -1, the Items lookup throws, and the Catch reports the read error.
            mCom.Serial_Open(Me.cmbModbusCom.Items(Me.cmbModbusCom.SelectedIndex), 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.Two, 500, IO.Ports.Handshake.None)

            ' inizializza ModBus
            mRtu.Modbus_setSerial(mCom)
            ' Three retries and a timeout of 1000 per request. Address 254 serves the general
            ' settings and is changed to 1 before the I/O reads further down.
            mRtu.nRetry = 3
            mRtu.Address = 254
            mRtu.Timeout = 1000

            pBar2.Value = 5

            ' Four registers from 0. The discovery timeout takes the low byte of the second
            ' register as its high byte and the high byte of the third register as its low byte.
            ' Example: &H0001 and &H2C00 give 1 * 256 + 44 = 300.
            mValues = mRtu.Read_Holding_Registers(0, 4)
            ' An empty array is how a failed read shows up, so every read in this file is followed
            ' by the same length check.
            If (mValues.Length = 0) Then
                rcvModbusError(Nothing)
                Return False
            End If
            ' 40001,TMOUT_DISCOVERY,255,0            ' Timeout per la discovery
            ' 40002,TMOUT_RIS_RADIO2,255,0
            ' 40003,TMOUT_RIS_RADIO1,255,0
            ' 40004,TMOUT_FISICO,255,0               ' configurazione porta seriale
            '40001
            Me.NumericUpDownTimeoutDiscovery.Value = ((mValues(1) And &HFF) * 256) + ((mValues(2) And &HFF00) / 256)

            ' 40005,RETRY_RADIO2,255,TMOUT_RADIO2,255  ' retry e timeout per la radio1
            ' 40006,RETRY_RADIO1,255,TMOUT_RADIO1,255  ' retry e timeout per la radio1
            ' 40007,QUARANTENA,255,CODIFICA_RADIO,255  ' retry e timeout per la radio1

            ' 40005,RETRY_RADIO2,255,TMOUT_RADIO2,255
            '40005
            '40006

            mValues = mRtu.Read_Holding_Registers(4, 5)
            ' The five registers from 4 land at indices 0 to 4. Index 0 holds radio retry (high
            ' byte) and path retry (low byte), and index 1 holds radio timeout (high) and bus
            ' timeout (low). Index 3 holds quarantine (high) and the serial code (low), and index
            ' 4 holds the encryption choice in its high byte.
            If (mValues.Length = 0) Then
                rcvModbusError(Nothing)
                Return False
            End If

            pBar2.Value = 15

            ' A high byte is taken by masking with &HFF00 and dividing by 256, which is exact
            ' after the mask. Example: &H0305 gives radio retry 3 and path retry 5.
            Me.NumericUpDownRetryRadio.Value = ((mValues(0) And &HFF00) / 256)
            Me.NumericUpDownRetryPercorso.Value = (mValues(0) And &HFF)
            ' A TrackBar or NumericUpDown value outside the control's Minimum..Maximum makes the
            ' assignment throw, and the Catch then reports a read error.
            Me.TrackBarTimeoutRadio.Value = ((mValues(1) And &HFF00) / 256)
            Me.TrackBarTimeoutBus.Value = (mValues(1) And &HFF)
            ' Quarantine comes from the high byte of index 3. The low byte stays in the array as
            ' the serial code decoded next.
            Me.NumericUpDownQuarantena.Value = ((mValues(3) And &HFF00) / 256)

            '40007
            mValues(3) = mValues(3) And &HFF  'Lo forza in una cfg MODBUS 
            ' 40007,QUARANTENA,255,CODIFICA_RADIO,255  ' retry e timeout per la radio1

            ' 40008,BAUD_FISICO,255,CFG_FISICO,255

            If (mValues(3) = 0) Then
                ' Serial code: baud index = code \ 4, and the two low bits pick parity and stop
                ' bits (0: parity 0, one stop; 1: parity 1; 2: parity 2; 3: parity 0, two stops).
                ' Example: 13 = 3 * 4 + 1 gives baud 3, parity 1, one stop. Codes above 31 leave
                ' all three controls unchanged.
                Me.ComboBoxBaudFisico.SelectedIndex = 0
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 1) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 0
                Me.ComboBoxParityFisico.SelectedIndex = 1
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 2) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 0
                Me.ComboBoxParityFisico.SelectedIndex = 2
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 3) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 0
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 2
            ElseIf (mValues(3) = 4) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 1
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 5) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 1
                Me.ComboBoxParityFisico.SelectedIndex = 1
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 6) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 1
                Me.ComboBoxParityFisico.SelectedIndex = 2
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 7) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 1
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 2
            ElseIf (mValues(3) = 8) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 2
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 9) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 2
                Me.ComboBoxParityFisico.SelectedIndex = 1
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 10) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 2
                Me.ComboBoxParityFisico.SelectedIndex = 2
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 11) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 2
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 2
            ElseIf (mValues(3) = 12) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 3
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 13) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 3
                Me.ComboBoxParityFisico.SelectedIndex = 1
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 14) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 3
                Me.ComboBoxParityFisico.SelectedIndex = 2
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 15) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 3
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 2
            ElseIf (mValues(3) = 16) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 4
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 17) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 4
                Me.ComboBoxParityFisico.SelectedIndex = 1
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 18) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 4
                Me.ComboBoxParityFisico.SelectedIndex = 2
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 19) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 4
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 2
            ElseIf (mValues(3) = 20) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 5
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 21) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 5
                Me.ComboBoxParityFisico.SelectedIndex = 1
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 22) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 5
                Me.ComboBoxParityFisico.SelectedIndex = 2
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 23) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 5
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 2
            ElseIf (mValues(3) = 24) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 6
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 25) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 6
                Me.ComboBoxParityFisico.SelectedIndex = 1
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 26) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 6
                Me.ComboBoxParityFisico.SelectedIndex = 2
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 27) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 6
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 2
            ElseIf (mValues(3) = 28) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 7
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 29) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 7
                Me.ComboBoxParityFisico.SelectedIndex = 1
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 30) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 7
                Me.ComboBoxParityFisico.SelectedIndex = 2
                Me.NumericUpDownBitStopFisico.Value = 1
            ElseIf (mValues(3) = 31) Then
                Me.ComboBoxBaudFisico.SelectedIndex = 7
                Me.ComboBoxParityFisico.SelectedIndex = 0
                Me.NumericUpDownBitStopFisico.Value = 2
            End If


            ' =======================================
            ' FINE lettura porta seriale 
            ' =======================================

            Me.ComboBoxCifraturaRadio.SelectedIndex = (mValues(4) \ 256)

            pBar2.Value = 35
            ' DEFINIZIONE RETE
            mValues = mRtu.Read_Holding_Registers(11, 2)
            ' Two registers from 11 hold the network key.
            If (mValues.Length = 0) Then
                rcvModbusError(Nothing)
                Return False
            End If
            ' The first register becomes the upper 16 bits and the second the lower 16. Example: 1
            ' and 2 give 65536 + 2 = 65538.
            Me.NumericUpDownChiaveRete.Value = (mValues(0) << 16) + mValues(1)
            ' =======================================

            ' DEFINIZIONE REM_IO
            mRtu.Address = 1
            ' 40003,REM_IO_TMO,REM_IO_FUNZ,REM_IO_DELAY
            ' 40004,REM_IO_NDIGITALI,REM_IO_NANALOGICHE,REM_IO_NTENT

            mValues = mRtu.Read_Holding_Registers(2, 4)
            ' From here on the slave is 1. Four words from 2: index 0 carries mode flags, 1 the
            ' timeout, 2 the delay and 3 the attempt count.
            If (mValues.Length = 0) Then
                rcvModbusError(Nothing)
                Return False
            End If
            Me.numRemIOtmo.Value = mValues(1)
            Me.numRemIOdelay.Value = mValues(2)
            Me.numRemIOntent.Value = mValues(3)
            ' Bit 3 (&H8) of the flag word picks item 0 or 1 of the mode combo, and bit 2 (&H4)
            ' picks item 0 or 1 of the master/slave combo. Example: &H000C selects item 1 in both.
            Me.cmbFunzionamento.SelectedIndex = (mValues(0) And &H8) \ &H8
            Me.ComboBoxTipoMSSL.SelectedIndex = (mValues(0) And &H4) \ &H4
            Dim index As Integer
            Dim digitale As clsDigitale
            Dim vali() As Integer
            ' Channels are numbered from 1 and stored in slot index - 1. The loop stops after
            ' channel 20, the last slot of digitali(19).
            index = 1
            Do
                ' A new object for each channel, so every array slot holds its own instance.
                digitale = New clsDigitale(Nothing, Nothing, Nothing)

                ' Each digital channel has six configuration registers from 1000. Example: channel
                ' 3 reads 1012 to 1017.
                mValues = mRtu.Read_Holding_Registers(1000 + ((index - 1) * 6), 6)

                If (mValues.Length = 0) Then
                    rcvModbusError(Nothing)
                    Return False
                End If

                ' Each name block is 18 registers from 10000, so channel 3 reads 10036 to 10053.
                ' The name is read before the end check, so the channel that ends the list also
                ' costs a name read.
                vali = mRtu.Read_Holding_Registers(10000 + ((index - 1) * 18), 18)

                If (vali.Length = 0) Then
                    rcvModbusError(Nothing)
                    Return False
                End If

                ' A zero high byte in the first word marks the first unused channel and ends the
                ' list. Channels already stored stay, and later channels are not read.
                If ((mValues(0) \ 256) = 0) Then
                    Exit Do
                End If

                'mValues(0) 60001,ABILITAZIONE_DIGITALE,255,BIT_RIF_DIGITALE_SRG,255
                'mValues(1) 60002,RIF_DIGITALE_SRG_DISPOSITIVO_NR,ADDR_RIF_DIGITALE_SRG_DISPOSITIVO,PLC_RIF_DIGITALE_SRG,IND_RIF_DIGITALE_SRG
                'mValues(2) 60003,BIT_RIF_DIGITALE_SRG,BIT_SRG_RIF_DIGITALE,PLC_RIF_DIGITALE_DST,IND_RIF_DIGITALE_DST
                'mValues(3) 60004,BIT_SRG_RIF_DIGITALE_DST_RIF_DIGITALE_DST_DISPOSITIVO_NR,BIT_SRG_RIF_DIGITALE,PLC_RIF_DIGITALE_DST,IND_RIF_DIGITALE_DST

                'mValues(4) 60004,BIT_SRG_RIF_DIGITALE_DST_TIPO,BIT_SRG_RIF_DIGITALE_DST_DISPOSITIVO_NR,BIT_SRG_RIF_DIGITALE_DST_ADDR,IND_BIT_SRG_RIF_DIGITALE_DST
                'mValues(5) 60005,BIT_SRG_RIF_DIGITALE_DST_BIT,BIT_SRG_RIF_DIGITALE_INVERT,BIT_ABILITAZIONE_ALLARME_SRG,FAULT_TMOUT_SRG

                digitale.srgMBtype = (mValues(0) Mod 256)                               '60001
                digitale.srgMBaddr = (mValues(1) \ 256)                         '60002
                ' The source register spans two words: the low byte of index 1 becomes its high
                ' byte and the high byte of index 2 its low byte. Example: &H0312 and &H3405 give
                ' address 3, register &H1234 = 4660 and bit 5.
                digitale.srgMBreg = (((mValues(1) Mod 256) * 256) + (mValues(2) \ 256)) '60003-60002
                digitale.srgMBbit = (mValues(2) Mod 256)                                '60003

                ' Destination type and address are the high and low bytes of index 3. The register
                ' is all of index 4, and the bit is the high byte of index 5.
                digitale.dstMBtype = (mValues(3) \ 256)                         '60004
                digitale.dstMBaddr = (mValues(3) Mod 256)                               '60004
                digitale.dstMBreg = (mValues(4))                                         '60005
                digitale.dstMBbit = (mValues(5) \ 256)                          '60006
                ' setNomeDigitale receives this channel's 18-word name block together with the
                ' object being filled.
                Call setNomeDigitale(vali, digitale)
                ' The flags sit in the low byte of index 5: &H80 sets invert, &H40 sets faultMode
                ' and &H1 sets fault. Example: &H0041 gives invert 0, faultMode 1, fault 1.
                If ((mValues(5) And &H80) <> 0) Then
                    digitale.invert = 1
                Else
                    digitale.invert = 0
                End If
                If ((mValues(5) And &H40) <> 0) Then
                    digitale.faultMode = 1
                Else
                    digitale.faultMode = 0
                End If
                If ((mValues(5) And &H1) <> 0) Then
                    digitale.fault = 1
                Else
                    digitale.fault = 0
                End If
                digitali(index - 1) = digitale
                ' 35 + CInt(20 * index / 20) is simply 35 + index: 36 for channel 1 and 55 for
                ' channel 20.
                pBar2.Value = 35 + CInt(20.0F * (index / 20.0F))
                index = index + 1
            Loop While (index <= 20)
            ' numDigitali counts the slots this read filled. That is index - 1 after an early
            ' exit, or 20 when all channels were in use, because index ends at 21.
            numDigitali = index - 1
            ' indirizzi analogici
            index = 1
            ' Analog channels follow the same loop pattern, with up to 50 entries for
            ' analogiche(49).
            Dim analogica As clsAnalogica
            Dim tmpID As UShort


            Do
                analogica = New clsAnalogica(Nothing, Nothing, Nothing)

                ' =======================================
                ' LETTURA INDIRIZZI MODBUS REMIO ANALOGHICI
                ' =======================================

                ' 40200 232 LEN modbusIo analogico
                ' 40201 233 REG_ANALOG_ABIL          ' ABILIT 1000 => Analogico block;  2000 => Analogico byte.
                ' 40202 234 RIF_ANALOGICA_SRG        ' SRG
                ' 40203 235 RIF_ANALOGICA_DST        ' DEST
                ' 40230 / 239 SCALA

                mValues = mRtu.Read_Holding_Registers(2000 + ((index - 1) * 15), 15)

                ' Fifteen configuration registers per analog channel from 2000. Example: channel 2
                ' reads 2015 to 2029.
                If (mValues.Length = 0) Then
                    rcvModbusError(Nothing)
                    Return False
                End If

                ' Analog name blocks start at 10360, which is 10000 + 20 * 18, right after the
                ' twenty digital name blocks. Channel 2 reads 10378 to 10395.
                vali = mRtu.Read_Holding_Registers(10360 + ((index - 1) * 18), 18)

                If (vali.Length = 0) Then
                    rcvModbusError(Nothing)
                    Return False
                End If


                ' Same end marker as the digital loop: a zero high byte in the first word stops
                ' the list before this channel is stored.
                If ((mValues(0) \ 256) = 0) Then
                    Exit Do
                End If

                'mValues(0) 60201,ABILITAZIONE_ANALOGICA,255,BIT_RIF_ANALOGICA_SRG,255
                'mValues(1) 60202,RIF_ANALOGICA_SRG_TIPO,RIF_ANALOGICA_SRG_DISPOSITIVO_NR,ADDR_RIF_ANALOGICA_SRG,IND_RIF_POSIZIONE_SRG
                'mValues(2) 60203,MOD_RIF_ANALOGICA_SRG,BIT_SRG_RIF_ANALOGICA,PLC_RIF_ANALOGICA_DST,IND_RIF_ANALOGICA_DST
                'mValues(3) 60204,RIF_ANALOGICA_DST_TIPO,RIF_ANALOGICA_DST_DISPOSITIVO_NR,ADDR_RIF_ANALOGICA_DST,IND_RIF_ANALOGICA_DST

                'mValues(4) 60215,SCALA_ANALOGICA_IN_BEGIN_255,SCALA_ANALOGICA_IN_BEGIN_1,SCALA_ANALOGICA_IN_BEGIN_2,SCALA_ANALOGICA_IN_BEGIN_3
                'mValues(5) 60216,SCALA_ANALOGICA_IN_END_255,SCALA_ANALOGICA_IN_END_1,SCALA_ANALOGICA_IN_END_2,SCALA_ANALOGICA_IN_END_3	
                'mValues(6) 60217,SCALA_ANALOGICA_OUT_BEGIN_255,SCALA_ANALOGICA_OUT_BEGIN_1,SCALA_ANALOGICA_OUT_BEGIN_2,SCALA_ANALOGICA_OUT_BEGIN_3
                'mValues(7) 60218,SCALA_ANALOGICA_OUT_END_255,SCALA_ANALOGICA_OUT_END_1,SCALA_ANALOGICA_OUT_END_2,SCALA_ANALOGICA_OUT_END_3
                'mValues(8) 60219,FAULT_ANALOGICA_SRG_255,FAULT_ANALOGICA_SRG_1,FAULT_ANALOGICA_SRG_2,FAULT_ANALOGICA_SRG_3	
                'mValues(9) 60220,FAULT_TMOUT_ANALOGICA,SCALA_ANALOGICA_FAULT,SCALA_ANALOGICA_FAULT_BIT,spare

                analogica.srgMBtype = (mValues(1) \ 256)                                '60201
                ' Source type and address are the high and low bytes of index 1, and the register
                ' is all of index 2. The destination uses index 3 and index 4 the same way.
                analogica.srgMBaddr = (mValues(1) Mod 256)                                  '60201-60202
                analogica.srgMBreg = (mValues(2))                                            '60203

                analogica.dstMBtype = (mValues(3) \ 256)                        '60205
                analogica.dstMBaddr = (mValues(3) Mod 256)                                  '60205
                analogica.dstMBreg = (mValues(4))                                            '60206
                ' setNomeAnalogica receives this channel's 18-word name block.
                Call setNomeAnalogica(vali, analogica)

                ' getSignedLong receives the whole word array and a start index. Starts 5, 7, 9
                ' and 11 fill the four scale values, two words apart, and 13 fills the fault
                ' value.
                analogica.scala(0) = getSignedLong(mValues, 5)
                analogica.scala(1) = getSignedLong(mValues, 7)
                analogica.scala(2) = getSignedLong(mValues, 9)
                analogica.scala(3) = getSignedLong(mValues, 11)

                analogica.fault = getSignedLong(mValues, 13)
                ' BIT26-8: Config. fault antenna
                '  0: Antenna = Mantenimento ultimo valore non perso
                '  1: Antenna = Mantenimento ultimo valore perso
                '  2: Antenna = Reset a 0
                '  3: Antenna = Inserisce valore fault
                '   BIT5-4: Config. fault modbus
                '      0: SLAVE permanente - Master permanente
                '      1: SLAVE r/w - Master permanente
                '      2: MASTER prog - Master permanente
                '   BIT1-0: Config. fault master modbus
                '      0: Seriale NON riconfigurata
                '      1: Seriale Slow (se seriale Fast) o Fast (se serial Slow) (*1)
                '      2: Seriale da Slow a Fast o da Fast a Slow (*2) 
                '  bit 13-15
                '      0b000 = ''controlla che la distanza tra valore ed ultimo valore inviato sia > SCALA_ANALOGICA_FAULT_BIT''
                '      0b001 = ''ignora valore se e' = 0''
                '      0b010 = ''ignora se ad ogni lettura e' lo stesso''
                '      0b11 = ''ignora valore se e' = OxFFFF''
                'FAULT_ANALOGICA_255,FAULT_ANALOGICA_1,FAULT_ANALOGICA_2,SCALA_ANALOGICA_FAULT
                'FAULT_ANALOGICA_SRG_255,FAULT_ANALOGICA_SRG_1,FAULT_ANALOGICA_SRG_2,FAULT_ANALOGICA_SRG_3

                '           0             1
                '1  	  NO ATTACH  ->  ENABLE SCAN
                '0  	  ATTACH     -> DISABLE SCAN
                If ((mValues(0) And &H40) <> 0) Then
                    ' This flag is bit 6 of the first word, unlike the digital flag in index 5,
                    ' and its sense is reversed: set gives faultMode 0 here, where the digital
                    ' flag set gives 1.
                    analogica.faultMode = 0
                Else
                    analogica.faultMode = 1
                End If

                ' Masking with &HF0F keeps bits 11 to 8 and 3 to 0. Example: a first word of
                ' &H0241 gives &H0201, which means Signed16Bit. Results other than &H201, &H301
                ' and &H200 leave tipo as the new object had it.
                tmpID = ((mValues(0) And &HF0F))                                '60201-60203 & bit11-10-9-0

                If (tmpID = &H201) Then
                    analogica.tipo = DataTypeRegister.Signed16Bit
                ElseIf (tmpID = &H301) Then
                    analogica.tipo = DataTypeRegister.Signed32Bit
                ElseIf (tmpID = &H200) Then
                    analogica.tipo = DataTypeRegister.UnSigned16Bit
                End If

                ' numAnalogiche, set after the loop, tells later code how many leading slots this
                ' read filled.
                analogiche(index - 1) = analogica
                ' Analog channels advance the bar from 55 to 85 over the 50 channels.
                pBar2.Value = 55 + CInt(30.0F * (index / 50.0F))
                index = index + 1
            Loop While (index <= 50)
            ' The count is index - 1: the channels stored before the first empty one, or 50 if
            ' every channel was used.
            numAnalogiche = index - 1
            pBar2.Value = 100
            ' The port is closed before the channel lists and the DIP display are rebuilt from the
            ' new data, and then the success message is shown.
            mCom.Serial_Close()
            updateListDigitali()
            updateListAnalogiche()
            updateDip()
            visualizzaMsg(My.Resources.ReadOk)
            Return True
        Catch ex As Exception
            ' Any exception, including a control value out of range, closes the port and shows the
            ' read error with the exception attached.
            rcvModbusError(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads only the digital and analog channel tables from slave 1, with the same port and Modbus
    ''' setup as receiveModbus, to confirm that the device on the selected port answers. It fills
    ''' digitali, analogiche and their counts but no control or progress bar. An empty reply reports
    ''' through rcvModbusError, while an exception only closes the port and returns False with no
    ''' message.
    ''' </summary>
    Private Function receiveModbusPerTest() As Boolean
        Dim mValues() As Integer
        Try
            ' inizializza connessione seriale
            If (mCom.Serial_isOpen()) Then
                mCom.Serial_Close()         ' chiude la connessione (se aperta)
            End If
            ' inizializza ModBus
            mCom.Serial_Open(Me.cmbModbusCom.Items(Me.cmbModbusCom.SelectedIndex), 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.Two, 500, IO.Ports.Handshake.None)
            ' Same port settings as receiveModbus, but the address is 1 from the start because
            ' only the I/O tables are read.
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000
            ' indirizzi digitali
            Dim index As Integer
            Dim digitale As clsDigitale

            Dim vali() As Integer

            index = 1
            Do
                digitale = New clsDigitale(Nothing, Nothing, Nothing)
                ' Same layout as in receiveModbus: six registers per digital channel from 1000,
                ' with 18-word names from 10000.
                mValues = mRtu.Read_Holding_Registers(1000 + ((index - 1) * 6), 6)

                If (mValues.Length = 0) Then
                    rcvModbusError(Nothing)
                    Return False
                End If

                vali = mRtu.Read_Holding_Registers(10000 + ((index - 1) * 18), 18)
                If (vali.Length = 0) Then
                    rcvModbusError(Nothing)
                    Return False
                End If

                ' A zero high byte in the first word ends the digital list.
                If ((mValues(0) \ 256) = 0) Then
                    Exit Do
                End If

                'mValues(0) 60001,ABILITAZIONE_DIGITALE,255,BIT_RIF_DIGITALE_SRG,255		
                'mValues(1) 60002,RIF_DIGITALE_SRG_DISPOSITIVO_NR,ADDR_RIF_DIGITALE_SRG_DISPOSITIVO,PLC_RIF_DIGITALE_SRG,IND_RIF_DIGITALE_SRG  1254
                'mValues(2) 60003,BIT_RIF_DIGITALE_SRG,BIT_SRG_RIF_DIGITALE,PLC_RIF_DIGITALE_DST,IND_RIF_DIGITALE_DST
                'mValues(3) 60004,BIT_SRG_RIF_DIGITALE_DST_RIF_DIGITALE_DST_DISPOSITIVO_NR,BIT_SRG_RIF_DIGITALE,PLC_RIF_DIGITALE_DST,IND_RIF_DIGITALE_DST
                'mValues(4) 60004,BIT_SRG_RIF_DIGITALE_DST_TIPO,BIT_SRG_RIF_DIGITALE_DST_DISPOSITIVO_NR,BIT_SRG_RIF_DIGITALE_DST_ADDR,IND_BIT_SRG_RIF_DIGITALE_DST
                'mValues(5) 60005,BIT_SRG_RIF_DIGITALE_DST_BIT,BIT_SRG_RIF_DIGITALE_INVERT,BIT_ABILITAZIONE_ALLARME_SRG,FAULT_TMOUT_SRG


                digitale.srgMBtype = (mValues(0) Mod 256)                               '60001
                digitale.srgMBaddr = (mValues(1) \ 256)                         '60002
                ' Same two-word split as in receiveModbus: the low byte of index 1 and the high
                ' byte of index 2 form the source register.
                digitale.srgMBreg = (((mValues(1) Mod 256) * 256) + (mValues(2) \ 256)) '60003-60002
                digitale.srgMBbit = (mValues(2) Mod 256)                                '60003

                digitale.dstMBtype = (mValues(3) \ 256)                         '60004
                digitale.dstMBaddr = (mValues(3) Mod 256)                               '60004
                digitale.dstMBreg = (mValues(4))                                         '60005
                digitale.dstMBbit = (mValues(5) \ 256)                          '60006


                Call setNomeDigitale(vali, digitale)

                If ((mValues(5) And &H80) <> 0) Then
                    digitale.invert = 1
                Else
                    digitale.invert = 0
                End If

                If ((mValues(5) And &H40) <> 0) Then
                    digitale.faultMode = 1
                Else
                    digitale.faultMode = 0
                End If

                If ((mValues(5) And &H1) <> 0) Then
                    digitale.fault = 1
                Else
                    digitale.fault = 0
                End If

                ' The slot is filled, with no progress update in this version of the read.
                digitali(index - 1) = digitale

                index = index + 1
            Loop While (index <= 20)
            ' index - 1 channels were stored, or 20 if the loop ran to its end.
            numDigitali = index - 1

            ' indirizzi analogici
            index = 1
            Dim analogica As clsAnalogica
            Dim tmpID As UShort

            Do
                analogica = New clsAnalogica(Nothing, Nothing, Nothing)
                ' =======================================
                ' LETTURA INDIRIZZI MODBUS REMIO ANALOGICI
                ' =======================================

                ' 40200 232 LEN modbusIo analogico
                ' 40201 233 REG_ANALOG_ABIL          ' ABILIT 1000 => Analogico block;  2000 => Analogico byte.
                ' 40202 234 RIF_ANALOGICA_SRG        ' SRG
                ' 40203 235 RIF_ANALOGICA_DST        ' DEST
                ' 40230 / 239 SCALA

                mValues = mRtu.Read_Holding_Registers(2000 + ((index - 1) * 15), 15)

                ' Fifteen words per analog channel from 2000; the names follow from 10360.
                If (mValues.Length = 0) Then
                    rcvModbusError(Nothing)
                    Return False
                End If

                vali = mRtu.Read_Holding_Registers(10360 + ((index - 1) * 18), 18)
                If (vali.Length = 0) Then
                    rcvModbusError(Nothing)
                    Return False
                End If


                If ((mValues(0) \ 256) = 0) Then
                    Exit Do
                End If

                'mValues(0) 60201,ABILITAZIONE_ANALOGICA,255,BIT_RIF_ANALOGICA_SRG,255
                'mValues(1) 60202,RIF_ANALOGICA_SRG_TIPO,RIF_ANALOGICA_SRG_DISPOSITIVO_NR,ADDR_RIF_ANALOGICA_SRG,IND_RIF_POSIZIONE_SRG
                'mValues(2) 60203,MOD_RIF_ANALOGICA_SRG,BIT_SRG_RIF_ANALOGICA,PLC_RIF_ANALOGICA_DST,IND_RIF_ANALOGICA_DST
                'mValues(3) 60204,RIF_ANALOGICA_DST_TIPO,RIF_ANALOGICA_DST_DISPOSITIVO_NR,ADDR_RIF_ANALOGICA_DST,IND_RIF_ANALOGICA_DST
                'mValues(4) 60204,SCALA_ANALOGICA_IN_BEGIN_255,SCALA_ANALOGICA_IN_BEGIN_1
                'mValues(5) 60205,SCALA_ANALOGICA_IN_BEGIN_2,SCALA_ANALOGICA_IN_BEGIN_3
                'mValues(6) 60206,SCALA_ANALOGICA_IN_END_255,SCALA_ANALOGICA_IN_END_1
                'mValues(7) 60207,SCALA_ANALOGICA_IN_END_2,SCALA_ANALOGICA_IN_END_3
                'mValues(8) 60208,SCALA_ANALOGICA_OUT_BEGIN_255,SCALA_ANALOGICA_OUT_BEGIN_1
                'mValues(9) 60209,SCALA_ANALOGICA_OUT_BEGIN_2,SCALA_ANALOGICA_OUT_BEGIN_3
                'mValues(10) 60210,SCALA_ANALOGICA_OUT_END_255,SCALA_ANALOGICA_OUT_END_1
                'mValues(11) 60211,SCALA_ANALOGICA_OUT_END_2,SCALA_ANALOGICA_OUT_END_3
                'mValues(12) 60212,FAULT_ANALOGICA_SRG_255,FAULT_ANALOGICA_SRG_1
                'mValues(13) 60213,FAULT_ANALOGICA_SRG_2,FAULT_ANALOGICA_SRG_3
                'mValues(14) 60214,FAULT_TMOUT_ANALOGICA,SCALA_ANALOGICA_FAULT
                'mValues(15) 60215,SCALA_ANALOGICA_FAULT_BIT,spare




                analogica.srgMBtype = (mValues(1) \ 256)                    '60201
                ' Source and destination fields are decoded exactly as in receiveModbus, from
                ' indices 1 to 4.
                analogica.srgMBaddr = (mValues(1) Mod 256)                                  '60201-60202
                analogica.srgMBreg = (mValues(2))                                        '60	60203

                analogica.dstMBtype = (mValues(3) \ 256)                        '60205
                analogica.dstMBaddr = (mValues(3) Mod 256)                              '60205
                analogica.dstMBreg = (mValues(4))                                                '60206
                Call setNomeAnalogica(vali, analogica)

                ' Each value is a high word and a low word, read as receiveModbus reads them.
                ' Example: words &H0001 and &H86A0 give 65536 + 34464 = 100000.
                analogica.scala(0) = getSignedLong(mValues, 5)
                analogica.scala(1) = getSignedLong(mValues, 7)
                analogica.scala(2) = getSignedLong(mValues, 9)
                analogica.scala(3) = getSignedLong(mValues, 11)
                ' The fault value starts at index 13, two words after the last scale start.
                analogica.fault = getSignedLong(mValues, 13)

                ' BIT26-8: Config. fault antenna
                '  0: Antenna = Mantenimento ultimo valore non perso
                '  1: Antenna = Mantenimento ultimo valore perso
                '  2: Antenna = Reset a 0
                '  3: Antenna = Inserisce valore fault
                '   BIT5-4: Config. fault modbus
                '      0: SLAVE permanente - Master permanente
                '      1: SLAVE r/w - Master permanente
                '      2: MASTER prog - Master permanente
                '   BIT1-0: Config. fault master modbus
                '      0: Seriale NON riconfigurata
                '      1: Seriale Slow (se seriale Fast) o Fast (se serial Slow) (*1)
                '      2: Seriale da Slow a Fast o da Fast a Slow (*2) 
                '  bit 13-15
                '      0b000 = ''controlla che la distanza tra valore ed ultimo valore inviato sia > SCALA_ANALOGICA_FAULT_BIT''
                '      0b001 = ''ignora valore se e' = 0''
                '      0b010 = ''ignora se ad ogni lettura e' lo stesso''
                '      0b11 = ''ignora valore se e' = OxFFFF''

                'FAULT_ANALOGICA_255,FAULT_ANALOGICA_1,FAULT_ANALOGICA_2,SCALA_ANALOGICA_FAULT
                'FAULT_ANALOGICA_SRG_255,FAULT_ANALOGICA_SRG_1,FAULT_ANALOGICA_SRG_2,FAULT_ANALOGICA_SRG_3
                '           0             1
                '1  	  NO ATTACH  ->  ENABLE SCAN
                '0  	  ATTACH     -> DISABLE SCAN

                If ((mValues(0) And &H40) <> 0) Then
                    ' Bit 6 is the fault flag, as in receiveModbus: set gives faultMode 0, clear
                    ' gives 1.
                    analogica.faultMode = 0
                Else
                    analogica.faultMode = 1
                End If

                ' The first word is masked with &HF0F and mapped to one of the three register
                ' types, as in receiveModbus; other values leave tipo unchanged.
                tmpID = ((mValues(0) And &HF0F))                                '60201-60203 & bit11-10-9-0
                If (tmpID = &H201) Then
                    analogica.tipo = DataTypeRegister.Signed16Bit
                ElseIf (tmpID = &H301) Then
                    analogica.tipo = DataTypeRegister.Signed32Bit
                ElseIf (tmpID = &H200) Then
                    analogica.tipo = DataTypeRegister.UnSigned16Bit
                End If

                analogiche(index - 1) = analogica

                index = index + 1
            Loop While (index <= 50)
            ' The analog count is the stored channels before the first empty one, or 50.
            numAnalogiche = index - 1

            ' =======================================
            ' CHIUSURA CONNESSIONE
            ' =======================================
            mCom.Serial_Close()

            Return True

        Catch ex As Exception
            ' chiude la connessione (se aperta)
            If (mCom.Serial_isOpen()) Then
                ' On an exception the port is closed here directly rather than through
                ' rcvModbusError, so Timer4_Tick receives False and no error dialog appears.
                mCom.Serial_Close()
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The shared failure path closes the port only if it is open, so it works whether the failure
    ''' came before or after opening. It then shows the read error, with ex as Nothing for an empty
    ''' reply and as the exception otherwise.
    ''' </summary>
    Private Sub rcvModbusError(ByVal ex As Exception)
        ' chiude la connessione (se aperta)
        If (mCom.Serial_isOpen()) Then
            mCom.Serial_Close()
        End If
        visualizzaMsgErrore(My.Resources.ReadErr, ex)

    End Sub

#End Region

#Region "SEND_CONFIG_TO_ZLINK_USB"

    ''' <summary>
    ''' In offline mode it first checks for the device with ricercaOffline. If none is found, it
    ''' puts the wizard back in state 1, sets the Modbus parity and baud combos to item 0, calls
    ''' Timer2_action, starts Timer2 and sends nothing. Otherwise sendModbus writes the
    ''' configuration with pBar3 as its progress bar, and nuovaTab then refreshes the page.
    ''' </summary>
    Private Sub btnSendStrum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSendStrum.Click
        If offline = True Then
            If ricercaOffline() = False Then            'controlla che ci sia lo strumento
                stato = 1
                txtStato.Text = My.Resources.StNonConnesso
                nuovaTab()
                btnIndietro.Enabled = False
                btnAvanti.Enabled = True
                cmbModbusParity.SelectedIndex = 0
                cmbModbusBaud.SelectedIndex = 0
                Timer2_action()
                Timer2.Start()
                Exit Sub
            End If
        End If  ' fine se in modalit offline
        ' Both buttons are disabled and pBar3 is shown for the length of the send, then re-enabled
        ' and hidden once sendModbus returns.
        btnChangeCfg.Enabled = False
        btnSendStrum.Enabled = False
        pBar3.Value = 0
        pBar3.Visible = True
        sendModbus(pBar3, True)
        btnChangeCfg.Enabled = True
        btnSendStrum.Enabled = True
        pBar3.Value = 0
        pBar3.Visible = False
        nuovaTab()
    End Sub

#End Region

#Region "REQUEST_FOR_MODIFY_CONFIGURATION"

    ''' <summary>
    ''' Moves the wizard to state 3 and enables both navigation buttons so the user can step through
    ''' the configuration pages.
    ''' </summary>
    Private Sub btnChangeCfg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChangeCfg.Click
        stato = 3
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
    End Sub

#End Region

#Region "RICERCA_STRUMMENTO"

    ''' <summary>
    ''' Tries one COM port per tick. The timer is stopped first so a probe and the reads that follow
    ''' never overlap with another tick, and it is restarted only to try the next port. ricautIndCom
    ''' indexes ricautComs; when it reaches the array length the search ends with a message and the
    ''' timer stays stopped.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        ra_tent = ra_tent + 1
        ' checkConnected_C51 probes the current port. On failure the next port is tried on the
        ' next tick, with ra_index reset to 0, and ra_tent counts every tick.
        If (checkConnected_C51(ricautComs(ricautIndCom)) = False) Then
            ' non trovato CU
            ricautIndCom = ricautIndCom + 1
            If (ricautIndCom = ricautComs.Length) Then
                ' non ha trovato alcuno strumento
                visualizzaMsg(My.Resources.NonTrovatoZ)
                Exit Sub
            End If
            ra_index = 0
            Timer4.Start()
            Exit Sub
        End If
        ' dispositivo trovato..
        cmbModbusCom.Items.Clear()
        ' The combo is refilled with every searched port and the found one is selected, because
        ' receiveModbusPerTest opens cmbModbusCom.Items(SelectedIndex).
        cmbModbusCom.Items.AddRange(ricautComs)
        cmbModbusCom.SelectedIndex = ricautIndCom
        ' Only a complete channel read moves the wizard to state 10, calls initStat and starts
        ' Timer8. On failure Timer4 stays stopped and the page does not change.
        If (receiveModbusPerTest() = True) Then
            stato = 10
            ' passaggio seriale
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            nuovaTab()
            initStat()
            Timer8.Start()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Asks for confirmation before closing; a False answer sets e.Cancel so the form stays open.
    ''' </summary>
    Private Sub Procedura_guidata_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If visualizzaConfermaMsg(My.Resources.FinePrg) = False Then
            ' torna alla finestra
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The culture is read from the settings file, with en as the default and as the fallback on
    ''' any failure. Both thread cultures are set before InitializeComponent, so the form loads its
    ''' resources in that language.
    ''' </summary>
    Public Sub New()
        ' The settings file is Documents\Dratefen\Easy_Z_LINK1\Easy_Z_LINK1.ini.
        inifile = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        inifile = Path.Combine(inifile, "Dratefen")
        inifile = Path.Combine(inifile, "Easy_Z_LINK1")
        inifile = Path.Combine(inifile, "Easy_Z_LINK1.ini")
        Try
            ' INI_LEGGI reads keyLang from sezGenerale with en as the default. A name
            ' CreateSpecificCulture does not recognise throws and lands in the Catch.
            cult = INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            cult = "en"
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
        End Try
        InitializeComponent()
        ' UserPaint, AllPaintingInWmPaint and OptimizedDoubleBuffer make the form paint through a
        ' double buffer, and UpdateStyles applies the change.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.EnableNotifyMessage Or ControlStyles.OptimizedDoubleBuffer, True)
        Me.UpdateStyles()
        ' Both counts start at 0, so no slot of digitali or analogiche counts as filled until a
        ' read sets them.
        numAnalogiche = 0
        numDigitali = 0
    End Sub

    ''' <summary>
    ''' One serial port and one Modbus client serve every read in this file. Each read binds mRtu to
    ''' mCom with Modbus_setSerial after opening the port.
    ''' </summary>
    Dim mCom As New clsSeriale
    Dim mRtu As New clsModbus

    Dim tabs() As TabPage = New TabPage() {}
    ''' <summary>
    ''' The wizard state: the handlers here set it to 0, 1, 3 or 10 before calling nuovaTab.
    ''' </summary>
    Dim stato As Integer = 0

    ' chiavi ini
    Dim sezMain As String = "CONFIGURATION"
    ''' <summary>
    ''' Key names for the settings file, grouped under the section names sezMain, sezDigitale and
    ''' sezAnalogica.
    ''' </summary>
    Dim KeyNumericUpDownTimeoutDiscovery As String = "DISCOVERY TIMEOUT"
    Dim KeyNumericUpDownQuarantena As String = "QUARANTENA"
    Dim KeyBaudFisico As String = "BAUD RATE PHISICAL"
    Dim KeyParityFisico As String = "PARITY PHISICAL"
    Dim KeyBitStopFisico As String = "STOP BIT PHISICAL"
    Dim KeyTipoMSSL As String = "CONNECTION MASTER SLAVE"
    Dim KeyFunzionamento As String = "CONNECTION MODE"
    Dim KeyRetryRadio As String = "RADIO RETRY"
    Dim KeyRetryPercorso As String = "RADIO PATH RETRY"
    Dim KeyTimeoutRadio As String = "RADIO TIMEOUT"
    Dim KeyCifraturaRadio As String = "RADIO ENCRYPTION"
    Dim KeyTimeoutBus As String = "BUS TIMEOUT"
    Dim KeyChiaveRete As String = "RADIO NET KEY"
    Dim KeyRemIOdelay As String = "REM_IO_DELAY"
    Dim KeyRemIOntent As String = "REM_IO_NTENT"
    Dim KeyRemIOtmo As String = "REM_IO_TMO"
    Dim KeyRemIOndigitali As String = "REM_IO_NDIGITALI"
    Dim sezDigitale As String = "REM_IO_DIGITALE"
    Dim KeyRemIOdigitaleTipo As String = "REM_IO_DIGITALE_TIPO"
    Dim KeyRemIOdigitaleSrgDispositivo As String = "REM_IO_DIGITALE_SRG_DISPOSITIVO"
    Dim KeyRemIOdigitaleSrgNome As String = "REM_IO_DIGITALE_SRG_NOME"
    Dim KeyRemIOdigitaleSrgMBtype As String = "REM_IO_DIGITALE_SRG_MBTYPE"
    Dim KeyRemIOdigitaleSrgMBaddr As String = "REM_IO_DIGITALE_SRG_MBADDR"
    Dim KeyRemIOdigitaleSrgMBreg As String = "REM_IO_DIGITALE_SRG_MBREG"
    Dim KeyRemIOdigitaleSrgMBbit As String = "REM_IO_DIGITALE_SRG_MBBIT"
    Dim KeyRemIOdigitaleDstDispositivo As String = "REM_IO_DIGITALE_DST_DISPOSITIVO"
    Dim KeyRemIOdigitaleDstNome As String = "REM_IO_DIGITALE_DST_NOME"
    Dim KeyRemIOdigitaleDstMBtype As String = "REM_IO_DIGITALE_DST_MBTYPE"
    Dim KeyRemIOdigitaleDstMBaddr As String = "REM_IO_DIGITALE_DST_MBADDR"
    Dim KeyRemIOdigitaleDstMBreg As String = "REM_IO_DIGITALE_DST_MBREG"
    Dim KeyRemIOdigitaleDstMBbit As String = "REM_IO_DIGITALE_DST_MBBIT"
    Dim KeyRemIOdigitaleInvert As String = "REM_IO_DIGITALE_INVERT"
    Dim KeyRemIOdigitaleFault As String = "REM_IO_DIGITALE_FAULT"
    Dim KeyRemIOnanalogiche As String = "REM_IO_NANALOGICHE"
    Dim sezAnalogica As String = "REM_IO_ANALOGICA"
    Dim KeyRemIOanalogicaTipo As String = "REM_IO_ANALOGICA_TIPO"
    Dim KeyRemIOanalogicaSrgDispositivo As String = "REM_IO_ANALOGICA_SRG_DISPOSITIVO"
    Dim KeyRemIOanalogicaSrgNome As String = "REM_IO_ANALOGICA_SRG_NOME"
    Dim KeyRemIOanalogicaSrgMBtype As String = "REM_IO_ANALOGICA_SRG_MBTYPE"
    Dim KeyRemIOanalogicaSrgMBaddr As String = "REM_IO_ANALOGICA_SRG_MBADDR"
    Dim KeyRemIOanalogicaSrgMBreg As String = "REM_IO_ANALOGICA_SRG_MBREG"
    Dim KeyRemIOanalogicaDstDispositivo As String = "REM_IO_ANALOGICA_DST_DISPOSITIVO"
    Dim KeyRemIOanalogicaDstNome As String = "REM_IO_ANALOGICA_DST_NOME"
    Dim KeyRemIOanalogicaDstMBtype As String = "REM_IO_ANALOGICA_DST_MBTYPE"
    Dim KeyRemIOanalogicaDstMBaddr As String = "REM_IO_ANALOGICA_DST_MBADDR"
    Dim KeyRemIOanalogicaDstMBreg As String = "REM_IO_ANALOGICA_DST_MBREG"
    Dim KeyRemIOanalogicaScalaInBegin As String = "REM_IO_ANALOGICA_SCALA_IN_BEGIN"
    Dim KeyRemIOanalogicaScalaInEnd As String = "REM_IO_ANALOGICA_SCALA_IN_END"
    Dim KeyRemIOanalogicaScalaOutBegin As String = "REM_IO_ANALOGICA_SCALA_OUT_BEGIN"
    Dim KeyRemIOanalogicaScalaOutEnd As String = "REM_IO_ANALOGICA_SCALA_OUT_END"
    Dim KeyRemIOanalogicaFault As String = "REM_IO_ANALOGICA_FAULT"
    Dim VALIs() As Integer = {}
    Dim dimVALIS As Integer = 0

    Dim wkdir As String = ""
    ' ************************************************************
    ' variabili generiche
    ' ************************************************************
    Private ra_values() As String = {"0,0,1-15", "4,0,1-15", "2,0,1-15", "6,0,1-15"}
    Private ra_index As Integer = 0
    Private ra_addr As Integer = 0
    Private ra_addr_max As Integer = 0
    Private ra_total As Integer = 0
    ''' <summary>
    ''' ra_tent is incremented on every Timer4 tick, whether or not the probe succeeds.
    ''' </summary>
    Private ra_tent As Integer = 0
    Private ra_newAddr As Boolean = True
    Private offline As Boolean = False
    ''' <summary>
    ''' Twenty digital and fifty analog slots, the upper limits of the two read loops; numDigitali
    ''' and numAnalogiche give how many are filled.
    ''' </summary>
    Private digitali(19) As clsDigitale
    Private analogiche(49) As clsAnalogica
    Private nrAnalogici As Integer


    Const FUNZ_CFG_MODIS_RTU As Integer = 0
    Const FUNZ_CFG_REMIO_RTU As Integer = 1

    Const SUBFUNZ_CFG_REMIO_RS232 As Integer = 0
    Const SUBFUNZ_CFG_REMIO_RS485 As Integer = 1

    Const SUBFUNZ_CFG_MODIS_RTU_RS232 As Integer = 0
    Const SUBFUNZ_CFG_MODIS_RTU_RS485 As Integer = 1

    ''' <summary>
    ''' Eight entries, as many as the baud indices 0 to 7 that come out of decoding the serial code.
    ''' </summary>
    Private mappaBaud() As Integer = {0, 1, 2, 3, 5, 7, 8, 9}
    ' variabili BT
    Dim openFileDialog1 As New OpenFileDialog

    ''' <summary>
    ''' Reads the stored working directory and offers it as the starting folder. A new choice is
    ''' kept in wkdir and written to the settings file only when the dialog returns OK.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        wkdir = INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
        Dim fb As New FolderBrowserDialog
        fb.Description = My.Resources.WorkDir
        fb.SelectedPath = wkdir
        If (fb.ShowDialog = Windows.Forms.DialogResult.OK) Then
            wkdir = fb.SelectedPath
            INI_SCRIVI(inifile, sezGenerale, keyWkDir, wkdir)
        End If

    End Sub

#Region "Moduli"
    ''' <summary>
    ''' Lists of source and destination modules for the digital and analog channels, public so code
    ''' outside the form can reach them.
    ''' </summary>
    Public moduliDigitaliSrg As New ArrayList
    Public moduliDigitaliDst As New ArrayList
    Public moduliAnalogicaSrg As New ArrayList
    Public moduliAnalogicaDst As New ArrayList
#End Region


    Dim cmbFunzEnabled As Boolean = True

    ''' <summary>
    ''' Stops Timer3 and returns the wizard to state 1 with both navigation buttons disabled.
    ''' </summary>
    Private Sub btnStopRicAut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click
        Timer3.Stop()
        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        nuovaTab()
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
    End Sub


    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        showHelp()
    End Sub


    ''' <summary>
    ''' All four timers are stopped before the reset, so no pending tick can move the wizard on
    ''' after it returns to state 0.
    ''' </summary>
    Private Sub ButtonHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonHome.Click
        Timer8.Stop()
        Timer4.Stop()
        Timer3.Stop()
        Timer2.Stop()
        stato = 0
        txtStato.Text = My.Resources.StNonConnesso
        btnAvanti.Enabled = False
        btnIndietro.Enabled = False
        nuovaTab()
    End Sub

#Region "Ver.DRATEFEN"
    ''' <summary>
    ''' Reads characters 1, 2 and 3 as single-digit major, minor and build numbers, with revision 0.
    ''' Example: "V142" gives 1.4.2.0. A string shorter than four characters makes Substring throw,
    ''' and a non-digit in those places makes CInt throw.
    ''' </summary>
    Private Function convertVersionDratefen(ByVal s As String) As Version
        Return New Version(CInt(s.Substring(1, 1)), CInt(s.Substring(2, 1)), CInt(s.Substring(3, 1)), 0)
    End Function
#End Region

End Class
