' Loads a lottery draw archive from a text file, picks the last three draws of one wheel ending at
' a chosen date, and writes a report of top-scoring numbers to Form2. Carica_Archivio_Estrazioni
' reads the file into parallel lists. DataArchivio, RuoteArchivio and PrimoEstr to QuintoEstr
' share one index per line. It then hands off to IserisciDati or InsRuota depending on iManuale.
' IserisciDati walks those lists backwards and passes three draws, oldest first, to
' ImmissioneDatiArchivio. The report handler reads the score lists SortiN90Totali and
' Num90StatNspia, which must already be filled, and stores its picks in lstNumScelti, which
' ButtonEsiti needs to be non-empty.
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the report by appending to Form2.TextBoxNotes with +=; nothing here clears earlier
    ''' text, so clicking again adds a second report below the first.
    ''' </summary>
    Private Sub ButtonPiùSortiti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPiùSortiti.Click
        'Cliccando questo pulsante si evidenziano i numeri più sortiti
        lstNumScelti.Clear()
        lstNumScelti2.Clear()

        Dim Ndat As String = TextBoxDataEstrazione.Text
        Dim Npun As String = TextBoxCasiPos.Text
        Dim ASin As String = " "
        Dim ind As Integer = 0
        Dim Nima As Integer = 0
        Dim num As Integer = 0
        Dim Rut As String = Label3Ruota.Text
        ' The raw label text is kept in Rut; the converted name is only used in the report
        ' heading.
        Dim Rut2 As String = RitornaNomeRuota(Rut)
        Dim PuntRic As String = TextBoxLimitePT.Text

        'Mostra la seconda form per le note di output
        Form2.Show()
        Dim iK As Integer
        Dim iJ As Integer
        Dim iI As Integer
        Dim indA As Integer
        Dim numA As Integer
        Dim ind2 As Integer
        Dim num2 As Integer

        Dim Stringa As String


        'Iniziamo a scrivere le note da inserire nella Form2 di output
        Form2.TextBoxNotes.Text += (vbCrLf)
        Form2.TextBoxNotes.Text += ("                            Programma Numbers_for_Lotto_v.1.0.3.15 per il gioco del Lotto, by Autore Demo ")
        Form2.TextBoxNotes.Text += (vbCrLf)
        Form2.TextBoxNotes.Text += (vbCrLf)
        Form2.TextBoxNotes.Text += (vbCrLf)
        Form2.TextBoxNotes.Text += ("  Oggi in data  " + My.Computer.Clock.LocalTime.ToLongDateString + "  alle Ore  " + My.Computer.Clock.LocalTime.ToLongTimeString)
        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
        Form2.TextBoxNotes.Text += ("  Per la Ruota di________ " + Rut2 + " ___________ ")
        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
        Form2.TextBoxNotes.Text += ("  Dall'ultima estrazione del____  " + Ndat + " ____")
        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
        Form2.TextBoxNotes.Text += ("  Parametri di ricerca : " + vbCrLf & vbCrLf)
        Form2.TextBoxNotes.Text += ("  Punteggio da raggiugere = " + PuntRic + vbCrLf & vbCrLf)
        Form2.TextBoxNotes.Text += ("  Percentuale casi positivi 1 ogni:  ")
        ' Only positive entries are printed, so zero slots in LstPercCasiPositiviOk are left out
        ' of the parameter line.
        For Each iK In LstPercCasiPositiviOk
            If iK > 0 Then
                Form2.TextBoxNotes.Text += ("  " + CType(iK, String))
            End If
        Next
        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
        Form2.TextBoxNotes.Text += ("  Casi positivi =  " + Npun)
        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
        Form2.TextBoxNotes.Text += ("  Sono state elaborate le seguenti serie numeriche : ")
        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
        Form2.TextBoxNotes.Text += ("  Numero (Passo) : ")
        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
        ' Same filter as above: zero entries in LstPassiOk are not listed among the processed
        ' steps.
        For Each iJ In LstPassiOk
            If iJ > 0 Then
                Form2.TextBoxNotes.Text += ("  " + CType(iJ, String))
            End If
        Next
        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
        Form2.TextBoxNotes.Text += (" I numeri più sortiti per questa elaborazione sono : ")
        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
        Form2.TextBoxNotes.ForeColor = Color.Blue

        ' Each outer pass picks one number, the highest-scoring one not yet chosen, so up to
        ' NupdowNum.Value numbers come out in descending score order. A number's score sits at its
        ' 1-based position in SortiN90Totali, counted by Nima. The test is a strict greater-than
        ' starting from 0, so a score of 0 never wins and ties go to the lower number. For
        ' example, scores 3, 7, 7 for numbers 1 to 3 give 2, then 3, then 1.
        For iI = 1 To NupdowNum.Value
            ind = 0
            Nima = 0
            num = 0

            ' cicliamo gli elementi delle somme ordinate secondo punteggio
            For Each indA In SortiN90Totali
                Nima = Nima + 1
                ' verifichiamo se il numero ha effettivamente più punti degli altri elementi della lista
                ' E anche se il numero è già stato assegnato, che però dovrebbe verificarsi.
                If indA > ind And Not lstNumScelti.Contains(Nima) = True Then
                    ' si imposta un nuovo punteggio massimo
                    ind = indA
                    ' e si memorizza il numero corrispondente
                    num = Nima
                End If
            Next

            ' num stays 0 when every remaining number scores 0 or is already chosen; that pass
            ' adds nothing, so the list can end shorter than NupdowNum.Value.
            If num > 0 Then
                ' et voilà, per ogni ciclo del loop abbiamo un numero-
                lstNumScelti.Add(num)
                Dim FreqRit As String = FreqRitardo(num)
                Form2.TextBoxNotes.Text += ("  " + CType(num, String) + FreqRit)
            End If
            ' Inserts a blank line after every fifth pass, counting passes that picked nothing as
            ' well.
            If iI = 5 Or iI = 10 Or iI = 15 Or iI = 20 Or iI = 25 Or iI = 30 Or iI = 35 Or iI = 40 Or iI = 45 Then
                Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
            End If
        Next

        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
        Form2.TextBoxNotes.Text += (" I numeri più sortiti statisticamente in base ai numeri spia sono : ")
        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)

        ' Same descending selection as above, this time over the spy-number scores in
        ' Num90StatNspia, with picks kept in lstNumScelti2.
        For iJ = 1 To NupdowNum.Value
            ind2 = 0
            Nima = 0
            num2 = 0
            ' cicliamo gli elementi delle somme ordinate secondo punteggio
            For Each numA In Num90StatNspia
                Nima = Nima + 1
                ' verifichiamo se il numero ha effettivamente più punti degli altri elementi della lista
                ' E anche se il numero è già stato assegnato, che però dovrebbe verificarsi.
                If numA > ind2 And Not lstNumScelti2.Contains(Nima) = True Then
                    ' si imposta un nuovo punteggio massimo
                    ind2 = numA
                    ' e si memorizza il numero corrispondente
                    num2 = Nima
                End If
            Next

            If num2 > 0 Then
                ' et voilà, per ogni ciclo del loop abbiamo un numero-
                lstNumScelti2.Add(num2)
                Dim FreqRit As String = FreqRitardo(num2)
                Form2.TextBoxNotes.Text += ("  " + CType(num2, String) + FreqRit)
            End If
            If iJ = 5 Or iJ = 10 Or iJ = 15 Or iJ = 20 Or iJ = 25 Or iJ = 30 Or iJ = 35 Or iJ = 40 Or iJ = 45 Then
                Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
            End If
        Next
        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
        Form2.TextBoxNotes.Text += (" Numeri presenti in entrambi : " & vbCrLf & vbCrLf)
        ' Prints the numbers that appear in both rankings, in the order of the spy-number ranking.
        ' Neither list holds duplicates because of the Contains checks, so each shared number is
        ' printed once. num and num2 are reused here as loop variables.
        For Each num2 In lstNumScelti2
            For Each num In lstNumScelti
                If num2 = num Then
                    Dim FreqRit As String = FreqRitardo(num2)
                    Form2.TextBoxNotes.Text += ("  " + CType(num2, String) + FreqRit)
                End If
            Next
        Next

        Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
        Form2.TextBoxNotes.Text += (" Consiglio di giocare, per le sorti dell'ambo , i primi 5 numeri più sortiti, " + vbCrLf)
        Form2.TextBoxNotes.Text += (" per massimo 7 colpi, oppure i primi 10 per ambo e terno per massimo 8 colpi. " + vbCrLf)
        Form2.TextBoxNotes.Text += (vbCrLf)
        'Aggiungo la possibile giocata d'ambo
        If ArrayAmbiPU(0) IsNot Nothing Then
            Form2.TextBoxNotes.Text += (" Gli Ambi più sortiti per questa elaborazione sono : ")
            Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
            ' Nima is reused as a counter that breaks the line after every third slot. Empty slots
            ' still advance it, and a break happens only when the third slot holds a pair. With
            ' pairs A, B, C, D, the row ends after C and D starts a new row.
            Nima = 1
            For Each Stringa In ArrayAmbiPU
                If Stringa IsNot Nothing Then
                    Form2.TextBoxNotes.Text += ("    " + Stringa)
                End If
                If Nima = 3 And Stringa IsNot Nothing Then
                    Form2.TextBoxNotes.Text += (vbCrLf & vbCrLf)
                    Nima = 0
                End If
                Nima = Nima + 1
            Next
        End If

    End Sub

    ''' <summary>
    ''' Opens the archive update window only while Consenso3 is False; otherwise the click does
    ''' nothing.
    ''' </summary>
    Private Sub BtnAggiornaInt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAggiornaInt.Click
        'aggiunge la sortita delle estrazioni più recente, data Ruota ed Ora
        If Not Consenso3 Then
            Aggiorna_Archivio.Show()
        End If

    End Sub

    Private Sub BtnAggiornaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAggiornaMan.Click
        ' Same Consenso3 gate as the automatic update, for the manual archive form.
        If Not Consenso3 Then
            Form_Archivio.Show()
        End If

    End Sub

    ''' <summary>
    ''' Reads the file only when LstArchivio is empty. If it already holds lines, the branch at the
    ''' bottom reuses the loaded lists and goes straight to filling the data for Ruota.
    ''' </summary>
    Public Sub Carica_Archivio_Estrazioni(ByVal Ruota As String)
        'carica la sortita delle estrazioni più recente, data Ruota ed Ora

        If LstArchivio.Count < 1 And Not Consenso3 Then
            Dim open As New OpenFileDialog
            open.Filter = " Files di Testo, storico01-oggi|*.txt"
            open.Title = " Devi aprire il File.txt    ---->    storico01-oggi "
            open.InitialDirectory = "C:\Archivio_Estrazioni_NforLotto"
            If open.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' The reader is scoped by Using, so the file is released even if parsing throws.
                Using objReader As New IO.StreamReader(open.FileName)
                ' Si inizia la lettura svuotando le liste
                LstArchivio.Clear()
                DataArchivio.Clear()
                RuoteArchivio.Clear()
                PrimoEstr.Clear()
                SecondoEstr.Clear()
                TerzoEstr.Clear()
                QuartoEstr.Clear()
                QuintoEstr.Clear()
                ' cont ends as the index of the last kept line, so cont + 1 is the count and
                ' DataArchivio(cont) the date of the last kept line.
                Dim cont As Integer = -1
                ' DoEvents lets the label repaint before the blocking read loop starts; the
                ' one-second sleep only holds the message on screen.
                LabelAvvisi.Text = "Apertura del file in corso..."
                Application.DoEvents()
                Thread.Sleep(1000)
                Application.DoEvents()
                Do While Not objReader.EndOfStream
                    Dim String123 As String = objReader.ReadLine
                    ' Lines shorter than 10 characters are skipped without being counted.
                    If String123 Is Nothing Or String123 = "" Or String123.Length < 10 Then
                        Continue Do
                    Else
                        cont = cont + 1
                        Dim car As String = ""
                        Dim indice As Short
                        Dim word As String = ""
                        indice = 0
                        ' Each tab, underscore, semicolon or space raises indice by one. The word
                        ' collected before that separator goes to the list for the new indice: 1
                        ' date, 2 wheel, 3 to 7 the five drawn numbers. Consecutive separators
                        ' each count, so fields must be separated by exactly one character for
                        ' them to land in the right list.
                        For i As Integer = 0 To String123.Length - 1
                            Select Case String123.Chars(i)
                                Case ControlChars.Tab, ControlChars.Tab, "_", ";"
                                    indice = indice + 1
                            End Select
                            car = CType(String123.Chars(i), String)
                            If car = (" ") Then
                                indice = indice + 1
                            End If
                            If String123.Chars(i) = ControlChars.Tab Or String123.Chars(i) = ControlChars.Tab Or String123.Chars(i) = "_" Or String123.Chars(i) = ";" Or car = " " Then
                                Select Case indice
                                    Case 1
                                        DataArchivio.Add(word)
                                    Case 2
                                        RuoteArchivio.Add(word)
                                    Case 3
                                        PrimoEstr.Add(word)
                                    Case 4
                                        SecondoEstr.Add(word)
                                    Case 5
                                        TerzoEstr.Add(word)
                                    Case 6
                                        QuartoEstr.Add(word)
                                    Case 7
                                        QuintoEstr.Add(word)
                                End Select
                                word = ""
                            Else
                                word = word + car
                            End If
                            ' Scanning stops at the seventh separator, and anything after it is
                            ' ignored. The fifth number is stored only when that seventh separator
                            ' follows it.
                            If indice = 7 Then
                                Exit For
                            End If
                        Next
                        ' A line with no separator gives no date, so it is neither counted nor kept.
                        If indice = 0 Then cont = cont - 1 Else LstArchivio.Add(String123)

                    End If
                Loop
                objReader.Close()
                objReader.Dispose()
                Application.DoEvents()
                ' cont + 1 is the number of lines kept, per the rule stated where cont is
                ' declared.
                LabelAvvisi.Text = ("File aperto, righe combinazioni lette = " & CType(cont + 1, String))
                ' With no kept lines there is no date to show, so the method ends before touching
                ' TextBoxDataEstrazione or the archive totals.
                If cont < 0 Then
                    Exit Sub
                End If
                ' The date of the last kept line becomes the selected date, so the file must list
                ' draws from oldest to newest.
                TextBoxDataEstrazione.Text = DataArchivio(cont)
                'definiamo il N° totale delle estrazioni nell' archivio
                NumEstrazArch = cont + 1
                'definiamo la data dell'ultima estrazione presente in archivio
                DataUltEstraz = DataArchivio(cont)
                Application.DoEvents()
                Thread.Sleep(1000)
                ' iManuale decides the follow-up: IserisciDati loads the three draws, while
                ' InsRuota only updates the wheel labels.
                If Not iManuale Then
                    IserisciDati(Ruota)
                End If
                If iManuale Then
                    InsRuota(Ruota)
                End If
                End Using

            End If

        ElseIf Not Consenso3 And LstArchivio.Count > 0 Then
            ' Archive already in memory: the same follow-up runs without reading the file again.
            If Not iManuale Then
                IserisciDati(Ruota)
            End If
            If iManuale Then
                InsRuota(Ruota)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only updates the three wheel labels; no draw data is loaded.
    ''' </summary>
    Public Sub InsRuota(ByVal Ruota As String)
        'modifichiamo il nome delle ruote rispetto al pannello pulsanti
        Label1Ruota.Text = Ruota
        Label2Ruota.Text = Ruota
        Label3Ruota.Text = Ruota

    End Sub
    ''' <summary>
    ''' Fills the input fields from the archive for one wheel, clearing the three combination boxes
    ''' and the frequent-number list first.
    ''' </summary>
    Public Sub IserisciDati(ByVal Ruota As String)
        TextBoxComb1.Text = ""
        TextBoxComb2.Text = ""
        TextBoxComb3.Text = ""
        Label1Ruota.Text = Ruota
        Label2Ruota.Text = Ruota
        Label3Ruota.Text = Ruota
        'sgombriamo la lista dei numeri che sortiscono più frequentemente
        ListaNpiuUsciti.Clear()
        ' Orig1 receives the draw on the selected date, Orig2 the one on the previous date, and
        ' Orig3 the one before that, five values each.
        Dim Orig1(4) As String

        Dim Orig2(4) As String

        Dim Orig3(4) As String


        Dim DataU As String = TextBoxDataEstrazione.Text

        Dim NumRiga As Short
        NumRiga = 0
        ' Scans backwards from the newest line for a line matching both the wheel and DataU. After
        ' each match, DataU moves to the first earlier date found at or below g. For example, with
        ' dates D1, D1, D2, D2 and a match at index 3, index 2 still has D2 and index 1 gives D1.
        ' This relies on all lines of one date being adjacent. If the wheel is missing on the next
        ' earlier date, nothing further matches and fewer than three draws are found.
        For g As Integer = RuoteArchivio.Count - 1 To 0 Step -1
            If NumRiga = 3 Then
                Exit For
            End If
            'carichiamo ultimi 3 sortiti
            If RuoteArchivio(g) = Ruota And DataArchivio(g) = DataU Then
                NumRiga = NumRiga + 1
                ' Copies the five numbers of line g into the array chosen by how many draws have
                ' matched so far.
                For xR As Short = 0 To 4
                    If NumRiga = 1 Then
                        Select Case xR
                            Case 0
                                Orig1(xR) = PrimoEstr(g)
                            Case 1
                                Orig1(xR) = SecondoEstr(g)
                            Case 2
                                Orig1(xR) = TerzoEstr(g)
                            Case 3
                                Orig1(xR) = QuartoEstr(g)
                            Case 4
                                Orig1(xR) = QuintoEstr(g)
                        End Select
                    End If
                    If NumRiga = 2 Then
                        Select Case xR
                            Case 0
                                Orig2(xR) = PrimoEstr(g)
                            Case 1
                                Orig2(xR) = SecondoEstr(g)
                            Case 2
                                Orig2(xR) = TerzoEstr(g)
                            Case 3
                                Orig2(xR) = QuartoEstr(g)
                            Case 4
                                Orig2(xR) = QuintoEstr(g)
                        End Select
                    End If
                    If NumRiga = 3 Then
                        Select Case xR
                            Case 0
                                Orig3(xR) = PrimoEstr(g)
                            Case 1
                                Orig3(xR) = SecondoEstr(g)
                            Case 2
                                Orig3(xR) = TerzoEstr(g)
                            Case 3
                                Orig3(xR) = QuartoEstr(g)
                            Case 4
                                Orig3(xR) = QuintoEstr(g)
                        End Select
                    End If
                Next
                For u As Integer = g To 0 Step -1
                    If Not DataU = DataArchivio(u) Then
                        DataU = DataArchivio(u)
                        Exit For
                    End If
                Next
            End If
        Next

        ' The draws go to ImmissioneDatiArchivio oldest first. When fewer than three were found,
        ' LstArchivio is cleared, so the next call to Carica_Archivio_Estrazioni asks for the file
        ' again.
        If NumRiga = 3 Then
            ImmissioneDatiArchivio(Orig3, Orig2, Orig1)

        Else
            LstArchivio.Clear()
            MsgBox(" Dati immessi non validi ", vbInformation)
        End If

    End Sub
    Private Sub ButtonVediArchivio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVediArchivio.Click
        ' Lists every kept archive line, numbered from 1, only when an archive is loaded and
        ' Consenso3 is False.
        If LstArchivio.Count > 0 And Not Consenso3 Then
            Form3.ListBoxN90.Items.Clear()
            Dim w As Integer = 0
            For Each riga In LstArchivio
                w = w + 1
                Form3.ListBoxN90.Items.Add(CType(w, String) & "  " & riga)
            Next
            Form3.Text = " Lista Archivio Estrazioni "
            Form3.Show()
            ' Mostriamo nella ListBox la data dell'estrazione Selezionata
            Dim nrx As String = TextBoxDataEstrazione.Text
            ' Selects the first line whose date equals the selected date. nik - 1 maps the 1-based
            ' count back to the ListBox index, which matches because both lists are built in file
            ' order.
            Dim nik As Integer = 0
            For Each Elemento In DataArchivio
                nik = nik + 1
                If Elemento = nrx Then
                    Form3.ListBoxN90.SelectedIndex = nik - 1
                    Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Indice is converted to an integer index into DataArchivio to set the selected date. The
    ''' wheel is then reloaded from every Panel3 button with a gold background; if none is gold,
    ''' only the date changes.
    ''' </summary>
    Public Sub InserisciData(ByVal Indice As String)
        TextBoxDataEstrazione.Text = DataArchivio(CType(Indice, Integer))
        For Each myX In Panel3.Controls
            Dim btn As Button = TryCast(myX, Button)
            If btn IsNot Nothing Then
                If btn.BackColor = Color.Gold Then
                    Dim NomeR As String = btn.Text
                    ' Maps the button caption to the two-letter wheel code stored in
                    ' RuoteArchivio. Captions not listed here cause no load.
                    Select Case NomeR
                        Case "Bari"
                            Carica_Archivio_Estrazioni("BA")
                        Case "Cagliari"
                            Carica_Archivio_Estrazioni("CA")
                        Case "Firenze"
                            Carica_Archivio_Estrazioni("FI")
                        Case "Genova"
                            Carica_Archivio_Estrazioni("GE")
                        Case "Milano"
                            Carica_Archivio_Estrazioni("MI")
                        Case "Napoli"
                            Carica_Archivio_Estrazioni("NA")
                        Case "Palermo"
                            Carica_Archivio_Estrazioni("PA")
                        Case "Roma"
                            Carica_Archivio_Estrazioni("RM")
                        Case "Torino"
                            Carica_Archivio_Estrazioni("TO")
                        Case "Venezia"
                            Carica_Archivio_Estrazioni("VE")
                        Case "Nazionale"
                            Carica_Archivio_Estrazioni("RN")
                    End Select
                End If
            End If
        Next

    End Sub

    Private Sub ButtonEsiti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEsiti.Click
        'Cliccando sul pulsante Esiti viene fatta la ricerca per gli esiti favorevoli e di ritardo

        If lstNumScelti.Count > 0 Then

            Dim Ruota As String = Label1Ruota.Text
            Dim DataScelta As String = TextBoxDataEstrazione.Text
            ' Passes the wheel shown on Label1Ruota and the currently selected draw date.
            ContaRisultati(Ruota, DataScelta)
        End If

    End Sub

End Class
