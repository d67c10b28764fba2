Public Class RuotaTests
    <Fact>
    Public Sub SceltaRuotaCaricaLArchivioEMostraLUltimaData()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Assert.Equal(4400, Ui.Esegui(Function() f.LstArchivio.Count))
        Assert.Equal("2022/07/21", Ui.Esegui(Function() f.TextBoxDataEstrazione.Text))
    End Sub
End Class
