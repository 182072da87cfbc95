''' <summary>
''' Checks a freshly started window: home page, not connected, a version label starting "VER 1.",
''' and Next disabled.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub OpensOnHomePageNotConnectedWithVersion()
        Dim f As Procedura_guidata = Ui.Start()
        Try
            Assert.Equal(0, Ui.Page(f))
            Assert.Equal(My.Resources.StNonConnesso, f.txtStato.Text)
            Assert.StartsWith("VER 1.", f.Label_version.Text)
            Assert.False(f.btnAvanti.Enabled)
        Finally
            Ui.Close(f)
        End Try
    End Sub
End Class
