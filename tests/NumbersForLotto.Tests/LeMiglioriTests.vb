Imports System.Text.RegularExpressions

Public Class LeMiglioriTests
    ''' <summary>A cinquina line of the LeMigliori report: five numbers, then their index.</summary>
    Private Shared ReadOnly Cinquina As New Regex("^\s+((?:\d+ ){4}\d+)\s+indice = (\S+)\r?$", RegexOptions.Multiline)

    <Fact>
    Public Sub LeMiglioriTrovaLeCinquineCheClickAndGoRiporta()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Dim testi = Ui.Esegui(Function()
                                  f.BtnCG.PerformClick()
                                  ' NumUpDownNumC at 1000 and NupDnCinquine at 3 ask for three
                                  ' cinquine, which the count check below relies on.
                                  f.NumUpDownNumC.Value = 1000
                                  f.NupDnCinquine.Value = 3
                                  f.BtnLeMigliori.PerformClick()
                                  ' The report is taken here because Click and Go then rewrites
                                  ' TB_Esiti.
                                  Dim esito = f.TB_Esiti.Text
                                  ' CbxMetX leaves out Click and Go's slow search of the last draws' pairs.
                                  f.CbxMetX.Checked = True
                                  f.BtnAvvioCG.PerformClick()
                                  f.CbxMetX.Checked = False
                                  Return {esito, f.TB_Esiti.Text}
                              End Function)
        Dim cinquine = Cinquina.Matches(testi(0)).Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToList()
        Assert.Equal(3, cinquine.Count)
        ' Each cinquina must hold five distinct numbers within 1 to 90.
        Assert.All(cinquine, Sub(c) Assert.Equal(5, c.Split(" "c).Select(AddressOf Integer.Parse).Where(Function(n) n >= 1 AndAlso n <= 90).Distinct().Count()))
        Assert.Contains("LeMigliori cinquine", testi(1))
        ' Click and Go must list each cinquina on its own line, indented by six spaces.
        Assert.All(cinquine, Sub(c) Assert.Contains("      " & c & vbCrLf, testi(1)))
    End Sub

    <Fact>
    Public Sub LIndiceDiUnaCinquinaSommaGliIndiciDiConvenienzaEDecresce()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Napoli")
        Dim righe = Ui.Esegui(Function()
                                  f.BtnCG.PerformClick()
                                  f.NumUpDownNumC.Value = 1000
                                  f.NupDnCinquine.Value = 5
                                  f.BtnLeMigliori.PerformClick()
                                  ' Group 2 holds the printed index and group 1 the numbers.
                                  ' fIndiceConvenienza is zero-based, so each number n is looked
                                  ' up at n - 1.
                                  Return Cinquina.Matches(f.TB_Esiti.Text).Cast(Of Match)().Select(Function(m) New With {
                                      .Indice = Double.Parse(m.Groups(2).Value),
                                      .Somma = m.Groups(1).Value.Split(" "c).Sum(Function(n) f.fIndiceConvenienza(CInt(n) - 1))}).ToList()
                              End Function)
        Assert.Equal(5, righe.Count)
        ' The printed index must equal the sum of its numbers' indices to three decimal places.
        Assert.All(righe, Sub(r) Assert.Equal(r.Somma, r.Indice, 3))
        ' The cinquine are listed in non-increasing order of their sum.
        For k = 1 To righe.Count - 1
            Assert.True(righe(k - 1).Somma >= righe(k).Somma)
        Next
        Assert.True(righe(0).Somma > 0)
    End Sub
End Class
