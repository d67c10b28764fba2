''' <summary>
''' Checks how the draw archive is loaded and how wheels are chosen on the main window. One test
''' loads the real archive through ScegliRuota and walks through the eleven wheel buttons, matching
''' what the window shows against the archive file. The other reads a small file whose rows use
''' different separators, using Carica_Archivio_Estrazioni on a separate Form1, and checks which
''' rows are kept and what the boxes then show.
''' </summary>
Public Class RuotaTests
    <Fact>
    Public Sub SceltaRuotaCaricaLArchivioEMostraLUltimaData()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Assert.Equal(4400, Ui.Esegui(Function() f.LstArchivio.Count))
        Assert.Equal("2022/07/21", Ui.Esegui(Function() f.TextBoxDataEstrazione.Text))

        ' Each wheel button shows its wheel and puts that wheel's draw of the shown date in the third box.
        Dim righe = File.ReadAllLines(Ui.FileArchivio)
        For Each nome In {"Bari", "Cagliari", "Firenze", "Genova", "Milano", "Napoli", "Palermo", "Roma", "Torino", "Venezia", "Nazionale"}
            Ui.ScegliRuota(f, nome)
            Dim visto = Ui.Esegui(Function() {f.Label1Ruota.Text, f.TextBoxDataEstrazione.Text, f.TextBoxComb3.Text, f.Text})
            ' The archive line is found by its first two tab fields: the shown date and the
            ' label's text. Single fails if no line or several lines match.
            Dim riga = righe.Single(Function(r) r.StartsWith(visto(1) & vbTab & visto(0) & vbTab)).Split(vbTab)
            Assert.EndsWith("Selezionata: " & nome, visto(3))
            ' Fields three to seven are the five numbers, each shown after two spaces; for example
            ' 1, 2, 3, 4, 5 must read "  1  2  3  4  5".
            Assert.Equal(String.Concat(riga.Skip(2).Take(5).Select(Function(n) "  " & n)), visto(2))
        Next
    End Sub

    <Fact>
    Public Sub LeRigheDellArchivioSiLeggonoConOgniSeparatore()
        Ui.Avvia()
        Dim prova = Path.Combine(Ui.Cartella, "prova.txt")
        ' The rows use underscore, semicolon, space and tab as separators. The empty row and
        ' "breve" are not counted, and fields after the fifth number are ignored.
        File.WriteAllLines(prova, {"2021/01/01_BA_1_2_3_4_5_", "", "breve", "2021/01/02;BA;6;7;8;9;10;resto;ignorato",
                                   "2021/01/03 BA 11 12 13 14 15 ", "2021/01/04" & vbTab & "BA" & vbTab & "16" & vbTab & "17" & vbTab & "18" & vbTab & "19" & vbTab & "20" & vbTab})
        Ui.ScegliFile(prova)
        ' A second window of the same class, so the program's own archive stays loaded.
        Dim visto = Ui.Esegui(Function()
                                  Using g As New NumbersForLotto.Form1
                                      g.Carica_Archivio_Estrazioni("BA")
                                      Return {CStr(g.NumEstrazArch), String.Join(",", g.DataArchivio), String.Join(",", g.QuintoEstr),
                                              g.TextBoxDataEstrazione.Text, g.TextBoxComb1.Text, g.TextBoxComb3.Text}
                                  End Using
                              End Function)
        ' Four rows are read. QuintoEstr holds each row's fifth number, TextBoxComb1 shows the
        ' second row, and TextBoxComb3 shows the last row, whose date also fills the date box.
        Assert.Equal({"4", "2021/01/01,2021/01/02,2021/01/03,2021/01/04", "5,10,15,20",
                      "2021/01/04", "  6  7  8  9  10", "  16  17  18  19  20"}, visto)
    End Sub
End Class
