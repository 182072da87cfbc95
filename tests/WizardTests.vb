Imports Controlli

Public Class WizardTests
    ''' <summary>Page 7 "new": default.zlink1 fills pages 3 and 4, and the presets fill the radio timing.</summary>
    <Fact>
    Public Sub NewConfigurationLoadsTheFactoryValues()
        Dim f As Procedura_guidata = Ui.Start()
        Try
            Ui.Offline(f)
            ' Creating a configuration from the defaults opens no message box.
            Assert.Empty(Ui.Run(Sub() f.btnNuovaCfg.PerformClick()))
            Assert.Equal(3, Ui.Page(f))
            Assert.Equal({"9600", "None", "Bridge", My.Resources.bridgeMaster},
                         {f.ComboBoxBaudFisico.SelectedItem, f.ComboBoxParityFisico.SelectedItem, f.cmbFunzionamento.SelectedItem, f.ComboBoxTipoMSSL.SelectedItem})
            Assert.Equal(1D, f.NumericUpDownBitStopFisico.Value)
            f.btnAvanti.PerformClick()
            Assert.Equal(4, Ui.Page(f))
            ' These page-4 values come from default.zlink1, which Ui.Start points to in the test
            ' runner's folder.
            Assert.Equal({1000D, 0D, 1D, 1D, 53456D}, {f.NumericUpDownTimeoutDiscovery.Value, f.NumericUpDownQuarantena.Value,
                         f.NumericUpDownRetryRadio.Value, f.NumericUpDownRetryPercorso.Value, f.NumericUpDownChiaveRete.Value})
            Assert.Equal({"500", "125", "Off"}, {f.TextBoxmsTimeoutRadio.Text, f.TextBoxmsTimeoutBus.Text, f.ComboBoxCifraturaRadio.SelectedItem})
            f.ButtonLoadMeshSimple.PerformClick()
            Assert.Equal(3D, f.NumericUpDownRetryRadio.Value)
            ' The radio timeout text follows the track bar: position 8 shows 250.
            f.TrackBarTimeoutRadio.Value = 8
            Assert.Equal("250", f.TextBoxmsTimeoutRadio.Text)
            f.ButtonLoadPuntoPunto.PerformClick()
            ' The point-to-point preset sets retries back to 1 and moves the track bar to 16.
            Assert.Equal({1D, 16D}, {f.NumericUpDownRetryRadio.Value, CDec(f.TrackBarTimeoutRadio.Value)})
        Finally
            Ui.Close(f)
        End Try
    End Sub

    ''' <summary>Back, Next and Home along the paths of a bridge and of a remote I/O master.</summary>
    <Fact>
    Public Sub BackNextAndHomeFollowThePaths()
        Dim f As Procedura_guidata = Ui.Start()
        Try
            Dim path As New List(Of Integer)
            ' go clicks a button and records the page reached, so path traces the whole walk.
            Dim go = Sub(b As Button)
                         b.PerformClick()
                         path.Add(Ui.Page(f))
                     End Sub
            ' Configure and Test each lead back to the home page with Back: 17 to 0 and 16 to 0.
            go(f.btnStartConfigurazione) : go(f.btnIndietro) : go(f.btnStartTest) : go(f.btnIndietro)
            go(f.btnStartConfigurazione) : go(f.btnAvanti) : go(f.btnIndietro) : go(f.btnAvanti) : go(f.btnOffline)
            ' Run answers any dialog opened by New, which lands on page 3.
            Ui.Run(Sub() go(f.btnNuovaCfg))
            ' With the default mode the forward path is 3, 4, 6, and Back retraces it, skipping 5,
            ' 12 and 13.
            go(f.btnAvanti) : go(f.btnAvanti) : go(f.btnIndietro) : go(f.btnIndietro)
            Assert.Equal({17, 0, 16, 0, 17, 1, 17, 1, 7, 3, 4, 6, 4, 3}, path)
            path.Clear()
            ' With these two selections, Next inserts pages 5, 12 and 13 between 4 and 6. Six
            ' Backs then lead from 6 to page 1, where the search buttons are.
            f.cmbFunzionamento.SelectedIndex = 1
            f.ComboBoxTipoMSSL.SelectedIndex = 0
            go(f.btnAvanti) : go(f.btnAvanti) : go(f.btnAvanti) : go(f.btnAvanti) : go(f.btnAvanti)
            go(f.btnIndietro) : go(f.btnIndietro) : go(f.btnIndietro) : go(f.btnIndietro) : go(f.btnIndietro) : go(f.btnIndietro)
            Assert.Equal({4, 5, 12, 13, 6, 13, 12, 5, 4, 3, 1}, path)

            ' Home from a running search stops it.
            f.btnRicercaAut.PerformClick()
            ' Timer3 is running right after the click, so the search is still active when Home is
            ' pressed.
            Assert.True(f.Timer3.Enabled)
            f.ButtonHome.PerformClick()
            Assert.False(f.Timer3.Enabled)
            Assert.Equal(0, Ui.Page(f))
            Assert.Equal(My.Resources.StNonConnesso, f.txtStato.Text)
        Finally
            Ui.Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub ExitAsksForConfirmation()
        Dim f As Procedura_guidata = Ui.Start()
        ' With refuse set, Run answers the exit confirmation with Cancel, so the window stays
        ' open.
        Assert.Equal({My.Resources.FinePrg}, Ui.Run(Sub() f.ExitToolStripMenuItem.PerformClick(), refuse:=True))
        Assert.True(f.Visible)
        Assert.Equal({My.Resources.FinePrg}, Ui.Run(Sub() f.ExitToolStripMenuItem.PerformClick()))
        Assert.False(f.Visible)
        ' The window is already closed here, so it is only disposed rather than passed to
        ' Ui.Close.
        f.Dispose()
    End Sub

    <Fact>
    Public Sub EasySetupInitLeavesOnlyTheFileMenu()
        Dim f As Procedura_guidata = Ui.Start()
        Try
            f.EasySetupInit()
            ' After the call the menu strip holds the File item and nothing else.
            Assert.Equal({f.FileToolStripMenuItem1}, f.MenuStrip1.Items.Cast(Of ToolStripItem))
        Finally
            Ui.Close(f)
        End Try
    End Sub

    ''' <summary>Menu Language: Italiano is written to the settings file and shows at the next start.</summary>
    <Fact>
    Public Sub LanguageChoiceShowsAtNextStart()
        Dim f As Procedura_guidata = Ui.Start()
        ' The settings path is kept before the window closes, so Finally can still reset the
        ' language.
        Dim ini As String = f.inifile
        Try
            Dim offered As New List(Of Object)
            ' The handler sees every window that is neither a message box nor a file dialog. It
            ' acts only on the language window and returns True for any window.
            Dim shown As List(Of String) = Ui.Run(Sub() f.LinguaToolStripMenuItem1.PerformClick(), handler:=Function(w As Form)
                Dim l As frmSelezioneLinguaggio = TryCast(w, frmSelezioneLinguaggio)
                If l IsNot Nothing Then
                    offered.AddRange(l.cmbLingua.Items.Cast(Of Object))
                    l.cmbLingua.SelectedItem = "Italiano"
                    l.btnOK.PerformClick()
                End If
                Return True
            End Function)
            Assert.Equal({"English", "Italiano"}, offered)
            Assert.Equal({My.Resources.avvertimentoRestart}, shown)
            ' The choice is stored as "it" under GENERAL, LANGUAGE.
            Assert.Equal("it", INI_LEGGI(ini, "GENERAL", "LANGUAGE", ""))
            Ui.Close(f)
            f = Ui.Start()
            ' A new window now shows its status text in Italian.
            Assert.Equal("Non connesso", f.txtStato.Text)
        Finally
            ' Setting the language back to en keeps this choice from carrying over into later
            ' tests.
            INI_SCRIVI(ini, "GENERAL", "LANGUAGE", "en")
            Ui.Close(f)
        End Try
    End Sub
End Class
