Public Class DateTests
    <Fact>
    Public Sub LeFrecceSpostanoLaDataETenendolePremuteRipetono()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Dim righe = File.ReadAllLines(Ui.FileArchivio)
        Dim giorni = righe.Select(Function(r) r.Split(vbTab)(0)).Distinct().ToList()
        Dim i = giorni.IndexOf(Ui.Esegui(Function() f.TextBoxDataEstrazione.Text))
        Dim clic As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        ' A person looks at the draws first: the colour timer (5 s) ticks meanwhile.
        Ui.Esegui(Sub() Ui.Attendi(5100))

        ' Held down, "<" steps at once and again when TimerDataI ticks after 1.5 s; then one ">".
        Ui.Esegui(Sub()
                      Ui.Evento(f.BtnIndietro, "MouseDown", clic)
                      Ui.Attendi(1700)
                      Ui.Evento(f.BtnIndietro, "MouseUp", clic)
                      Ui.Evento(f.BtnAvanti, "MouseDown", clic)
                      Ui.Evento(f.BtnAvanti, "MouseUp", clic)
                  End Sub)
        Dim visto = Ui.Esegui(Function() {f.TextBoxDataEstrazione.Text, f.TextBoxComb3.Text, f.Label1Ruota.Text})
        Dim riga = righe.Single(Function(r) r.StartsWith(giorni(i - 1) & vbTab & "BA" & vbTab)).Split(vbTab)
        Assert.Equal({giorni(i - 1), String.Concat(riga.Skip(2).Take(5).Select(Function(n) "  " & n)), "BA"}, visto)

        ' Back to the giorni shown before, for the tests that follow.
        Ui.Esegui(Sub() Ui.Evento(f.BtnAvanti, "MouseDown", clic))
        Ui.Esegui(Sub() Ui.Evento(f.BtnAvanti, "MouseUp", clic))
        Assert.Equal(giorni(i), Ui.Esegui(Function() f.TextBoxDataEstrazione.Text))
    End Sub
End Class
