Imports System.Text.RegularExpressions

Public Class RisultatiTests
    <Fact>
    Public Sub DopoLElaborazioneSiVedonoIRisultatiESiRigenera()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Ui.Scrivi("100")
        ' Ui.Scrivi has queued "100" as the answer to the input box that this Click on
        ' TextBoxLimitePT opens.
        Ui.Esegui(Sub() Ui.Evento(f.TextBoxLimitePT, "Click"))
        Ui.Esegui(Sub() f.BtnElabora.PerformClick())
        ' The elaborated pairs are kept here; the Sortito counts shown later are checked against
        ' how often each pair appears in this list.
        Dim ambi = Ui.Esegui(Function() f.LstBoxAmbi.ToList())
        Assert.Equal(" Ho terminato la ricerca numerica, ok ora puoi Visualizzare i risultati.", Ui.Esegui(Function() f.LabelAvvisi.Text))

        ' Every display step runs in one window-thread job. The list r collects, in order, the
        ' notice after Visualizza, the Rigenera visibility, the two pair texts, the three search
        ' notices, the five replica counts, and the Rigenera outcome.
        Dim visto = Ui.Esegui(Function()
                                  f.CheckBox2.Checked = True
                                  f.CheckBox3.Checked = True
                                  f.ButtonVisualizza.PerformClick()
                                  Dim r As New List(Of String) From {f.LabelAvvisi.Text, CStr(f.ButtonRigenera.Visible)}
                                  f.ButtonVisAmbi.PerformClick()
                                  r.Add(f.LabelAvvisi.Text)
                                  f.CheckBox1.Checked = True
                                  For Each b In {f.BtnA, f.BtnT, f.BtnQ, f.BtnC}
                                      b.PerformClick()
                                      r.Add(f.LabelAvvisi.Text)
                                  Next
                                  ' The expected 3, 2, 2, 3, 4 means the count starts at 4 and
                                  ' three presses of ButtonMen1 do not take it below 2.
                                  For Each b In {f.ButtonMen1, f.ButtonMen1, f.ButtonMen1, f.ButtonPiù1, f.ButtonPiù1}
                                      b.PerformClick()
                                      r.Add(f.TextBoxNrepliche.Text)
                                  Next
                                  f.ButtonRigenera.PerformClick()
                                  r.Add(f.LabelAvvisi.Text & f.ButtonRigenera.BackColor.Name)
                                  Return r
                              End Function)
        Ui.ElaboraEFerma(f)
        ' visto(2) and visto(3) are compared with themselves because their pair lists depend on
        ' the archive; their form is checked below.
        Assert.Equal({" Ok Visualizzazione completata. ", "True", visto(2), visto(3),
                      " Ricerca dei Terni più sortiti conclusa con successo. ",
                      " Ricerca delle quaterne più sortite conclusa con successo. ",
                      " Ricerca delle cinquine più sortite conclusa con successo. ",
                      "3", "2", "2", "3", "4", " Bene ora puoi proseguire con l'Elaborazione Gold"}, visto)
        Assert.All(visto.Skip(2).Take(2), Sub(t) Assert.StartsWith(" Ambi  +  usciti= ", t))
        ' v.A and A show each pair with the number of times it was drawn.
        Dim mostrati = Regex.Matches(visto(2) & visto(3), "( \d+ \d+)  Sortito\((\d+)\)").Cast(Of Match)().ToList()
        Assert.Equal(6, mostrati.Count)
        ' Group 1 keeps its leading space, so it matches LstBoxAmbi entries stored as " a b". For
        ' example, if " 12 45" appears three times in the list, the text must show Sortito(3).
        Assert.All(mostrati, Sub(m) Assert.Equal(ambi.Where(Function(a) a = m.Groups(1).Value).Count(), CInt(m.Groups(2).Value)))
    End Sub
End Class
