''' <summary>
''' Checks that the first start writes 4400 tab-separated archive lines, from 2020/01/02 Bari to
''' 2022/07/21 RN, and that answering No to the quit question keeps the window open.
''' </summary>
Public Class AvvioTests
    <Fact>
    Public Sub LaPrimaPartenzaScriveLArchivioEChiudereChiedeConferma()
        Dim f = Ui.Avvia()
        Dim righe = File.ReadAllLines(Ui.FileArchivio)
        Assert.Equal(4400, righe.Length)
        Assert.StartsWith("2020/01/02" & vbTab & "BA" & vbTab, righe(0))
        Assert.StartsWith("2022/07/21" & vbTab & "RN" & vbTab, righe.Last())

        Ui.Premi(DialogResult.No)
        Ui.Esegui(Sub() f.Close())
        Assert.Contains(Ui.Messaggi, Function(m) m.Contains("vuoi uscire dal programma"))
        Assert.True(Ui.Esegui(Function() f.Visible))
    End Sub
End Class
