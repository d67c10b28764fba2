''' <summary>
''' Drives the TestSomma90 window, reached from the main window through BtnPro and ButtonTest, with
''' numbers supplied through input boxes answered by Ui.Scrivi. Finestra must run on the window
''' thread, inside Ui.Esegui. Entering 1, 2 and 3 gives 46, 47 and 48 in ListBox1; then ButtonCanc
''' empties ListBox2. An out-of-range entry brings a message, and 0 cancels.
''' </summary>
Public Class TestSomma90Tests
    Private Function Finestra(f As NumbersForLotto.Form1) As NumbersForLotto.TestSomma90
        f.BtnPro.PerformClick()
        f.ButtonTest.PerformClick()
        Return NumbersForLotto.My.MyProject.Forms.TestSomma90
    End Function

    <Fact>
    Public Sub ImmettiNumeriElencaIQuartiCheDanno90ECancellaSvuotaITotali()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        For Each n In {"1", "2", "3"}
            Ui.Scrivi(n)
        Next
        Dim r = Ui.Esegui(Function()
                              Dim w = Finestra(f)
                              w.ButtonAvvia.PerformClick()
                              ' TextBoxPosNum shows the entered numbers, each after two spaces.
                              Dim prima = String.Join(",", w.ListBox1.Items.Cast(Of Object)) & "|" & w.TextBoxPosNum.Text & "|" & w.ListBox2.Items.Contains(47)
                              w.ButtonCanc.PerformClick()
                              Return prima & "|" & w.ListBox2.Items.Count & "|" & w.ListBox1.Items.Count
                          End Function)
        ' Only 46, 47 and 48 split the long arc from 3 back to 1 into two arcs of at most 45.
        Assert.Equal("46,47,48|  1  2  3|True|0|3", r)
    End Sub

    <Fact>
    Public Sub UnNumeroFuoriIntervalloVieneRichiestoEZeroAnnulla()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Ui.Scrivi("91")
        ' The message for 91 is closed with OK, and the next input box then receives 0.
        Ui.Premi(DialogResult.OK)
        Ui.Scrivi("0")
        Dim r = Ui.Esegui(Function()
                              Dim w = Finestra(f)
                              w.ButtonAvvia.PerformClick()
                              Return w.ListBox1.Items.Count & "|" & w.TextBoxPosNum.Text
                          End Function)
        Assert.Equal("0|", r)
        Assert.Equal({"Devi inserire un numero da 1 a 90 ", "Devi inserire un numero da 1 a 90, (Annullo)"}, Ui.Messaggi.Skip(Ui.Messaggi.Count - 2))
    End Sub
End Class
