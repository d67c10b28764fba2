Imports System.Drawing
Imports System.IO.Compression
Imports System.Net
Imports System.Net.Sockets

Public Class AggiornaArchivioTests
    ''' <summary>Lets the window thread run until the condition holds (at most 30 s).</summary>
    Private Shared Sub Aspetta(fatto As Func(Of Boolean))
        Ui.Esegui(Sub()
                      Dim fine = DateTime.Now.AddSeconds(30)
                      While Not fatto() AndAlso DateTime.Now < fine
                          Ui.Attendi(100)
                      End While
                  End Sub)
    End Sub

    ''' <summary>Whether the label shows its text: pixels drawn in another colour than its background.</summary>
    Private Shared Function Disegnata(l As Label) As Boolean
        Using b As New Bitmap(l.Width, l.Height)
            l.DrawToBitmap(b, New Rectangle(0, 0, l.Width, l.Height))
            Return Enumerable.Range(0, l.Width * l.Height).Any(Function(i) b.GetPixel(i Mod l.Width, i \ l.Width).ToArgb() <> l.BackColor.ToArgb())
        End Using
    End Function

    <Fact>
    Public Sub InternetScaricaLArchivioZippatoEApreLaCartella()
        Dim stubs = Ui.Stubs()
        Dim f = Ui.Avvia()
        Dim server = Process.Start(New ProcessStartInfo("python3", """" & Path.Combine(stubs, "archive-server.py") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            Dim indirizzo = server.StandardOutput.ReadLine()
            Dim zip = Path.Combine(Ui.Cartella, "scaricato.zip")
            Ui.Esegui(Sub() f.BtnAggiornaInt.PerformClick())
            Dim w = Ui.Esegui(Function() NumbersForLotto.My.MyProject.Forms.Aggiorna_Archivio)
            Ui.ScegliFile(zip)          ' where to save
            Dim cifre As String = Nothing
            Ui.Rispondi(Sub(m)          ' "download completed": total, downloaded and percentage are shown
                            cifre = String.Join("|", {w.Label3, w.Label4, w.Label5}.Select(Function(l) l.Text & " " & Disegnata(l)))
                            m.DialogResult = DialogResult.OK
                        End Sub)
            Ui.ScegliFile(zip)          ' the file to unzip: OK opens the folder with explorer.exe
            Ui.Esegui(Sub()
                          w.TextBox1.Text = indirizzo
                          w.Button1.PerformClick()
                      End Sub)
            Aspetta(Function() w.IsDisposed)

            Assert.Contains(Ui.Messaggi, Function(m) m.StartsWith("Il Download è stato completato con successo!"))
            Assert.Matches("^[\d.,]+ MB True\|[\d.,]+ MB True\|100% True$", cifre)
            ' The archive ends with a line break, as the first start writes it, so a new draw starts its own line.
            Using archivio As New ZipArchive(File.OpenRead(zip)), testo As New StreamReader(archivio.GetEntry("storico01-oggi.txt").Open())
                Assert.Equal(File.ReadAllText(Path.Combine(stubs, "..", "002_NumbersForLotto", "src", "Resources", "storico01-oggi.txt")) & vbCrLf, testo.ReadToEnd())
            End Using
        Finally
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub InternetConIndirizzoRifiutatoMostraLErrore()
        Dim f = Ui.Avvia()
        Dim libera As New TcpListener(IPAddress.Loopback, 0)
        libera.Start()
        Dim porta = CType(libera.LocalEndpoint, IPEndPoint).Port
        libera.Stop()
        Ui.Esegui(Sub() f.BtnAggiornaInt.PerformClick())
        Dim w = Ui.Esegui(Function() NumbersForLotto.My.MyProject.Forms.Aggiorna_Archivio)
        Ui.ScegliFile(Path.Combine(Ui.Cartella, "rifiutato.zip"))
        Ui.Esegui(Sub()
                      w.TextBox1.Text = "http://127.0.0.1:" & porta & "/storico01-oggi.zip"
                      w.Button1.PerformClick()
                  End Sub)
        Aspetta(Function() w.Button1.Text = "Download Terminato")

        Assert.Contains(Ui.Messaggi, Function(m) m.StartsWith("Errore! Il download non è stato completato!"))
        Ui.Esegui(Sub() w.Close())
    End Sub

    <Fact>
    Public Sub ManualeSalvaLaNuovaEstrazioneIncollataEApreLaPaginaDeiRisultati()
        Ui.Stubs()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Dim conta = Ui.Esegui(Function() f.LstArchivio.Count)
        Dim ultima = Ui.Esegui(Function() f.DataUltEstraz)
        ' Opening the default archive named it by its last draw.
        Dim nome = Ui.FileArchivio
        Dim nomeArchivio = Ui.Esegui(Function() f.NomeArchivio)
        Assert.Equal("storico01-oggi-2022-07-21.txt", Path.GetFileName(nome))
        Dim archivio = File.ReadAllBytes(nome)
        Dim righePrima = File.ReadAllLines(nome).Length
        Ui.Esegui(Sub() f.BtnAggiornaMan.PerformClick())
        Dim a = Ui.Esegui(Function() NumbersForLotto.My.MyProject.Forms.Form_Archivio)
        Try
            Ui.Esegui(Sub()
                          a.ButtonIndietro.PerformClick()
                          Assert.Equal("32", a.TextBox1.Text)   ' first of Bari on 2022/07/19
                          a.BtnNewEstraz.PerformClick()
                          a.NumUpDownAnno.Value = 2022 : a.NumUpDownMese.Value = 7 : a.NumUpDownGiorno.Value = 23
                          a.BtnIncollaEstrazioni.PerformClick()
                          Clipboard.SetText("Bari 91 2 3 4 5" & vbCrLf & String.Join(" ", Enumerable.Range(6, 50)))
                          a.IncollaToolStripMenuItem.PerformClick()
                          a.ConfermaToolStripMenuItem.PerformClick()
                      End Sub)
            Ui.Premi(DialogResult.Yes)
            Ui.Esegui(Sub() a.ButtonConferma.PerformClick())
            Assert.Contains(" Numero non valido, deve essere da 1 a 90 ", Ui.Messaggi)

            ' Cancelling the save dialog saves nothing: the loaded draws and the file stay as they were.
            Ui.Esegui(Sub() a.TextBox1.Text = "1")
            Ui.Premi(DialogResult.Yes)
            Ui.Premi(DialogResult.Cancel)
            Ui.Esegui(Sub() a.ButtonConferma.PerformClick())
            Assert.Equal(conta, Ui.Esegui(Function() f.LstArchivio.Count))
            Assert.Equal(nome, Ui.FileArchivio)

            ' The main window shows an older date, as after "<" or Vedi Archivio: the archive is
            ' still renamed from the name of its last draw.
            Ui.Esegui(Sub()
                          a.TextBox1.Text = "1"
                          f.InserisciData(f.DataArchivio.LastIndexOf("2022/07/19"))
                      End Sub)
            Ui.Premi(DialogResult.Yes)
            ' Saved under the name the dialog offers; pressed after this answer returns, so the
            ' "replace the file?" question that follows is answered too (OK: the draws are appended).
            Ui.Rispondi(Sub(d) d.BeginInvoke(New MethodInvoker(Sub() d.AcceptButton.PerformClick())))
            Ui.Esegui(Sub() a.ButtonConferma.PerformClick())
            Assert.Contains(" Nuova Estrazione Salvata ", Ui.Messaggi)
            Assert.Equal("storico01-oggi-2022-07-23.txt", Path.GetFileName(Ui.FileArchivio))
            Assert.DoesNotContain(Ui.Messaggi, Function(m) m.Contains("archivio non previsto"))
            Dim righe = File.ReadAllLines(Ui.FileArchivio).Skip(righePrima).ToArray()
            Assert.Equal(11, righe.Length)
            Assert.Equal("2022/07/23_BA_1_2_3_4_5_", righe(0))
            Assert.Equal("2022/07/23_RN_51_52_53_54_55_", righe(10))

            Ui.Esegui(Sub() a.BtnOpBrowser.PerformClick())
            Dim registro = Path.Combine(Ui.Cartella, "browser.log")
            Aspetta(Function() File.Exists(registro))
            Assert.Equal("http://www.lottomaticaitalia.it/lotto/risultatieconcorsi/estrazioni_ultime.html", File.ReadAllText(registro).Trim())
        Finally
            ' The other tests share the main window and the archive: take the new draw out of both again.
            File.Delete(Ui.FileArchivio)
            File.WriteAllBytes(nome, archivio)
            Ui.Esegui(Sub()
                          a.Close()
                          f.NomeArchivio = nomeArchivio
                          For Each lista In {f.LstArchivio, f.DataArchivio, f.RuoteArchivio, f.PrimoEstr, f.SecondoEstr, f.TerzoEstr, f.QuartoEstr, f.QuintoEstr}
                              lista.RemoveRange(conta, lista.Count - conta)
                          Next
                          f.NumEstrazArch = conta
                          f.DataUltEstraz = ultima
                          f.TextBoxDataEstrazione.Text = ultima
                      End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub ManualeRileggeLArchivioAlPostoDiQuelloCaricato()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Dim conta = Ui.Esegui(Function() f.DataArchivio.Count)
        Dim nomeArchivio = Ui.Esegui(Function() f.NomeArchivio)
        Dim clic As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        ' "<" from 2020/01/07 gives "Dati immessi non validi", which empties the archive list, so
        ' Manuale asks for the archive again.
        Ui.Esegui(Sub()
                      f.InserisciData(f.DataArchivio.LastIndexOf("2020/01/07"))
                      Ui.Evento(f.BtnIndietro, "MouseDown", clic)
                      Ui.Evento(f.BtnIndietro, "MouseUp", clic)
                  End Sub)
        ' The archive picked has a title line, which is neither counted nor kept.
        Ui.ScegliFile(Ui.ArchivioConTitolo())
        Ui.Esegui(Sub() f.BtnAggiornaMan.PerformClick())
        Dim a = Ui.Esegui(Function() NumbersForLotto.My.MyProject.Forms.Form_Archivio)
        Dim visto = Ui.Esegui(Function() f.DataArchivio.Count & " " & f.QuintoEstr.Count & " " & f.LstArchivio.Count & " " & a.LabelUEA.Text.Trim())
        Ui.Esegui(Sub()
                      a.Close()
                      f.NomeArchivio = nomeArchivio
                  End Sub)
        Assert.Equal(conta & " " & conta & " " & conta & " Ultima Estr. in Archivio del  2022/07/21", visto)
    End Sub

    <Fact>
    Public Sub ManualeEvidenziaINumeriSceltiEClearLiToglie()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Ui.Esegui(Sub() f.BtnAggiornaMan.PerformClick())
        Dim a = Ui.Esegui(Function() NumbersForLotto.My.MyProject.Forms.Form_Archivio)
        Ui.Esegui(Sub()
                      a.BtnEvidenziaN.PerformClick()
                      Dim scelta = NumbersForLotto.My.MyProject.Forms.FormSelezionaNumeri
                      scelta.Btn86.PerformClick()
                      scelta.ButtonInserisci.PerformClick()
                      scelta.Close()
                      ' Opened again it shows 86 chosen: a click takes it out, another puts it back.
                      a.BtnEvidenziaN.PerformClick()
                      scelta = NumbersForLotto.My.MyProject.Forms.FormSelezionaNumeri
                      Assert.Equal("1", scelta.TextBoxTotNum.Text)
                      scelta.Btn86.PerformClick()
                      Assert.Equal("0", scelta.TextBoxTotNum.Text)
                      scelta.Btn86.PerformClick()
                      scelta.Close()
                      a.ButtonIndietro.PerformClick()
                      a.ButtonAvanti.PerformClick()
                      Assert.Equal(Color.Lime.ToArgb(), a.TextBox1.BackColor.ToArgb())   ' 86, first of Bari on 2022/07/21
                      a.BtnClear.PerformClick()
                      Assert.Equal(Color.White.ToArgb(), a.TextBox1.BackColor.ToArgb())
                      ' Repeats are marked while a box is still empty.
                      Dim caselle = a.TableLayoutPanel2.Controls.Cast(Of Control)().ToList()
                      caselle.Last().Text = ""
                      a.BtnEvRipetuti.PerformClick()
                      Assert.Contains(caselle, Function(c) c.BackColor <> Color.White)
                      a.Close()
                  End Sub)
    End Sub
End Class
