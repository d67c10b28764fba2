Imports System.Text.RegularExpressions

''' <summary>
''' Each test presses BtnCG first, then runs BtnSimula inside one window-thread job and reads the
''' outcome from TB_Esiti, LblMediaLoop and the button states.
''' </summary>
Public Class SimulazioneTests
    <Fact>
    Public Sub SimulazioneMostraIMiglioriNumeriDellArchivioVirtuale()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Roma")
        Dim esito = Ui.Esegui(Function()
                                  f.BtnCG.PerformClick()
                                  ' With both options off, the run uses a virtual archive of
                                  ' NumUpDownAV draws, and NupdowNum sets how many best numbers
                                  ' are listed; the regex below expects 10.
                                  f.Cbx3Sim.Checked = False
                                  f.CbxMetX.Checked = False
                                  f.NumUpDownAV.Value = 100000
                                  f.NupdowNum.Value = 10
                                  f.BtnSimula.PerformClick()
                                  Return New With {.Testo = f.TB_Esiti.Text, .Giri = Double.Parse(f.LblMediaLoop.Text),
                                                   .Stop = f.BtnStopSimula.Visible, .Simula = f.BtnSimula.Enabled}
                              End Function)
        ' At least one spy sequence must have been counted.
        Assert.True(Integer.Parse(Regex.Match(esito.Testo, "sequenze spia trovate: (\d+)").Groups(1).Value) > 0)
        ' The numbers run from the final heading to the end of the text; splitting on space, CR
        ' and LF drops the line breaks.
        Dim numeri = Regex.Match(esito.Testo, "i migliori 10 numeri :([\s\d]*)$").Groups(1).Value.Split({" "c, vbCr(0), vbLf(0)}, StringSplitOptions.RemoveEmptyEntries)
        ' Ten distinct values in 1 to 90 means there are no repeats and nothing out of range.
        Assert.Equal(10, numeri.Select(AddressOf Integer.Parse).Where(Function(n) n >= 1 AndAlso n <= 90).Distinct().Count())
        ' The loop count shown must be at least five times the 100000 draws requested.
        Assert.True(esito.Giri >= 500000)
        Assert.False(esito.Stop)
        Assert.True(esito.Simula)
    End Sub

    <Fact>
    Public Sub ClickAndGoMostraIMiglioriNumeriDellaSimulazioneFattaConMetodoX()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Dim testo = Ui.Esegui(Function()
                                  ' InserisciData takes an index; the date is moved to the last
                                  ' 2022/06/23 draw before simulating with CbxMetX on.
                                  f.InserisciData(f.DataArchivio.LastIndexOf("2022/06/23"))
                                  f.BtnCG.PerformClick()
                                  f.Cbx3Sim.Checked = False
                                  f.CbxMetX.Checked = True
                                  f.NumUpDownAV.Value = 500000
                                  f.BtnSimula.PerformClick()
                                  ' BtnAvvioCG works after the simulation, and the text read below
                                  ' must hold the simulation's best numbers.
                                  f.BtnAvvioCG.PerformClick()
                                  ' CbxMetX is cleared and the date is set back to the archive's
                                  ' last index before the text is read.
                                  f.CbxMetX.Checked = False
                                  f.InserisciData(f.DataArchivio.Count - 1)
                                  Return f.TB_Esiti.Text
                              End Function)
        Assert.Contains("  Dalla simulazione, i migliori ", testo)
    End Sub

    <Fact>
    Public Sub StopFermaLaSimulazioneInCorso()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Roma")
        Dim esito = Ui.Esegui(Function()
                                  f.BtnCG.PerformClick()
                                  f.Cbx3Sim.Checked = False
                                  ' The largest archive: only Stop ends the run within the test's time.
                                  f.NumUpDownAV.Value = f.NumUpDownAV.Maximum
                                  Dim visibile = False
                                  ' This timer ticks on the window thread, so it can press Stop
                                  ' during BtnSimula's click only if the simulation lets window
                                  ' messages through.
                                  Dim orologio As New Windows.Forms.Timer With {.Interval = 500}
                                  AddHandler orologio.Tick, Sub()
                                                                ' Stopping the timer first means Stop is pressed
                                                                ' once.
                                                                orologio.Stop()
                                                                visibile = f.BtnStopSimula.Visible
                                                                f.BtnStopSimula.PerformClick()
                                                            End Sub
                                  orologio.Start()
                                  f.BtnSimula.PerformClick()
                                  Return New With {.Visibile = visibile, .Testo = f.TB_Esiti.Text, .Stop = f.BtnStopSimula.Visible, .Simula = f.BtnSimula.Enabled}
                              End Function)
        Assert.True(esito.Visibile)
        Assert.EndsWith("Simulazione fermata." & vbCrLf, esito.Testo)
        Assert.False(esito.Stop)
        Assert.True(esito.Simula)
    End Sub
End Class
