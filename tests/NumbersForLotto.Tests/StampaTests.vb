Imports System.Threading

''' <summary>
''' Stampa of the results text and of the notes window: a text file goes through the print dialog to
''' the default queue (stubs/stampante-pdf.sh) and comes back, page by page, from the PDF it writes.
''' </summary>
Public Class StampaTests
    <Fact>
    Public Sub StampaRisultatiDaUnPdfConOgniRiga()
        Dim f = Ui.Avvia()
        ' Stampa queues the answers to the file dialog and the print dialog before these presses
        ' open them.
        Stampa("risultati", Sub()
                                f.BtnCG.PerformClick()
                                f.BtnStampaRTB.PerformClick()
                            End Sub)
    End Sub

    <Fact>
    Public Sub StampaAppuntiDaUnPdfConOgniRiga()
        Dim f = Ui.Avvia()
        Stampa("appunti", Sub()
                              f.BtnPro.PerformClick()
                              f.ButtonAppunti.PerformClick()
                              ' The notes window's own print button opens the same file and print
                              ' dialogs as the results button.
                              NumbersForLotto.My.MyProject.Forms.Appunti.ButtonStampa.PerformClick()
                          End Sub)
    End Sub

    <Fact>
    Public Sub UnFileCheNonEsisteVieneSegnalato()
        Dim f = Ui.Avvia()
        ' Only messages shown after this point are searched.
        Dim visti = Ui.Messaggi.Count
        Ui.Rispondi(Sub(d)
                        ' The file-name box is the first plain ComboBox that is not a drop-down
                        ' list; a path that does not exist is typed into it.
                        Ui.Controlli(d).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = Path.Combine(Ui.Cartella, "manca.txt")
                        ' Pressed after this answer returns, so the message box it opens gets answered too.
                        d.BeginInvoke(New MethodInvoker(Sub()
                                                            d.AcceptButton.PerformClick()
                                                            d.CancelButton.PerformClick()
                                                        End Sub))
                    End Sub)
        Ui.Esegui(Sub()
                      f.BtnCG.PerformClick()
                      f.BtnStampaRTB.PerformClick()
                  End Sub)
        ' Some message shown during the print attempt must name the missing file.
        Assert.Contains(Ui.Messaggi.Skip(visti), Function(m) m.Contains("manca.txt"))
    End Sub

    <Fact>
    Public Sub StampaAnnullataLasciaIlFileChiuso()
        Dim f = Ui.Avvia()
        Dim testo = Path.Combine(Ui.Cartella, "annullata.txt")
        File.WriteAllText(testo, "riga")
        Ui.ScegliFile(testo)
        ' The file is chosen, then the print dialog is cancelled.
        Ui.Premi(DialogResult.Cancel)
        Ui.Esegui(Sub()
                      f.BtnCG.PerformClick()
                      f.BtnStampaRTB.PerformClick()
                  End Sub)
        ' ls -l on the process's /proc fd folder shows each open descriptor's target path, so the
        ' file must not appear among them.
        Assert.DoesNotContain(testo, Comando("ls", "-l /proc/" & Process.GetCurrentProcess().Id & "/fd"))
    End Sub

    ''' <summary>Prints a 150-line text through the button and reads the PDF back, one text file a page.</summary>
    Private Sub Stampa(nome As String, premi As Action)
        Dim testo = Path.Combine(Ui.Cartella, nome & ".txt")
        ' 150 lines are enough that the check below expects more than one page.
        Dim righe = Enumerable.Range(1, 150).Select(Function(i) nome & " riga " & i).ToArray()
        File.WriteAllLines(testo, righe)
        Dim cartellaPdf = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' PDFs already in the folder are noted, so only the one made by this print is picked.
        Dim prima = If(Directory.Exists(cartellaPdf), Directory.GetFiles(cartellaPdf), {})
        Ui.ScegliFile(testo)
        Ui.Premi(DialogResult.OK)
        Ui.Esegui(premi)

        Dim pdf As String = Nothing
        ' Polls up to 120 times, half a second apart, until the print queue is empty (lpstat -o
        ' prints nothing) and a new PDF is present.
        For i = 1 To 120
            If Directory.Exists(cartellaPdf) AndAlso Comando("lpstat", "-o") = "" Then
                pdf = Directory.GetFiles(cartellaPdf, "*.pdf").Except(prima).FirstOrDefault()
            End If
            If pdf IsNot Nothing Then Exit For
            Thread.Sleep(500)
        Next
        Assert.NotNull(pdf)
        Dim pagine = Path.Combine(Ui.Cartella, nome & "-pagina%d.txt")
        ' Ghostscript's txtwrite device writes one text file per page, putting the page number,
        ' from 1, in place of %d.
        Comando("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=txtwrite -sOutputFile=""" & pagine & """ """ & pdf & """")
        ' Pages are read in order until the first missing number, capped at 99; each line is
        ' trimmed and blank lines are dropped.
        Dim fogli = Enumerable.Range(1, 99).Select(Function(n) pagine.Replace("%d", CStr(n))).TakeWhile(AddressOf File.Exists).
            Select(Function(p) File.ReadAllLines(p).Select(Function(r) r.Trim()).Where(Function(r) r <> "").ToArray()).ToList()

        Assert.True(fogli.Count > 1)
        Assert.All(fogli, Sub(p) Assert.NotEmpty(p))
        ' Joined in page order, the lines must equal the 150 written, so no line is lost, repeated
        ' or moved across a page break.
        Assert.Equal(righe, fogli.SelectMany(Function(p) p))
        ' The last page closed the reader: the program no longer holds the file open.
        Assert.DoesNotContain(testo, Comando("ls", "-l /proc/" & Process.GetCurrentProcess().Id & "/fd"))
    End Sub

    ''' <summary>
    ''' Runs a program without the shell and returns its trimmed standard output. All output is read
    ''' before WaitForExit, so a full pipe cannot block the child.
    ''' </summary>
    Private Function Comando(programma As String, argomenti As String) As String
        Using p = Process.Start(New ProcessStartInfo(programma, argomenti) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim uscita = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return uscita.Trim()
        End Using
    End Function
End Class
