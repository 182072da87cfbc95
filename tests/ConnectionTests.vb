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
                Dim shown As List(Of String) = Ui.Run(Sub()
                                                          f.btnRicercaAut.PerformClick()
                                                          Assert.Equal(2, Ui.Page(f))
                                                          Dim sw As Stopwatch = Stopwatch.StartNew()
                                                          While Ui.Page(f) = 2 AndAlso sw.ElapsedMilliseconds < 30000
                                                              Application.DoEvents()
                                                          End While
                                                      End Sub)
                Assert.Equal(7, Ui.Page(f))
                Assert.Equal({My.Resources.ConnessoaZ}, shown)
                Assert.Equal(My.Resources.StConnesso & " FW:123", f.txtStato.Text)
                Assert.Equal(Device.Port, f.cmbModbusCom.SelectedItem)
            Finally
                Ui.Close(f)
            End Try
        End Using
    End Sub
End Class
