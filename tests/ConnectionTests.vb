''' <summary>
''' Walks the wizard from the home page to a connection, either against a Device process or with no
''' device at all. Each test checks the page reached, the message boxes answered by Ui.Run or
''' Ui.Until, and the status text. Each test opens its own window with Ui.Start and closes it in
''' Finally. That happens inside a Using, so the Device and its port link are gone before the next
''' test starts. The firmware number passed as --fw comes back after "FW:" in txtStato.
''' </summary>
Public Class ConnectionTests
    ''' <summary>Home, Configure, Next, automatic search: the stand-in is found and page 7 shows.</summary>
    <Fact>
    Public Sub AutomaticSearchFindsTheDevice()
        Using d As New Device("--fw 123")
            Dim f As Procedura_guidata = Ui.Start()
            Try
                f.btnStartConfigurazione.PerformClick()
                Assert.Equal(17, Ui.Page(f))
                f.btnAvanti.PerformClick()
                Assert.Equal(1, Ui.Page(f))
                ' The lambda asserts page 2 right after the click, while the search is still under
                ' way. Until then pumps messages until the page changes, so the result only
                ' appears while the message loop runs.
                Dim shown As List(Of String) = Ui.Until(Sub()
                                                            f.btnRicercaAut.PerformClick()
                                                            Assert.Equal(2, Ui.Page(f))
                                                        End Sub, Function() Ui.Page(f) <> 2)
                Assert.Equal(7, Ui.Page(f))
                Assert.Equal({My.Resources.ConnessoaZ}, shown)
                Assert.Equal(My.Resources.StConnesso & " FW:123", f.txtStato.Text)
                ' A successful automatic search leaves the found port selected in the port list.
                Assert.Equal(Device.Port, f.cmbModbusCom.SelectedItem)
            Finally
                Ui.Close(f)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticSearchWithoutDeviceSaysNotFound()
        Dim f As Procedura_guidata = Ui.Start()
        Try
            f.btnStartConfigurazione.PerformClick()
            f.btnAvanti.PerformClick()
            ' Without a Device the search returns to page 1, showing one not-found message.
            Dim shown As List(Of String) = Ui.Until(Sub() f.btnRicercaAut.PerformClick(), Function() Ui.Page(f) <> 2)
            Assert.Equal({My.Resources.NonTrovatoZ}, shown)
            Assert.Equal(1, Ui.Page(f))
            Assert.Equal(My.Resources.StNonConnesso, f.txtStato.Text)
        Finally
            Ui.Close(f)
        End Try
    End Sub

    ''' <summary>Manual search on the stand-in's port, on a silent port, and on the stand-in in its bootloader.</summary>
    <Fact>
    Public Sub ManualConnectionFollowsWhatAnswers()
        Using d As New Device("--fw 77")
            Dim f As Procedura_guidata = Ui.Start()
            Try
                Dim shown As List(Of String) = Ui.Connect(f)
                Assert.Equal(7, Ui.Page(f))
                Assert.StartsWith(My.Resources.ConnessoaZ & " : " & Device.Port, shown.Single())
                Assert.Equal(My.Resources.StConnesso & " FW:77", f.txtStato.Text)

                f.ButtonHome.PerformClick()
                ' No device answers on /dev/ttyS0, so the connection fails and the wizard moves to
                ' page 11 instead of 7.
                shown = Ui.Connect(f, "/dev/ttyS0")
                Assert.Equal({My.Resources.NonConnessoaZ}, shown)
                Assert.Equal(11, Ui.Page(f))

                ' After this register write the same port answers as the bootloader: the next
                ' connection opens page 14, and the firmware number still reads 77.
                d.Write(1, 100, 5)
                f.ButtonHome.PerformClick()
                shown = Ui.Connect(f)
                Assert.Equal({My.Resources.ConnessoaZ & " : " & My.Resources.bootloader}, shown)
                Assert.Equal(14, Ui.Page(f))
                Assert.Equal("77", f.txtFWVersion.Text)
            Finally
                Ui.Close(f)
            End Try
        End Using
    End Sub

    ''' <summary>Offline: page 7 without a device; reading from it and sending from page 6 are off.</summary>
    <Fact>
    Public Sub OfflineWorksWithoutDevice()
        Dim f As Procedura_guidata = Ui.Start()
        Try
            Ui.Offline(f)
            Assert.Equal(7, Ui.Page(f))
            Assert.False(f.btnLoadStrum.Enabled)
            Assert.False(f.Btn_InviaCfg.Enabled)
            Assert.True(f.btnSendStrum.Enabled)
        Finally
            Ui.Close(f)
        End Try
    End Sub
End Class
