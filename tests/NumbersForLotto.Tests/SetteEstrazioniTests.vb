Imports System.Text.RegularExpressions

Public Class SetteEstrazioniTests
    <Fact>
    Public Sub SetteEPiuElencaINumeriSpiaScelti()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Dim r = Ui.Esegui(Function()
                              f.BtnCG.PerformClick()
                              f.Btn7e.PerformClick()
                              Return {f.TB_Esiti.Text, f.TextBoxDataEstrazione.Text, CStr(f.BtnRisultati.Visible And f.Btn7e.Enabled)}
                          End Function)
        Dim testo = r(0)
        Assert.Contains("Per la Ruota di________ Bari ___", testo)
        Assert.Contains("Dall'ultima estrazione del____  " & r(1) & " ____", testo)
        Assert.Equal("True", r(2))
        ' Every listed number made the top ten in at least 3 of the 7 draws; the total counts them.
        Dim elenco = Regex.Match(testo, "migliori numeri su 7 estrazioni: (.*) Totale trovati: (\d+)", RegexOptions.Singleline)
        Dim righe = Regex.Matches(elenco.Groups(1).Value, "^(\d+) = (\d+)", RegexOptions.Multiline)
        Assert.InRange(righe.Count, 1, 90)
        Assert.Equal(righe.Count.ToString(), elenco.Groups(2).Value)
        Assert.All(righe.Cast(Of Match), Sub(m) Assert.True(CInt(m.Groups(2).Value) >= 3))

        ' On the archive's first draw there are not 7 draws before it: the program says so.
        testo = Ui.Esegui(Function()
                              f.TextBoxDataEstrazione.Text = f.DataArchivio.First()
                              f.Btn7e.PerformClick()
                              Return f.TB_Esiti.Text & f.Btn7e.Enabled
                          End Function)
        Assert.EndsWith(" Estrazioni in archivio insufficienti per la ricerca !  ========>>>>>>> True", testo)
    End Sub

    <Fact>
    Public Sub RitornaNomeRuotaDaIlNomeDelCodice()
        Dim f = Ui.Avvia()
        Dim nomi = Ui.Esegui(Function() {"RM", "RN", ".", "XX"}.Select(Function(c) f.RitornaNomeRuota(c)).ToArray())
        ' An unknown code gives "", which 7e+ and MetodoX read as no wheel chosen.
        Assert.Equal({"Roma", "Nazionale", "Non inserita", ""}, nomi)
    End Sub
End Class
