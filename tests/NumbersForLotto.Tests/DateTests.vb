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

    <Fact>
    Public Sub AllePrimeDateIlMessaggioFermaLaRipetizioneELArchivioSiRileggeUnaVolta()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Dim conta = Ui.Esegui(Function() f.DataArchivio.Count)
        Dim nomeArchivio = Ui.Esegui(Function() f.NomeArchivio)
        Dim clic As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        ' From 2020/01/07, "<" reaches 2020/01/04, which lacks three Bari draws: the message takes
        ' the mouse-up, and the date must stay while the button is no longer held.
        Dim indietro = Ui.Esegui(Function()
                                     f.InserisciData(f.DataArchivio.LastIndexOf("2020/01/07"))
                                     Ui.Evento(f.BtnIndietro, "MouseDown", clic)
                                     Ui.Attendi(1700)
                                     Return f.TextBoxDataEstrazione.Text & " " & f.TimerDataI.Enabled
                                 End Function)
        ' ">" then asks for the archive again, which takes the place of the one read before; its
        ' title line is neither counted nor kept.
        Ui.ScegliFile(Ui.ArchivioConTitolo())
        Dim avanti = Ui.Esegui(Function()
                                   Ui.Evento(f.BtnAvanti, "MouseDown", clic)
                                   Ui.Attendi(1700)
                                   Dim s = f.TextBoxDataEstrazione.Text & " " & f.TimerDataA.Enabled & " " & f.DataArchivio.Count & " " & f.QuintoEstr.Count & " " & f.LstArchivio.Count
                                   Ui.Evento(f.BtnAvanti, "MouseUp", clic)
                                   f.NomeArchivio = nomeArchivio
                                   Return s
                               End Function)
        Assert.Equal("2020/01/04 False", indietro)
        Assert.Contains(" Dati immessi non validi ", Ui.Messaggi)
        Assert.Equal("2022/07/21 False " & conta & " " & conta & " " & conta, avanti)
    End Sub
End Class
