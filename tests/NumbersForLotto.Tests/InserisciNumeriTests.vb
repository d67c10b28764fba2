''' <summary>
''' Tests number entry and a sort helper. ButtonDati reads fifteen queued numbers into three
''' five-number boxes and takes the wheel from a radio-button dialog. It stops at 0 and asks again
''' after 91. VSort sorts in place only the first count items of its array.
''' </summary>
Public Class InserisciNumeriTests
    <Fact>
    Public Sub INumeriSiInserisconoDalleCaselleELaRuotaDalDialogo()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Ui.ElaboraEFerma(f)

        ' 0 ends the entry with the program's message.
        Ui.Scrivi("0")
        Ui.Esegui(Sub() f.ButtonDati.PerformClick())
        Assert.Equal("Devi inserire un numero da 1 a 90, (Annullo)", Ui.Messaggi.Last())

        ' 91 gets the program's message and the same position is asked again.
        For Each n In {"1", "2", "91", "3", "4", "5", "10", "20", "30", "40", "50", "60", "70", "80", "90", "5"}
            Ui.Scrivi(n)
            ' 91 brings a message to dismiss, and the next queued value, 3, fills the same
            ' position.
            If n = "91" Then Ui.Premi(DialogResult.OK)
        Next
        Ui.Rispondi(Sub(d)
                        CType(Ui.Controlli(d).First(Function(c) c.Text = "Roma"), RadioButton).Checked = True
                        CType(Ui.Controlli(d).First(Function(c) c.Text = "OK"), Button).PerformClick()
                    End Sub)
        Ui.Esegui(Sub() f.ButtonDati.PerformClick())
        Assert.Equal("Devi inserire un numero da 1 a 90 ", Ui.Messaggi.Last())
        Assert.Equal({"  1  2  3  4  5", "  10  20  30  40  50", "  60  70  80  90  5", "RM", "0", "1", "True"},
                     Ui.Esegui(Function() {f.TextBoxComb1.Text, f.TextBoxComb2.Text, f.TextBoxComb3.Text, f.Label3Ruota.Text,
                                           f.Lbl_Nr1.Text, f.Lbl_Nr2.Text, CStr(f.BtnElabora.Enabled)}))
        Assert.EndsWith("Selezionata: Roma", Ui.Esegui(Function() f.Text))
    End Sub

    <Fact>
    Public Sub VSortOrdinaSoloIPrimiLVNumeri()
        Dim f = Ui.Avvia()
        Dim v = {9, 2, 7, 2, 1}
        Dim w = {40, 30, 20, 10}
        Ui.Esegui(Sub()
                      f.VSort(v, 5)
                      ' With a count of 3 only 40, 30 and 20 are sorted to 20, 30, 40, and the
                      ' fourth item, 10, stays last.
                      f.VSort(w, 3)
                  End Sub)
        Assert.Equal({1, 2, 2, 7, 9}, v)
        Assert.Equal({20, 30, 40, 10}, w)
    End Sub
End Class
