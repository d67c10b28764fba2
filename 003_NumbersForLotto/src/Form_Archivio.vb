Imports System.IO
Imports System.Threading
Partial Public Class Form_Archivio
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TStStaLbl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents VisualizzaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TStProgsBar2 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents LabelUEA As System.Windows.Forms.Label
    Friend WithEvents LabelNEA As System.Windows.Forms.Label
    Friend WithEvents BtnNewEstraz As System.Windows.Forms.Button
    Friend WithEvents ButtonAnnulla As System.Windows.Forms.Button
    Friend WithEvents ButtonConferma As System.Windows.Forms.Button
    Friend WithEvents ButtonIndietro As System.Windows.Forms.Button
    Friend WithEvents ButtonAvanti As System.Windows.Forms.Button
    Friend WithEvents LabelOrario As System.Windows.Forms.Label
    Friend WithEvents TimerOrario As System.Windows.Forms.Timer
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents BtnOpBrowser As System.Windows.Forms.Button
    Friend WithEvents TSSLabelStato As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BtnEvidenziaN As System.Windows.Forms.Button
    Friend WithEvents BtnIndietrodi10 As System.Windows.Forms.Button
    Friend WithEvents BtnAvantidi10 As System.Windows.Forms.Button
    Friend WithEvents LblConta As System.Windows.Forms.Label
    Friend WithEvents RichTextBoxIncolla As System.Windows.Forms.RichTextBox
    Friend WithEvents ContextMenuStripRTB As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BtnIncollaEstrazioni As System.Windows.Forms.Button
    Friend WithEvents IncollaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfermaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancellaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TagliaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccodaTestoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnEvRipetuti As System.Windows.Forms.Button
    Friend WithEvents BtnClear As System.Windows.Forms.Button

    Private Sub Form_Archivio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        FuncIniColorEvidenzia()
        RichTextBoxIncolla.Visible = False 'Lo  rendo visibile successivamente quando occorre incollare il testo

        'Questa  procedura serve a caricare il file contente le estrazioni precedenti
        Carica_Archivio_Estrazioni2("")

        ''Alcune azioni che riguardano la form in se'
        '' In particolare avvio il timer per leggere l'orario dal sistema

        TimerOrario.Start()
    End Sub



    Sub Carica_Archivio_Estrazioni2(ByVal Ruota As String)

        ' The file is opened only when nothing is loaded and Consenso3 is False. With Consenso3
        ' True, neither branch runs.
        If Form1.LstArchivio.Count < 1 And Form1.Consenso3 = False Then 'Se sono caricate già delle estrazioni non eseguo l'apertura
            Dim Conta As Int32
            Dim campoData, CampoN, NewData As String
            Dim Maxcampi, ConteggioCampi As Int16
            Dim CarattereSeparato As Char

            Dim ApriFileDialog As New OpenFileDialog
            ApriFileDialog.Filter = " Files di Testo, storico01-oggi|*.txt"
            ApriFileDialog.Title = " Devi aprire il File.txt   ---->>>  storico01-oggi...... "
            ApriFileDialog.InitialDirectory = "C:\Archivio_Estrazioni_NforLotto"

            ' If the dialog is cancelled, nothing is loaded and the labels keep their text.
            If (ApriFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Dim Archiviofile As New IO.StreamReader(ApriFileDialog.FileName)
                Form1.LstArchivio.Clear()
                For Each Lista In {Form1.DataArchivio, Form1.RuoteArchivio, Form1.PrimoEstr, Form1.SecondoEstr, Form1.TerzoEstr, Form1.QuartoEstr, Form1.QuintoEstr}
                    Lista.Clear()
                Next
                ' Starts at -1, so after n accepted lines it equals n-1, the index of the last
                ' date, and Conta + 1 is the count.
                Conta = -1
                Form1.LabelAvvisi.Text = "Apertura del file in corso..."
                ' DoEvents lets the notice paint before the blocking pause and the read.
                Application.DoEvents()
                Thread.Sleep(1000)
                Application.DoEvents()

                Do Until Archiviofile.EndOfStream ' ---------------> fino alla fine del file
                    Dim riga As String   ' --------------> riga fornisce la corrente riga del file
                    riga = Archiviofile.ReadLine() ' ------> legge la riga

                    ' Lines under 10 characters are reported and skipped. They are neither counted
                    ' nor kept in LstArchivio.
                    If riga Is Nothing Or riga = "" Or riga.Length < 10 Then
                        MsgBox("La Riga è nothing " & riga.Length & "  Form1.RuoteArchivio.count=" & Form1.RuoteArchivio.Count)
                    Else
                        Conta = Conta + 1
                        CampoN = ""
                        campoData = "" : Maxcampi = 0 : ConteggioCampi = 0
                        ' Each tab, underscore, semicolon or space closes a field: first the date,
                        ' then the wheel, then five numbers. "dd/mm/yyyy BA 1 2 3 4 5 " fills all
                        ' seven lists, and anything after the seventh separator is ignored.
                        For Each CarattereSeparato In riga

                            ' A field is stored only when a separator follows it, so a line with
                            ' no trailing separator adds no fifth number. Two separators in a row
                            ' store an empty field and shift the rest.
                            If CarattereSeparato = Chr(Keys.Tab) Or CarattereSeparato = Chr(9) Or CarattereSeparato = "_" Or CarattereSeparato = ";" Then
                                ConteggioCampi = ConteggioCampi + 1
                            End If
                            CampoN = CarattereSeparato
                            If CampoN = " " Then ConteggioCampi = ConteggioCampi + 1

                            ''Separo l'archivio in Data, Ruota, Numeri ............
                            If CarattereSeparato = Chr(Keys.Tab) Or CarattereSeparato = Chr(9) Or CarattereSeparato = "_" Or CarattereSeparato = ";" Or CampoN = " " Then 'Chr(9) = Tab 
                                ''Verifico il contatore di campo
                                Select Case ConteggioCampi
                                    Case 1
                                        Form1.DataArchivio.Add(campoData)
                                    Case 2
                                        Form1.RuoteArchivio.Add(campoData) 'Fa anche da controllo ora le ruote sono caricate
                                    Case 3
                                        Form1.PrimoEstr.Add(campoData)
                                    Case 4
                                        Form1.SecondoEstr.Add(campoData)
                                    Case 5
                                        Form1.TerzoEstr.Add(campoData)
                                    Case 6
                                        Form1.QuartoEstr.Add(campoData)
                                    Case 7
                                        Form1.QuintoEstr.Add(campoData)
                                End Select
                                campoData = ""
                            Else
                                campoData = campoData + CampoN
                            End If
                            If ConteggioCampi = 7 Then Exit For
                        Next
                        ' A line with no separator gives no date, so it is neither counted nor kept.
                        ' Any other line is kept whole even when fewer than seven fields were found,
                        ' so this list and the field lists can differ in length.
                        If ConteggioCampi = 0 Then Conta = Conta - 1 Else Form1.LstArchivio.Add(riga)
                    End If

                Loop

                Archiviofile.Close()
                Archiviofile.Dispose()
                Application.DoEvents()
                Form1.LabelAvvisi.Text = "File aperto, righe combinazioni lette = " & Conta + 1
                If Conta < 0 Then Exit Sub
                ' Each counted line added exactly one date, so Conta indexes the last one.
                Form1.TextBoxDataEstrazione.Text = Form1.DataArchivio.Item(Conta)

                LabelUEA.Text = " Ultima Estr. in Archivio del  " & Form1.DataArchivio.Item(Conta)
                LabelNEA.Text = " Numero Estr. in Archivio:   " & Conta + 1
                TSSLabelStato.Text = "Stato: Archivio Estrazioni caricato. Data ultima estrazione inserita = " & Form1.DataArchivio.Item(Conta)


                Form1.NumEstrazArch = Conta + 1
                Form1.DataUltEstraz = Form1.DataArchivio.Item(Conta)

                'Inserisco nomi predefiniti per evitare errori
                NewData = Form1.TextBoxDataEstrazione.Text.Trim().Replace("/", "-")

                Try
                    Form1.NomeArchivio = ApriFileDialog.FileName
                    ' Only the default file of the archive folder, with the same case, is renamed, to
                    ' storico01-oggi-dd-mm-yyyy.txt. A failure is only shown, and loading goes on.
                    If Path.GetFullPath(ApriFileDialog.FileName) = Path.GetFullPath(Path.Combine("C:\Archivio_Estrazioni_NforLotto", "storico01-oggi.txt")) Then 'Se c'è il file attuale lo rinomino
                        My.Computer.FileSystem.RenameFile(ApriFileDialog.FileName, "storico01-oggi-" & NewData & ".txt")
                        Form1.NomeArchivio = Path.Combine(Path.GetDirectoryName(ApriFileDialog.FileName), "storico01-oggi-" & NewData & ".txt")
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

                Application.DoEvents()
                Thread.Sleep(1000)
                Inserisci_UltimaEstrazione(Form1.DataUltEstraz, Form1.NumEstrazArch)

            End If

        ElseIf Form1.Consenso3 = False And Form1.LstArchivio.Count > 0 Then ' altrimenti se è gia caricata inserisco i dati che vado a sovrascrivere
            ' The archive is already loaded, so no dialog is shown and the stored last date and
            ' count are reused.
            Inserisci_UltimaEstrazione(Form1.DataUltEstraz, Form1.NumEstrazArch)

            LabelUEA.Text = " Ultima Estr. in Archivio del  " & Form1.DataUltEstraz
            LabelNEA.Text = " Numero Estr. in Archivio:   " & Form1.NumEstrazArch
            TSSLabelStato.Text = "Stato: Archivio Estrazioni caricato. Data ultima estrazione inserita = " & Form1.DataUltEstraz
        End If
    End Sub

    Sub Azzera_InterfacciaInsN()

        ' This clears the text of every direct child of the panel, not only buttons.
        For Each btn As Control In Me.TableLayoutPanel2.Controls
            btn.Text = ""
        Next

    End Sub

End Class
