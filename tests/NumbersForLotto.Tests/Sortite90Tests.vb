''' <summary>
''' After a Bari elaboration with limit 100, opens the statistics window and then its list of the 90
''' numbers. It checks that the same TabStatistiche window now hides ListViewStat and fills
''' ListBoxN90 with one line per number, in order from 1. Each line is the number, seven spaces, a
''' count, seven spaces, then "Totale =", three spaces and a total.
''' </summary>
Public Class Sortite90Tests
    <Fact>
    Public Sub NovantaSortiteElencaIConteggiDiOgniNumeroDopoLElaborazione()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Ui.Scrivi("100")
        Dim w = Ui.Esegui(Function()
                              f.BtnPro.PerformClick()
                              Ui.Evento(f.TextBoxLimitePT, "Click")
                              f.BtnElabora.PerformClick()
                              ' The statistics table is left open, as a person might.
                              f.BtnStatistica.PerformClick()
                              f.Button90n.PerformClick()
                              Return NumbersForLotto.My.MyProject.Forms.TabStatistiche
                          End Function)
        Ui.Esegui(Sub()
                      Assert.True(w.Visible)
                      Assert.Equal(" Lista sortite dei 90 numeri ", w.Text)
                      Assert.False(w.ListViewStat.Visible)
                      Assert.Equal(90, w.ListBoxN90.Items.Count)
                      For n = 1 To 90
                          Assert.Matches("^" & n & " {7}\d+ {7}Totale = {3}\d+$", w.ListBoxN90.Items(n - 1).ToString())
                      Next
                  End Sub)
    End Sub
End Class
