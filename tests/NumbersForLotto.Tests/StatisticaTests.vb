''' <summary>
''' Opens the statistics table for Bari, then chooses Roma with the table still open and presses
''' Statistica again. It expects the same TabStatistiche window to show Roma's 90 rows, with each
''' row's fourth column matching a delay computed from the archive file.
''' </summary>
Public Class StatisticaTests
    <Fact>
    Public Sub StatisticaMostraLaTabellaDei90NumeriDellaRuotaScelta()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Ui.Esegui(Sub()
                      f.BtnPro.PerformClick()
                      f.BtnStatistica.PerformClick()
                  End Sub)
        ' A second wheel with the table still open replaces its rows.
        Ui.ScegliRuota(f, "Roma")
        Dim w = Ui.Esegui(Function()
                              f.BtnStatistica.PerformClick()
                              Return NumbersForLotto.My.MyProject.Forms.TabStatistiche
                          End Function)
        Dim data = Ui.Esegui(Function() f.TextBoxDataEstrazione.Text)
        ' Delay of each number: Roma draws since it last came out, up to the date shown.
        Dim roma = File.ReadAllLines(Ui.FileArchivio).Select(Function(l) l.Split(vbTab(0))).
            Where(Function(c) c(1) = "RM" AndAlso String.CompareOrdinal(c(0), data) <= 0).ToList()
        Ui.Esegui(Sub()
                      Assert.True(w.Visible And w.ListViewStat.Visible)
                      Assert.EndsWith("Ruota di:  Roma", w.Text)
                      Assert.Equal(90, w.ListViewStat.Items.Count)
                      For n = 1 To 90
                          Dim riga = w.ListViewStat.Items(n - 1), num = n.ToString()
                          Assert.Equal(num, riga.Text)
                          Dim ultima = roma.FindLastIndex(Function(c) c.Skip(2).Take(5).Contains(num))
                          ' The delay is the count of rows after the last one holding the number.
                          ' For example, with 100 rows and a last sighting at index 97, the
                          ' expected value is 2.
                          Assert.Equal((roma.Count - 1 - ultima).ToString(), riga.SubItems(3).Text)
                      Next
                  End Sub)
    End Sub
End Class
