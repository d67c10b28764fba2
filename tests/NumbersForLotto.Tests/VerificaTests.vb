Public Class VerificaTests
    <Fact>
    Public Sub VerificaMostraLaSommaCiclometricaDiOgniPosizione()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Ui.Esegui(Sub() f.BtnPro.PerformClick())
        ' The four numbers of each position, in the order of the four combinations entered.
        Dim posizioni = {({88, 5, 60, 20}), ({4, 1, 3, 2}), ({68, 23, 1, 46}), ({5, 2, 4, 3}), ({6, 3, 5, 4})}
        For c = 0 To 3
            For Each p In posizioni
                Ui.Scrivi(p(c).ToString())
            Next
        Next
        Ui.Esegui(Sub() f.ButtonVerifica.PerformClick())
        Assert.Contains("SommeCiclometriche =  90 6 90 6 6 ", Ui.Messaggi.Last())
    End Sub

    <Fact>
    Public Sub FnzDCPiegaSoloGliArchiOltre45()
        Dim f = Ui.Avvia()
        ' A span of exactly 45 is not folded: 45 + 9 + 10 + 26.
        Assert.Equal(90, Ui.Esegui(Function() f.FnzDC({1, 10, 20, 46})))
        ' The span 48 folds to 42 and the inner gap 46 to 44: 42 + 1 + 1 + 44.
        Assert.Equal(88, Ui.Esegui(Function() f.FnzDC({1, 2, 3, 49})))
    End Sub
End Class
