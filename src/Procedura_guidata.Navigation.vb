' Runs a multi-page setup wizard in which every page is kept in the `tabs` array and only the page
' indexed by `stato` is shown. The Next, Back and action-button handlers set `stato` and the
' button states, then call `nuovaTab` to swap the single visible page. Serial Modbus RTU probing
' happens in two ways: the automatic search runs one port per `Timer3` tick through
' `checkConnected`, and the manual test uses `checkConnectedManual`, which falls back to a
' bootloader probe. Other members load and save `.zlink1` configuration files and pack strings and
' 32-bit values into 16-bit register arrays. The Load handler must run before any page swap,
' because it fills `tabs` and leaves exactly one page in the control.
Imports Controlli

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Section and key names for the INI file read and written through `clsINI`; `HELP-` ends in a
    ''' dash, so it reads as a prefix for a composed section name.
    ''' </summary>
    Public Shared sezGenerale As String = "GENERAL"
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"
    ''' <summary>
    ''' Shared initializer, so the path is built once from the executable's folder;
    ''' `loadCfgDefFromFile` loads this file as the template for a new configuration.
    ''' </summary>
    Public Shared default_ini As String = IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "default.zlink1")

    ''' <summary>
    ''' Removes every menu entry and puts back only the File menu item.
    ''' </summary>
    Public Sub EasySetupInit()
        Me.MenuStrip1.Items.Clear()
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1})
    End Sub
    ''' <summary>
    ''' Returns True only when the dialog closes with OK; closing it any other way gives False.
    ''' </summary>
    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        Dim f As New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            visualizzaConfermaMsg = True
        Else
            visualizzaConfermaMsg = False
        End If
    End Function
    Public Sub visualizzaMsg(ByVal s As String)
        Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        f.ShowDialog()
    End Sub
    ''' <summary>
    ''' Shows the user message first, then, only when an exception is passed, a second modal dialog
    ''' with the full exception text, including its stack trace.
    ''' </summary>
    Public Sub visualizzaMsgErrore(ByVal s As String, ByVal ex As Exception)
        Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        f.ShowDialog()
        If ex IsNot Nothing Then
            Dim f1 As New frmVisualizzaMessaggio(1, ex.ToString, Me.Location, Me.Size)
            f1.ShowDialog()
        End If
    End Sub
    Private Sub Procedura_guidata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One slot per designer page, so the array index of a page is the `stato` value that shows
        ' it.
        ReDim tabs(Tab.TabCount - 1)
        For i As Integer = 0 To Tab.TabCount - 1
            ' Always takes index 0 because `RemoveAt(0)` shifts the remaining pages down, so
            ' `tabs(i)` ends up as the i-th designer page and the control ends up empty.
            tabs(i) = Tab.TabPages(0)
            Tab.TabPages.RemoveAt(0)
        Next

        stato = 0
        ' From here on the control holds exactly one page, which `nuovaTab` relies on when it
        ' removes index 0.
        Tab.TabPages.Add(tabs(stato))
        Tab.TabPages(0).Text = ""

        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
        ButtonHome.Enabled = True
        ' Selecting index 0 needs these combo boxes to already contain items; an empty list makes
        ' the assignment throw.
        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 0
        txtStato.Text = My.Resources.StNonConnesso
        Dim v As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version

        ' Minor and Build are joined with no separator, so version 2.1.5 is shown as "VER 2.15".
        Label_version.Text = $"VER {v.Major}.{v.Minor}{v.Build}"
        ' An empty string is the fallback when the INI has no working directory; it becomes the
        ' initial folder of the open and save dialogs.
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
        ' The flag passed in separates the digital list (True) from the analog list (False).
        UcZLINKlistDigitali.setDigital(True)
        UcZLINKlistAnalogiche.setDigital(False)
        caricaModuliDigitaliSrg()
        caricaModuliDigitaliDst()
        caricaModuliAnalogicaSrg()
        caricaModuliAnalogicaDst()
    End Sub


    ''' <summary>
    ''' Stores the chosen culture under GENERAL/LANGUAGE and changes nothing in the running form;
    ''' `b` decides whether the restart warning is shown after a confirmed choice.
    ''' </summary>
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim f As New frmSelezioneLinguaggio(cult)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, f.cult)
            If b Then
                visualizzaMsg(My.Resources.avvertimentoRestart)
            End If
        End If
    End Sub

#Region "operazioni su word"
    ''' <summary>
    ''' Packs two characters per register, with the second character in the high byte. "ABC" is
    ''' padded to "ABC" plus a NUL, giving 66*256+65 = 16961 at `pos` and 0*256+67 = 67 at `pos`+1.
    ''' An empty string writes nothing. The caller's array must have room for (length+1)\2 entries
    ''' from `pos`.
    ''' </summary>
    Private Sub buildWord(ByRef reply As Integer(), ByVal pos As Integer, ByVal s As String)
        If s.Length Mod 2 <> 0 Then
            s = s + ChrW(0)
        End If
        ' After padding the length is even, so the floating-point division here is exact.
        For i As Integer = 0 To s.Length / 2 - 1
            reply(pos + i) = Asc(s(2 * i + 1)) * 256 + Asc(s(2 * i))
        Next
    End Sub
    ''' <summary>
    ''' Shifts by integer division with a power of two: 200 shifted right by 3 gives 200 \ 8 = 25.
    ''' </summary>
    Private Function Right_Shift(ByVal valore As UInteger, ByVal nr_bit As Integer) As UInteger
        Return valore \ Math.Pow(2, nr_bit)
    End Function
    ''' <summary>
    ''' The product is computed as Double and then converted back, so a result past 32 bits makes
    ''' the conversion to UInteger fail instead of dropping the high bits.
    ''' </summary>
    Private Function Left_Shift(ByVal valore As UInteger, ByVal nr_bit As Integer) As UInteger
        Return valore * Math.Pow(2, nr_bit)
    End Function
#End Region

    Private Sub Procedura_guidata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the serial port when the wizard closes, in case a probe or test left it open.
        If mCom.Serial_isOpen Then mCom.Serial_Close()
    End Sub
#Region "navigazione tra le schermate"
    ''' <summary>
    ''' Each branch picks the next page for the current `stato` and sets the buttons, and the shared
    ''' `nuovaTab` call at the end shows that page. States with no branch, such as 2 or 7, fall
    ''' through and just re-show the current page.
    ''' </summary>
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click '"Avanti"
        If stato = 0 Then
            'primo passo -> inizio setup 
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 3 Then
            'estrazione di un nuovo file di configurazione
            stato = 4 'verifico che l'utente voglia continuare
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 4 Then
            'verifico che l'utente voglia continuare
            If (cmbFunzionamento.SelectedIndex = FUNZ_CFG_REMIO_RTU And ComboBoxTipoMSSL.SelectedIndex = 0) Then
                stato = 5
            Else
                stato = 6 'definisco quanti moduli vuole utilizzare
                ' Module counts and both lists are reset only on the direct path to page 6; the 5
                ' → 12 → 13 → 6 path keeps them.
                numAnalogiche = 0
                numDigitali = 0
                UcZLINKlistAnalogiche.clear()
                UcZLINKlistDigitali.clear()
            End If
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 5 Then
            'scelgo quanti moduli inserire
            stato = 12
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 12 Then
            'scelgo quanti moduli inserire
            stato = 13
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 13 Then
            'scelgo quanti moduli inserire
            stato = 6
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato = 16 Then
            startRicercaTest()
            ' Returns before `nuovaTab`, so the page is not swapped here after `startRicercaTest`
            ' is called.
            Return
        ElseIf stato = 17 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 11 Then 'verifica connessione manuale
            setOffline(False)
            Try
                'manual connection test
                Dim ris As Integer = checkConnectedManual(cmbModbusCom.SelectedItem, 9600, 0, 2)
                If ris = 1 Then
                    updateBLon = False
                    Timer2.Stop()
                    ' A Modbus answer moves to page 7 with Next disabled.
                    stato = 7
                    btnAvanti.Enabled = False
                    btnIndietro.Enabled = True
                    visualizzaMsg(My.Resources.ConnessoaZ + " : " + cmbModbusCom.SelectedItem + String.Format("{0}", " Baud : 9600 Parity : N"))
                    showStatoConnesso()
                ElseIf ris = 0 Then
                    updateBLon = False
                    txtStato.Text = My.Resources.StNonConnesso
                    visualizzaMsg(My.Resources.NonConnessoaZ)
                    txtStato.Text = My.Resources.StNonConnesso
                    ' Nothing was found, so the wizard stays on page 11 with Next still enabled
                    ' and the user can retry, for example on another port.
                    stato = 11
                    btnAvanti.Enabled = True
                    btnIndietro.Enabled = True
                Else
                    ' `updateBLon` makes `showStatoConnesso` leave out the firmware number,
                    ' because no Modbus firmware register was read.
                    updateBLon = True
                    stato = 14
                    btnAvanti.Enabled = False
                    btnIndietro.Enabled = True
                    txtStato.Text = My.Resources.bootloader
                    visualizzaMsg(My.Resources.ConnessoaZ & " : " & My.Resources.bootloader)
                End If
            Catch ex As Exception
                ' `stato` is left at 11, so `nuovaTab` re-shows the manual test page.
                visualizzaMsg(My.Resources.NonConnessoaZ)
                txtStato.Text = My.Resources.StNonConnesso
            End Try
        End If
        Call nuovaTab()
    End Sub
    ''' <summary>
    ''' `fw` holds the second register read by the last successful signature check.
    ''' </summary>
    Private Sub showStatoConnesso()
        If updateBLon Then
            txtStato.Text = String.Format("{0}", My.Resources.StConnesso)
        Else
            txtStato.Text = String.Format("{0} FW:{1}", My.Resources.StConnesso, fw)
        End If
    End Sub
    Private Sub showStatoDisconnesso()
        txtStato.Text = My.Resources.StNonConnesso
    End Sub
    Private Sub nuovaTab()
        ' Needs exactly one page in the control and a `stato` that is a valid index of `tabs`; any
        ' other value makes the array access fail.
        Tab.TabPages.RemoveAt(0)
        Tab.TabPages.Add(tabs(stato))
        Tab.TabPages(0).Text = ""
    End Sub
    ''' <summary>
    ''' Starts the automatic search on page 2. The Next and Back buttons are disabled while `Timer3`
    ''' tries the ports one per tick.
    ''' </summary>
    Private Sub btnRicercaAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaAut.Click
        stato = 2 'vai in stato ricerca automatica
        nuovaTab()
        setOffline(False)
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
        pBarRicercaAut.Value = 0

        ricautAddr = 1
        ricautBaud = 0
        ricautParity = 0
        ricautComs = mCom.Get_Serial()
        ' Sort followed by Reverse orders the names descending as strings, so COM1, COM3 and COM10
        ' are tried as COM3, COM10, COM1.
        Array.Sort(ricautComs)
        Array.Reverse(ricautComs)
        If ricautComs.Length > 0 Then
            ricautIndCom = 0
            ra_index = 0
            ra_newAddr = False
            'calcola quante combinazioni indirizzo/baud/parity ci sono
            Dim tcombo As Integer = 0
            For i As Integer = 0 To ra_values.Length - 1
                Dim v As String = ra_values(i)
                v = v.Substring(v.IndexOf(",") + 1) 'baud
                v = v.Substring(v.IndexOf(",") + 1)  'parity
                Dim da As String = v.Substring(0, v.IndexOf("-"))
                Dim finoa As String = v.Substring(v.IndexOf("-") + 1)
                tcombo = tcombo + CInt(finoa) - CInt(da) + 1 '1 + dà il numero preciso di combinazioni
            Next
            ' `ra_total` is the progress-bar denominator: with 2 ports and 247 combinations it is
            ' 494.
            ra_total = ricautComs.Length * tcombo
            ra_tent = 1
            Timer3.Start()
        Else
            ' No serial port exists, so the wizard returns to page 1 right away without starting
            ' the timer.
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            Call nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer2_action()
    End Sub
    ''' <summary>
    ''' Probes one port at 9600 baud, no parity, 8 data bits and two stop bits. It first needs
    ''' exactly 4 holding registers from address 254, then 2 registers from address 1 whose first
    ''' high byte is ASCII 'S'. For example, 21248 \ 256 = 83 passes the check, and the second
    ''' register is then stored in `fw`. The port is closed on every return path, including after
    ''' any exception.
    ''' </summary>
    Private Function checkConnected(ByVal com As String) As Boolean
        Try
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            mCom.Serial_Open(com, 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.Two, 500, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Timeout = 1000
            mRtu.Address = 254
            Dim rh As Integer() = mRtu.Read_Holding_Registers(0, 4)
            If rh.Length <> 4 Then
                mCom.Serial_Close()
                Return False
            End If
            mRtu.Address = 1
            Dim reply As Integer() = mRtu.Read_Holding_Registers(0, 2)
            ' `rh.Length = 4` is already guaranteed by the early return above, so only the reply
            ' length decides this branch.
            If reply.Length = 2 And (rh.Length = 4) Then
                If (reply(0) \ 256) = Asc("S") Then
                    fw = reply(1)
                    mCom.Serial_Close()
                    Return True
                Else
                    mCom.Serial_Close()
                    Return False
                End If
            Else
                mCom.Serial_Close()
                Return False
            End If
        Catch ex As Exception
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same signature check as `checkConnected`, but it asks only address 1 and allows a single
    ''' retry.
    ''' </summary>
    Private Function checkConnected_C51(ByVal com As String) As Boolean
        Try
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            mCom.Serial_Open(com, 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.Two, 500, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 1
            mRtu.Timeout = 1000
            mRtu.Address = 1

            Dim reply As Integer() = mRtu.Read_Holding_Registers(0, 2)
            If reply.Length = 2 Then
                If (reply(0) \ 256) = Asc("S") Then
                    fw = reply(1)
                    mCom.Serial_Close()
                    Return True
                Else
                    mCom.Serial_Close()
                    Return False
                End If
            Else
                mCom.Serial_Close()
                Return False
            End If
        Catch ex As Exception
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Opens the port through a new `SerialCommandProcessor` built on `hexImage` and closes it
    ''' after `CheckBL` on both branches. Nothing here catches an exception, so errors reach the
    ''' caller.
    ''' </summary>
    Private Function checkC51_in_bootloadermode(ByVal com As String) As Boolean
        serialCommProc = New SerialCommandProcessor(hexImage)
        serialCommProc.PortName = com
        serialCommProc.PortOpen()
        If serialCommProc.CheckBL Then
            serialCommProc.portClose()
            Return True
        Else
            serialCommProc.portClose()
            Return False
        End If
    End Function
    ''' <summary>
    ''' Parity code 0 maps to None, 2 to Even and any other value to Odd; a stop-bit value of 1 maps
    ''' to One and any other value to Two. The return value is 1 for a Modbus device, 2 for the
    ''' bootloader and 0 for nothing or any exception.
    ''' </summary>
    Private Function checkConnectedManual(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal stopbit As Integer) As Integer
        Try
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Dim pp As IO.Ports.Parity
            If p = 0 Then
                pp = IO.Ports.Parity.None
            ElseIf p = 2 Then
                pp = IO.Ports.Parity.Even
            Else
                pp = IO.Ports.Parity.Odd
            End If
            Dim st As IO.Ports.StopBits
            If stopbit = 1 Then
                st = IO.Ports.StopBits.One
            Else
                st = IO.Ports.StopBits.Two
            End If
            mCom.Serial_Open(com, baud, pp, 8, st, 500, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 1
            mRtu.Timeout = 1000
            mRtu.Address = 254 'verifico se connesso a modo running
            Dim rh As Integer() = mRtu.Read_Holding_Registers(0, 4)
            ' Any 4-register answer from address 254 counts as found. The address-1 signature
            ' check only decides whether `fw` is updated; if the check fails, `fw` keeps its
            ' earlier value and 1 is still returned.
            If rh.Length = 4 Then
                mRtu.Address = 1
                Dim reply As Integer() = mRtu.Read_Holding_Registers(0, 2)
                If reply.Length = 2 Then
                    If (reply(0) \ 256) = Asc("S") Then
                        fw = reply(1)
                        mCom.Serial_Close()
                        Return 1
                    End If
                End If
                mCom.Serial_Close()
                Return 1 'comunque sia ho trovato qualcuno
            Else
                ' The Modbus session is closed first so the bootloader probe can use the same
                ' port.
                mCom.Serial_Close() 'chiudo prima di verificare se il device è in bootloader mode
                'se non trovo qualcuno in modbus, cerco subito se il device è in bootloader mode 
                serialCommProc = New SerialCommandProcessor(hexImage)
                serialCommProc.PortName = com
                If retrieveInfo() = 1 Then
                    Return 2
                End If
                Return 0
            End If
        Catch ex As Exception
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Mostly reverses the Next handler. Page 1 leads to 17, page 6 repeats the RTU test from Next
    ''' to choose 13 or 4, and page 10 also stops timers 2, 3, 4 and 8 before going to 16. On page 0
    ''' nothing changes except Next being enabled.
    ''' </summary>
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click 'bottone indietro
        If stato = 0 Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
        ElseIf stato = 1 Then 'ho premuto "ricerca automatica"
            stato = 17
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 3 Then 'ritornare a ricerca automatica
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 4 Then 'indietro al P_3
            stato = 3 'funzionamento 
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 5 Then 'indietro al P_4
            stato = 4 'funzionamento 
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 12 Then
            stato = 5
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 13 Then
            stato = 12
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 6 Then 'indietro al P_4
            ' Must match the condition in `btnAvanti_Click` so that Back returns along the same
            ' path that Next took.
            If (cmbFunzionamento.SelectedIndex = FUNZ_CFG_REMIO_RTU And ComboBoxTipoMSSL.SelectedIndex = 0) Then
                stato = 13
            Else
                stato = 4
            End If
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 7 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 8 Then 'sono stato in md manuale
            'invio configurazione - configurazione già pronta
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 9 Then 'carica file --posso solo far ritornare alla configurazione generalizzata
            stato = 8
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = 10 Then 'invio test di funzionamento
            'interrompo rituine
            stato = 16
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            Timer2.Stop()
            Timer3.Stop()
            Timer4.Stop()
            Timer8.Stop()
        ElseIf stato = 11 Then 'nelle ricerche manuali ritornare alla ricerca automatica
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            Timer2.Stop()
        ElseIf stato = 14 Then 'bootloader test connessione
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            Timer2.Stop()
        ElseIf stato = 16 Then 'connessione ok verificata in md manuale -> finita la verifica ritorno al P_0
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 17 Then 'ho scelto "auto" e non è stato trovato nulla -> vado allo start
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        End If
        Call nuovaTab()
    End Sub
    Private Sub btnOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffline.Click '"manual"
        ' Manual setup goes to page 7 with offline mode set, and skips any connection test.
        stato = 7 'manual configuration
        Call nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        setOffline(True)

    End Sub
    ''' <summary>
    ''' Stores the offline flag. Offline disables loading from the instrument and sending the
    ''' configuration, while `btnSendStrum` stays enabled in both modes.
    ''' </summary>
    Private Sub setOffline(ByVal b As Boolean)
        offline = b
        If b Then
            btnLoadStrum.Enabled = False
            btnSendStrum.Enabled = True
            Btn_InviaCfg.Enabled = False
        Else
            Btn_InviaCfg.Enabled = True
            btnLoadStrum.Enabled = True
            btnSendStrum.Enabled = True
        End If
    End Sub
#End Region
#Region "ricerca automatica"
    ''' <summary>
    ''' Tries one port per tick. The timer is stopped first so a slow, blocking probe cannot overlap
    ''' the next tick, and it is restarted only when untested ports remain.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer3.Stop()

        ' For example, on the first tick with `ra_total` = 494 the bar is set to 100/494, which
        ' rounds to 0.
        pBarRicercaAut.Value = ra_tent * 100 / ra_total
        ra_tent += 1
        If checkConnected(ricautComs(ricautIndCom)) = False Then
            ricautIndCom += 1
            If ricautIndCom = ricautComs.Length Then 'verificato tutto -> passo ad altro stato
                visualizzaMsg(My.Resources.NonTrovatoZ)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            Else
                ra_index = 0
                Timer3.Start()
            End If
        Else
            Timer2.Stop()
            'comunico quanto trovato in termini di seriale e indirizzo
            cmbModbusCom.Items.Clear()
            ' The combo box gets the same sorted array, so `ricautIndCom` selects the port that
            ' answered.
            cmbModbusCom.Items.AddRange(ricautComs)
            cmbModbusCom.SelectedIndex = ricautIndCom
            stato = 7
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            nuovaTab()
            visualizzaMsg(My.Resources.ConnessoaZ)
            showStatoConnesso()
        End If
    End Sub
#End Region
#Region "caricamento/salvataggio file di configurazione"
    Private Sub btnNuovaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovaCfg.Click
        ' A new configuration starts on page 3 from the defaults in `default_ini`; a failed load
        ' is only reported, and the page still changes.
        stato = 3 ' inserimento nome e identificativo strumento
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        loadCfgDefFromFile()
        nuovaTab()
    End Sub
    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        Try
            Dim f As New SaveFileDialog
            f.Title = My.Resources.SelSaveFile
            f.InitialDirectory = wkdir
            f.Filter = "(*.zlink1) | *.zlink1"
            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim nf = f.FileName
                ' Any existing file is deleted and an empty one is created and closed at once, so
                ' `saveCFG` always starts from an empty file.
                If (IO.File.Exists(nf)) Then
                    IO.File.Delete(nf)
                End If
                IO.File.Create(nf).Close()
                saveCFG(nf)
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrSaveFile, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Encodes a selection as "text,index", so index 0 with the text 9600 gives "9600,0". A
    ''' selection must exist, because index -1 makes the item lookup throw.
    ''' </summary>
    Private Function encodeCmb(ByRef c As ComboBox) As String
        Return CStr(c.Items(c.SelectedIndex)) + "," + String.Format("{0}", c.SelectedIndex)
    End Function
    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        ' Reads everything after the first comma and converts it implicitly to the index, so item
        ' texts must not contain a comma.
        Dim s1 = s.Substring(s.IndexOf(",") + 1)
        c.SelectedIndex = s1
    End Sub

    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        Try

            Dim f As New OpenFileDialog
            f.CheckFileExists = True
            f.Multiselect = False
            f.Title = My.Resources.SelLoadFile
            f.InitialDirectory = wkdir
            f.Filter = "(*.zlink1) | *.zlink1"
            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim file = f.FileName
                'File di configurazione dello strumento -> interfaccia
                loadCfg(file)
                updateListDigitali()
                updateListAnalogiche()
                updateDip()
                stato = 9 'passo alla configurazione
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)
        End Try
    End Sub
    Private Sub loadCfgDefFromFile()
        Try
            Dim f As String = default_ini
            loadCfg(f)
            updateListDigitali()
            updateListAnalogiche()
            updateDip()
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
        End Try
    End Sub

    Private Sub btnTestCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Page 10 is the running test; `Timer4` drives it, and Back on this page stops it.
        stato = 10
        Call nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        Timer4.Start()
    End Sub
#End Region
#Region "trasferimento grandezze a 32 bit"
    ''' <summary>
    ''' Puts the high word first: 70000 gives 70000 \ 65536 = 1 at `ind` and 70000 mod 65536 = 4464
    ''' at `ind`+1.
    ''' </summary>
    Private Sub setUnsignedLong(ByRef reply As Integer(), ByVal ind As Integer, ByVal v As ULong)
        reply(ind) = v \ 65536
        reply(ind + 1) = v Mod 65536
    End Sub
    Private Sub setSignedLong(ByRef reply As Integer(), ByVal ind As Integer, ByVal v As Long, Optional ByVal IsSigned As Boolean = False)
        ' With IsSigned, -1 gives 65535, 65535, -65536 gives 65535, 0 and -70000 gives 65534, 61072,
        ' which are the 32-bit two's complement words. Without it, both words keep their negative
        ' values, so -70000 gives -1 and -4464.
        If v < 0 Then
            If IsSigned Then
                ' Adding 2^32 maps a negative value into the 0 to 4294967295 range before the
                ' split; -1 becomes 4294967295.
                reply(ind) = (v + 4294967296L) \ 65536
                reply(ind + 1) = (v + 4294967296L) Mod 65536
            Else 'caso impedimento numeri negativi --> inserisco dello spazio
                reply(ind) = v \ 65536
                reply(ind + 1) = v Mod 65536
            End If
        Else
            ' Non-negative values are split exactly as in `setUnsignedLong`.
            reply(ind) = v \ 65536
            reply(ind + 1) = v Mod 65536
        End If
    End Sub
#End Region
End Class
