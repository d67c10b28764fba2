Imports System.Text.RegularExpressions
Imports NumbersForLotto
Imports NumbersForLotto.My

''' <summary>The main window's buttons joined to their handlers.</summary>
Public Class PulsantiTests
    ''' <summary>
    ''' Starts the shared main window with Bari chosen, which most tests here need before pressing
    ''' buttons.
    ''' </summary>
    Private Shared Function Pronto() As Form1
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Return f
    End Function

    ''' <summary>Elaborazione in Profess. mode with a low limit, so that it ends in seconds.</summary>
    Private Shared Sub Elabora(f As Form1)
        f.BtnPro.PerformClick()
        ' 200 lies inside the box's accepted range of 100 to 50000000.
        f.TextBoxLimitePT.Text = "200"
        f.BtnElabora.PerformClick()
    End Sub

    <Fact>
    Public Sub PiùSortitiScriveINumeriNegliAppunti()
        Dim f = Pronto()
        Dim testo = Ui.Esegui(Function()
                                  Elabora(f)
                                  ' The box is cleared so the text read back is only what
                                  ' ButtonPiùSortiti writes.
                                  MyProject.Forms.Appunti.TextBoxNotes.Clear()
                                  f.ButtonPiùSortiti.PerformClick()
                                  Return MyProject.Forms.Appunti.TextBoxNotes.Text
                              End Function)
        Assert.True(Ui.Esegui(Function() MyProject.Forms.Appunti.Visible))
        ' The first list starts at the colon after its heading and runs up to the next heading.
        Dim inizio = testo.IndexOf(":", testo.IndexOf("I numeri più sortiti per questa elaborazione sono"))
        Dim sezione = testo.Substring(inizio, testo.IndexOf("I numeri più sortiti statisticamente") - inizio)
        Dim numeri = Regex.Matches(sezione, "\d+").Cast(Of Match)().Select(Function(m) CInt(m.Value)).ToList()
        ' There is one number for each unit of NupdowNum.
        Assert.Equal(CInt(Ui.Esegui(Function() f.NupdowNum.Value)), numeri.Count)
        Assert.All(numeri, Sub(n) Assert.InRange(n, 1, 90))
        ' The ranking by spia scores lists numbers too: the scores are not all rounded away to 0.
        inizio = testo.IndexOf(":", testo.IndexOf("I numeri più sortiti statisticamente"))
        sezione = testo.Substring(inizio, testo.IndexOf("Numeri presenti in entrambi") - inizio)
        ' The second list may hold fewer numbers than the first, but at least one.
        Assert.InRange(Regex.Matches(sezione, "\d+").Count, 1, numeri.Count)
    End Sub

    <Fact>
    Public Sub EsitiContaIPuntiNelleEstrazioniSeguenti()
        Dim f = Pronto()
        Dim testo = Ui.Esegui(Function()
                                  Elabora(f)
                                  f.ButtonPiùSortiti.PerformClick()
                                  ' Esiti counts from the date in the box, here set to 2022/06/30,
                                  ' which its heading repeats.
                                  f.TextBoxDataEstrazione.Text = "2022/06/30"
                                  MyProject.Forms.Appunti.TextBoxNotes.Clear()
                                  f.ButtonEsiti.PerformClick()
                                  Return MyProject.Forms.Appunti.TextBoxNotes.Text
                              End Function)
        Assert.Contains("Elenco risultati", testo)
        Assert.Contains("dalla data di - 2022/06/30", testo)
        Assert.Contains("Passi usciti alla", testo)
    End Sub

    <Fact>
    Public Sub VediArchivioElencaLeRigheEIlDoppioClicScegliendoLaData()
        Dim f = Pronto()
        Ui.Esegui(Sub()
                      f.BtnPro.PerformClick()
                      f.ButtonVediArchivio.PerformClick()
                  End Sub)
        Dim lista = Ui.Esegui(Function() MyProject.Forms.TabStatistiche.ListBoxN90)
        ' There is one list line per archive line, 4400 as the first start writes them.
        Assert.Equal(4400, Ui.Esegui(Function() lista.Items.Count))
        Assert.StartsWith("1  2020/01/02" & vbTab & "BA", Ui.Esegui(Function() CStr(lista.Items(0))))
        Dim data = Ui.Esegui(Function()
                                 ' The archive has 11 lines per date, so index 110 is the first
                                 ' line of the eleventh date, 2020/01/25.
                                 lista.SelectedIndex = 110
                                 Ui.Evento(lista, "DoubleClick")
                                 Return f.TextBoxDataEstrazione.Text
                             End Function)
        Assert.Equal("2020/01/25", data)
    End Sub

    <Fact>
    Public Sub ProfessEClickAndGoScambianoIPannelli()
        Dim f = Ui.Avvia()
        Ui.Esegui(Sub() f.BtnPro.PerformClick())
        ' Profess. shows Panelx and hides GroupBox1, and Click and Go does the reverse.
        Assert.True(Ui.Esegui(Function() f.Panelx.Visible AndAlso Not f.GroupBox1.Visible))
        Ui.Esegui(Sub() f.BtnCG.PerformClick())
        Assert.True(Ui.Esegui(Function() f.GroupBox1.Visible AndAlso Not f.Panelx.Visible))
    End Sub

    <Fact>
    Public Sub AmbiPerTutteLeRuote()
        Dim f = Pronto()
        Dim testo = Ui.Esegui(Function()
                                  f.BtnCG.PerformClick()
                                  ' BtnAmbiTutte takes its starting date from this box.
                                  f.TextBoxDataEstrazione.Text = "2020/03/12"
                                  f.BtnAmbiTutte.PerformClick()
                                  Return f.TB_Esiti.Text
                              End Function)
        Assert.Contains("Per la Ruota di________ Tutte le Ruote", testo)
        Assert.Contains("Dall'ultima estrazione del____  2020/03/12", testo)
        Assert.Contains(" Risultati seconda ricerca:", testo)
    End Sub

    <Fact>
    Public Sub CancellaESalvaIlTestoDeiRisultati()
        Dim f = Ui.Avvia()
        Ui.Esegui(Sub()
                      f.BtnCG.PerformClick()
                      f.BtnCancellaRTB.PerformClick()
                  End Sub)
        ' Even after clearing, the text starts with the "  Numbersforlotto  " heading.
        Assert.StartsWith("  Numbersforlotto  ", Ui.Esegui(Function() f.TB_Esiti.Text))
        Dim file = Path.Combine(Ui.Cartella, "esiti.txt")
        Ui.ScegliFile(file)
        Ui.Esegui(Sub() f.BtnSalvaRTB.PerformClick())
        ' The saved file holds the text followed by one line break.
        Assert.Equal(Ui.Esegui(Function() f.TB_Esiti.Text) & Environment.NewLine, IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub OrologioEColoriDeiPulsantiRuota()
        Dim f = Ui.Avvia()
        Dim cambiato = Ui.Esegui(Function()
                                     Dim prima = f.ButtonCagliari.BackColor
                                     ' The wait lasts up to 6 s, just over the 5 s colour timer,
                                     ' and Attendi keeps the window running meanwhile.
                                     Dim fine = DateTime.Now.AddSeconds(6)
                                     While f.ButtonCagliari.BackColor = prima AndAlso DateTime.Now < fine
                                         Ui.Attendi(50)
                                     End While
                                     Return f.ButtonCagliari.BackColor <> prima
                                 End Function)
        Assert.True(cambiato)
        Assert.Matches("^  Time: \d", Ui.Esegui(Function() f.LabelTime.Text))
    End Sub

    <Fact>
    Public Sub AggiornaArchivioApreLeDueFinestre()
        Dim f = Ui.Avvia()
        Ui.Esegui(Sub()
                      f.BtnAggiornaInt.PerformClick()
                      f.BtnAggiornaMan.PerformClick()
                  End Sub)
        ' Both update windows can be open at the same time.
        Assert.True(Ui.Esegui(Function() MyProject.Forms.Aggiorna_Archivio.Visible AndAlso MyProject.Forms.Form_Archivio.Visible))
        ' Both are closed so they are not left open for the tests that follow.
        Ui.Esegui(Sub()
                      MyProject.Forms.Aggiorna_Archivio.Close()
                      MyProject.Forms.Form_Archivio.Close()
                  End Sub)
    End Sub
End Class
