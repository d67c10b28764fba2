''' <summary>
''' Exercises the main window's number search on the window thread. It covers the preset limit
''' buttons and the limit box's 100 to 50000000 check, and a run that is paused, resumed and stopped
''' by a timer while it works. It also checks the cinquina filters FcontrParam and FDC against a
''' small archive entered by hand. Each test reads its results back as strings before asserting.
''' </summary>
Public Class ElaborazioneTests
    <Fact>
    Public Sub LElaborazioneSiMetteInPausaRiprendeESiFerma()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Dim limiti As New List(Of String)
        ' Each radio button sets its own preset, and the five presets are read back in order, from
        ' 2500 up to 250000.
        For Each nome In {"RdioBtn1", "RdioBtn2", "RdioBtn3", "RdioBtn4", "RdioBtn5"}
            limiti.Add(Ui.Esegui(Function()
                                     CType(Ui.Controlli(f).First(Function(c) c.Name = nome), RadioButton).PerformClick()
                                     Return f.TextBoxLimitePT.Text
                                 End Function))
        Next
        Assert.Equal({"2500", "12500", "50000", "125000", "250000"}, limiti)

        ' The limit box takes 100 to 50000000; 50 gets the program's message and the limit stays.
        Ui.Scrivi("50")
        Ui.Premi(DialogResult.OK)
        ' The first click takes 50, so this 100 is used only by the second click.
        Ui.Scrivi("100")
        Ui.Esegui(Sub() Ui.Evento(f.TextBoxLimitePT, "Click"))
        Assert.Equal("Devi inserire un numero Valido, da 100 a 50000000", Ui.Messaggi.Last())
        Assert.Equal("250000", Ui.Esegui(Function() f.TextBoxLimitePT.Text))
        Ui.Esegui(Sub() Ui.Evento(f.TextBoxLimitePT, "Click"))
        Assert.Equal("100", Ui.Esegui(Function() f.TextBoxLimitePT.Text))

        ' || is pressed as the run starts; once paused the limit box is emptied, as to type a new
        ' limit, for a few polls of the pause; then || is pressed again, then Stop.
        Dim visti As New List(Of String)
        Dim attese = 0
        Ui.Esegui(Sub()
                      ' The timer polls every 100 ms while BtnElabora's handler runs, and it acts
                      ' only when the status label reads Pausa.
                      Dim orologio As New Timer With {.Interval = 100}
                      AddHandler orologio.Tick, Sub()
                                                    If f.LabeldiStato.Text <> " Pausa " Then Return
                                                    f.TextBoxLimitePT.Text = ""
                                                    attese += 1
                                                    ' After five paused polls the box is refilled with
                                                    ' 100 and the timer stopped, so resume and Stop
                                                    ' happen once.
                                                    If attese < 5 Then Return
                                                    f.TextBoxLimitePT.Text = "100"
                                                    orologio.Stop()
                                                    ' This records ">" while paused, then the button and
                                                    ' status text after resuming.
                                                    visti.Add(f.BtnPausa.Text)
                                                    f.BtnPausa.PerformClick()
                                                    visti.Add(f.BtnPausa.Text & f.LabeldiStato.Text)
                                                    f.BtnStop.PerformClick()
                                                End Sub
                      orologio.Start()
                      ' BeginInvoke posts the pause click, so it runs only once the busy run lets
                      ' queued messages through.
                      f.BeginInvoke(New Action(Sub() f.BtnPausa.PerformClick()))
                      f.BtnElabora.PerformClick()
                      ' PerformClick returns only after the run has stopped, so the timer can be
                      ' disposed here.
                      orologio.Dispose()
                  End Sub)
        Assert.Equal({">", "|| Procedo a Fase3 "}, visti)
        Assert.Equal({" Hai fermato la ricerca numerica, seleziona una Ruota.", "True", "True", "False"},
                     Ui.Esegui(Function() {f.LabelAvvisi.Text, CStr(f.BtnElabora.Enabled), CStr(f.ButtonDati.Enabled), CStr(f.BtnPausa.Enabled)}))
    End Sub

    <Fact>
    Public Sub IFiltriDelleCinquineSeguonoLeLoroRegole()
        Dim f = Ui.Avvia()
        Dim esiti = Ui.Esegui(Function()
                                  f.NumUpDownDif.Value = 2
                                  f.ImmissioneDatiArchivio({"1", "2", "3", "4", "5"}, {"10", "20", "30", "40", "50"}, {"20", "30", "40", "50", "60"})
                                  ' Position 0: window (0, 4) around 31 / 14; 10 gives 40 / 19 = 2, 55 gives 85 / 23 rounded to 4.
                                  Return {f.FcontrParam(10, 0), f.FcontrParam(55, 0), f.FDC({5, 20, 40, 60, 80}), f.FDC({1, 2, 3, 4, 5})}
                              End Function)
        ' The expected results are that FcontrParam passes 10 and rejects 55, and FDC accepts a
        ' spread-out cinquina but rejects 1 to 5.
        Assert.Equal({True, False, True, False}, esiti)
    End Sub
End Class
