Imports System.Drawing

Public Class MetodoXTests
    ''' <summary>Whether the label's red count is seen on the screen, above the wheel button it sits on.</summary>
    Private Shared Function SiVede(l As Label) As Boolean
        ' The form is raised and given 300 ms to repaint, because CopyFromScreen reads what is on
        ' the screen rather than the control's own drawing.
        l.FindForm().BringToFront()
        Ui.Attendi(300)
        Dim r = l.RectangleToScreen(l.ClientRectangle)
        Using b As New Bitmap(r.Width, r.Height), g = Graphics.FromImage(b)
            g.CopyFromScreen(r.Location, Point.Empty, r.Size)
            ' This is true if any pixel matches the label's text colour; a label covered by the
            ' wheel button would give none.
            Return Enumerable.Range(0, r.Width * r.Height).Any(Function(i) b.GetPixel(i Mod r.Width, i \ r.Width).ToArgb() = l.ForeColor.ToArgb())
        End Using
    End Function

    ''' <summary>Chooses Bari on the given date and presses MetodoX, then Risultati.</summary>
    Private Function MetodoXERisultati(f As NumbersForLotto.Form1, data As String) As String()
        Ui.ScegliRuota(f, "Bari")
        Return Ui.Esegui(Function()
                             ' LastIndexOf picks the last archive entry with that date.
                             f.InserisciData(f.DataArchivio.LastIndexOf(data))
                             ' As a change of date does: MetodoX shows again after a Click and Go.
                             f.InizializzaV()
                             f.BtnCG.PerformClick()
                             f.BtnMetodoX.PerformClick()
                             ' The readings are joined with "|" so that one assertion can check
                             ' them together.
                             Dim esiti = f.TB_Esiti.Text & "|" & f.LblBa.Text & "|" & SiVede(f.LblBa) & "|" & f.BtnRisultati.Visible
                             Dim note = NumbersForLotto.My.MyProject.Forms.Appunti.TextBoxNotes
                             ' The notes box is emptied so that only Risultati's text is returned.
                             note.Text = ""
                             f.BtnRisultati.PerformClick()
                             Return {esiti, note.Text, CStr(f.BtnRisultati.Visible)}
                         End Function)
    End Function

    <Fact>
    Public Sub MetodoXTrovaINumeriERisultatiNeContaLeUscite()
        Dim f = Ui.Avvia()
        Dim r = MetodoXERisultati(f, "2022/07/09")
        Ui.Esegui(Sub()
                      ' Double-clicking Cagliari's label also clears Bari's count, as the empty
                      ' text after "|" in r(2) shows.
                      Ui.Evento(f.LblCa, "DoubleClick")
                      r(2) &= "|" & f.LblBa.Text
                      ' Count - 1 is the last entry, so the window goes back to the latest draw
                      ' for the tests that follow.
                      f.InserisciData(f.DataArchivio.Count - 1)
                  End Sub)
        Assert.Contains(" Ricerca numerica col MetodoX:", r(0))
        ' MetodoX reports ten numbers, LblBa shows 10 and can be seen on screen, and Risultati
        ' becomes visible.
        Assert.EndsWith("Totale numeri trovati: 10" & vbCrLf & vbCrLf & "|10|True|True", r(0))
        Assert.Contains("Dalla Ruota di - Bari - e dalla data del - 2022/07/09", r(1))
        Assert.Contains("Numeri selezionati da verificare = 10", r(1))
        Assert.Contains(" Esito della  3^ estrazione, del 2022/07/16,  numeri usciti = 2  (  45 43 )", r(1))
        ' Risultati hides itself; double-clicking any wheel label clears all the counts.
        Assert.Equal("False|", r(2))
    End Sub

    <Fact>
    Public Sub RisultatiSullUltimaEstrazioneDiceCheNonCiSonoEstrazioniSuccessive()
        Dim f = Ui.Avvia()
        ' Starting from the last date leaves no later draw for Risultati to check.
        Dim r = MetodoXERisultati(f, Ui.Esegui(Function() f.DataArchivio.Last()))
        Assert.DoesNotContain("Esito della", r(1))
        Assert.Contains("Non ci sono stati risultati utili, o non ci sono estrazioni successive...", r(1))
    End Sub

    <Fact>
    Public Sub Cbx3SimImpostaIParametriSecondoIlNumeroDiSimulazioni()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Dim r = Ui.Esegui(Function()
                              f.BtnCG.PerformClick()
                              f.NUDSim.Value = 7
                              ' With 7 simulations the click shows the box and sets NumUpDownAV to
                              ' 200000 and NupDperc to 57.
                              Ui.Evento(f.Cbx3Sim, "Click")
                              Dim s = f.Cbx3Sim.Visible & " " & f.NumUpDownAV.Value & " " & f.NupDperc.Value
                              f.NUDSim.Value = 4
                              ' With 4 simulations a second click sets NumUpDownAV to 500000 and
                              ' leaves the box unchecked.
                              Ui.Evento(f.Cbx3Sim, "Click")
                              Return s & " " & f.NumUpDownAV.Value & " " & f.Cbx3Sim.Checked
                          End Function)
        Assert.Equal("True 200000 57 500000 False", r)
    End Sub
End Class
