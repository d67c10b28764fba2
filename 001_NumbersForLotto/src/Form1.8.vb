' Form1's handlers check lotto results and rank repeated combinations. ContaRisultati reads
' DataArchivio, RuoteArchivio and the five PrimoEstr..QuintoEstr lists as parallel columns, one
' record per position. From the record of one Ruota on a start date, it appends to Appunti's notes
' how the numbers of each later draw of that Ruota match three lists. The Ruota buttons move a
' gold highlight, using ColorePulsante to restore the previous button's colour, and load an
' archive by a two-letter code. BtnA, BtnT, BtnQ and BtnC repeat one routine over a sorted copy of
' a combination list: each round takes the longest run of equal neighbours, stores it in a result
' array and blanks it out for the next round.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Verifica i risultati delle sortite.
    ''' </summary>
    Public Sub ContaRisultati(Ruota As String, Data As String)
        ' A Ruota of "." stands for an unknown wheel. It stops here with a message, before Appunti
        ' is opened.
        If Ruota = "." Then
            MsgBox(" Parametri errati, Ruota sconosciuta. ", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim Ind As Short

        Dim RuotaNome As String = RitornaNomeRuota(Ruota)
        ' NupdowEstr sets how many later draws of the Ruota are listed, and NupdowNum sets how
        ' many entries of lstNumScelti are compared.
        Dim NReps As Short = CInt(NupdowEstr.Value) ' Num estraz da contare.
        Dim NTs As Short = CInt(NupdowNum.Value) ' Numeri scelti da verificare.
        ' Pass holds the five numbers of the record being reported and is refilled for each
        ' reported record.
        Dim Pass As Short() = New Short() {0, 0, 0, 0, 0}
        ' Ind starts at -1 because it is incremented before use, so the first record read is
        ' position 0; it is never reset, and it indexes DataArchivio and PrimoEstr..QuintoEstr in
        ' step with RuoteArchivio.
        Ind = -1
        ' ContuRuota stays -1 until the start record is met; that record takes 0 and is not
        ' reported, and each later record of the same Ruota takes 1, 2 and so on.
        Dim ContuRuota As Short = -1

        Dim j, k, kk As Short
        ' lstNumScelti must hold at least NTs numbers. lstNumScelti2 is read up to NTs numbers, or
        ' as many as it holds.
        If NTs > lstNumScelti.Count Then
            ' Leaves without any message and before Appunti is shown, since the loop over
            ' lstNumScelti below reads positions 0 to NTs - 1.
            Exit Sub
        End If
        ' The report is appended to TextBoxNotes, so earlier notes stay and each call adds a block
        ' headed by the Ruota name, the start date and the two counts.
        Appunti.Show()
        Appunti.TextBoxNotes.Text &= vbNewLine + vbNewLine
        Appunti.TextBoxNotes.Text &= _
                                "                                Elenco risultati,  conteggio dei punti realizzati. "
        Appunti.TextBoxNotes.Text &= vbNewLine
        Appunti.TextBoxNotes.Text &= _
                          "                                ----------------------------------------------------------------  "
        Appunti.TextBoxNotes.Text &= vbNewLine + vbNewLine + vbNewLine
        Appunti.TextBoxNotes.Text &= "                 Ruota di - " + RuotaNome + "  dalla data di - " + _
               Data + "  by Ultimo. "
        Appunti.TextBoxNotes.Text &= vbNewLine + vbNewLine + vbNewLine
        Appunti.TextBoxNotes.Text &= "         Numeri selezionati da verificare = " + CStr(NTs) + _
                "   per  " + CStr(NReps) + "  estrazioni consecutive. "
        Appunti.TextBoxNotes.Text &= vbNewLine + vbNewLine
        ' ForeColor applies to the whole text box, so earlier notes turn blue as well.
        Appunti.TextBoxNotes.ForeColor = Color.Blue
        ' The outer loop only finds the first DataArchivio entry equal to Data. After that the
        ' inner loop scans RuoteArchivio from position 0. When RuoteArchivio holds any entries,
        ' the inner loop ends on one of the two exit tests below, which then end this loop too.
        For Each item As String In DataArchivio
            If item <> Data And ContuRuota = -1 Then
                Continue For
            End If '  Data di partenza.
            For Each item2 As String In RuoteArchivio
                Ind += 1
                ' A record of this Ruota dated Data starts the count at 0, and records of the
                ' Ruota met before it are passed over. Example: with NReps = 3 the start record
                ' gets 0 and the next three records of the Ruota get 1, 2 and 3.
                If item2 = Ruota And Data = DataArchivio(Ind) Then
                    ContuRuota += 1
                ElseIf item2 = Ruota And ContuRuota >= 0 Then
                    ContuRuota += 1
                End If
                ' Only draws after the start record, with ContuRuota of 1 or more, are checked and
                ' written.
                If ContuRuota > 0 And item2 = Ruota Then
                    Pass(0) = CInt(PrimoEstr(Ind)) : Pass(1) = CInt(SecondoEstr(Ind))
                    Pass(2) = CInt(TerzoEstr(Ind)) : Pass(3) = CInt(QuartoEstr(Ind))
                    Pass(4) = CInt(QuintoEstr(Ind))
                    Dim strPass As String = ""
                    Dim strNr As String = ""
                    Dim strNrStatistica As String = ""
                    Dim NCorrPass As Short = 0
                    Dim NCorrNr As Short = 0
                    Dim n1 As Short = 0
                    ' Runs five times, n1 from 0 to 4, comparing each number of the record with
                    ' LstPassiOk (counted in NCorrPass), the first NTs entries of lstNumScelti
                    ' (counted in NCorrNr) and lstNumScelti2 (only listed); a value present twice
                    ' in a list is counted twice.
                    Do ' Ciclo di ricerca dei numeri giocati e usciti   ----------------------------------
                        For j = 0 To LstPassiOk.Count - 1 '  Cerca i passi operati e che sono Usciti nella  ContuRuota.
                            If Pass(n1) = LstPassiOk(j) Then
                                NCorrPass += 1
                                strPass += " " + CStr(Pass(n1))
                            End If
                        Next
                        For k = 0 To NTs - 1  '  Conta i numeri Giocati e Usciti alla ContuRuota.
                            If Pass(n1) = lstNumScelti(k) Then
                                NCorrNr += 1
                                strNr += " " + CStr(Pass(n1))
                            End If
                        Next
                        ' Math.Min keeps kk inside lstNumScelti2 when it holds fewer than NTs
                        ' entries.
                        For kk = 0 To Math.Min(NTs, lstNumScelti2.Count) - 1  '  Conta i numeri della statistica usciti alla ContuRuota.
                            If Pass(n1) = lstNumScelti2(kk) Then
                                strNrStatistica += " " + CStr(Pass(n1))
                            End If
                        Next
                        n1 += 1
                    Loop While n1 <= 4
                    Appunti.TextBoxNotes.Text &= vbNewLine
                    ' Each reported draw gives two lines: first the chosen numbers that came out
                    ' with their count and the lstNumScelti2 matches, then the LstPassiOk matches
                    ' and the whole record led by its Ruota code.
                    Appunti.TextBoxNotes.Text &= _
                        " Esito della  " + CStr(ContuRuota) + " estrazione, del " + _
                        DataArchivio(Ind) + ",  numeri usciti = " + CStr(NCorrNr) + "  ( " + _
                        strNr + " )   numeri statistica = [ " + _
                        strNrStatistica + " ]"
                    Appunti.TextBoxNotes.Text &= vbNewLine
                    Appunti.TextBoxNotes.Text &= " Passi usciti alla  " + CStr(ContuRuota) + _
                        " estr.= " + CStr(NCorrPass) + "  ( " + strPass + _
                        " ), N.Estr.=(" + item2 + " " + CStr(Pass(0)) + " " + CStr(Pass(1)) + " " + _
                        CStr(Pass(2)) + " " + CStr(Pass(3)) + " " + CStr(Pass(4)) + ")"
                    Appunti.TextBoxNotes.Text &= vbNewLine
                End If
                ' Tested after the report, so the NReps-th draw is still written before stopping;
                ' reaching the last archive position also stops, giving fewer than NReps draws
                ' when the archive ends first.
                If ContuRuota = NReps Or Ind = RuoteArchivio.Count - 1 Then Exit For
            Next
            ' Repeats the inner exit test so the loop over DataArchivio ends as well.
            If ContuRuota = NReps Or Ind = RuoteArchivio.Count - 1 Then Exit For
        Next
        Exit Sub
    End Sub


    ''' <summary>
    ''' Handles the eleven Ruota buttons: clears iManuale, moves the gold highlight to the clicked
    ''' button, loads that Ruota's archive and readies the buttons and progress bar for a new check.
    ''' </summary>
    Private Sub ChangeColoreButtons(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) _
                    Handles ButtonBari.Click, ButtonCagliari.Click _
                                , ButtonFirenze.Click, ButtonGenova.Click _
                                , ButtonMilano.Click, ButtonNapoli.Click _
                                , ButtonPalermo.Click, ButtonRoma.Click _
                                , ButtonTorino.Click, ButtonVenezia.Click _
                                , ButtonNazionale.Click
        ' TryCast gives Nothing for a sender that is not a Button; this handler is wired only to
        ' Button clicks.
        Dim BtnSender As Button = TryCast(sender, Button)
        iManuale = False
        ' Any gold button in Panel3 gets back the colour that the previous click stored in
        ' ColorePulsante, 1 for Aquamarine and 2 for MediumTurquoise; with any other value it
        ' stays gold.
        For Each item In Panel3.Controls
            Dim BtnItem As Button = TryCast(item, Button)
            If BtnItem IsNot Nothing Then
                If BtnItem.BackColor = Color.Gold Then
                    Select Case ColorePulsante
                        Case 1
                            BtnItem.BackColor = Color.Aquamarine
                        Case 2
                            BtnItem.BackColor = Color.MediumTurquoise
                        Case Else
                    End Select
                Else '  Nessun bottone colorato.
                End If
            End If
        Next
        ' The clicked button's colour is read only after the restore above, so ColorePulsante now
        ' holds the colour to give back on the next click; a second click on the gold button first
        ' restores it, so the same colour is recorded again.
        If BtnSender.BackColor = Color.Aquamarine Then ColorePulsante = 1
        If BtnSender.BackColor = Color.MediumTurquoise Then ColorePulsante = 2

        If BtnSender.BackColor = Color.Gold Then
        Else
            BtnSender.BackColor = Color.Gold
        End If

        ' The caption picks the two-letter code passed to Carica_Archivio_Estrazioni, with
        ' Nazionale mapped to RN; a caption not listed loads nothing, yet the buttons below still
        ' change.
        Select Case BtnSender.Text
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
        ' Once a Ruota is picked, ButtonDati is disabled, ButtonEsiti is enabled and the progress
        ' bar restarts at 0.
        ButtonDati.Enabled = False
        ButtonEsiti.Enabled = True
        ProgressBar1.Value = 0
    End Sub

    Private Sub NumUpDownPv_ValueChanged(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles NumUpDownPv.ValueChanged
        ' Only the value 1 unchecks CheckBox5; other values leave it as it is.
        If NumUpDownPv.Value = 1 Then
            CheckBox5.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ranks the entries of LstBoxAmbi by how often each appears, in 18 rounds, and writes one
    ''' result per round to ArrayAmbiPU, then lists them in ListBoxSortite.
    ''' </summary>
    Private Sub BtnA_Click(ByVal sender As Object, _
                           ByVal e As System.EventArgs) _
                           Handles BtnA.Click
        ' With CheckBox1 unchecked the list box is only cleared and nothing is computed. With it
        ' checked, earlier entries stay and new ones are added, and the search also needs flag to
        ' be True.
        If CheckBox1.Checked = False Then ListBoxSortite.Items.Clear()
        If CheckBox1.Checked = True And flag = True Then
            LabelAvvisi.Text = " Ricerca degli Ambi più sortiti... "
            Application.DoEvents()
            Dim lstAmbi As New List(Of String)
            ' ToList makes a copy, so the blanking below leaves LstBoxAmbi intact; sorting puts
            ' equal strings next to each other, so one entry drawn n times forms a run of n
            ' neighbours.
            lstAmbi = LstBoxAmbi.ToList
            lstAmbi.Sort()
            Dim Max_Num_Pu, MaxRip_Num_Pu As Short
            Dim ValMaxRipet As Integer
            Dim stringaNumPU, stringaNumPU1, stringaNumPU2, _
                stringaNumPU3, stringaNumPU4 As String
            Dim AmboPU1, AmboPU2, AmboPU3 As String
            ' MaxRip_Num_Pu is the round number, 1 to 18, and Max_Num_Pu counts down from 18 to
            ' show in LblCount the rounds still to run.
            ValMaxRipet = 0 : Max_Num_Pu = 18 : MaxRip_Num_Pu = 0
            Dim ValRip1 As Integer = 0
            Dim ValCorrAmbo As String = ""
            stringaNumPU = ""
            stringaNumPU1 = "" : stringaNumPU2 = "" : stringaNumPU3 = ""
            AmboPU1 = "" : AmboPU2 = "" : AmboPU3 = ""
            stringaNumPU4 = ""
            Do
                ' The progress bar follows i, which stops at Count - 2 because each entry is
                ' compared with the next one.
                ProgressBar1.Maximum = lstAmbi.Count - 2
                LblCount.Text = CStr(Max_Num_Pu)
                Application.DoEvents()
                MaxRip_Num_Pu += 1
                ValRip1 = 0 : ValMaxRipet = 0
                ' ValMaxRipet counts equal neighbours, so n copies give n - 1. It is reset at
                ' the start of each round.
                For i As Integer = 0 To lstAmbi.Count - 2
                    ValCorrAmbo = lstAmbi(i)
                    If ValCorrAmbo <> "" And _
                            ValCorrAmbo = lstAmbi(i + 1) Then
                        ValMaxRipet += 1
                    Else
                        ValMaxRipet = 0
                    End If
                    ' ValRip1 is the longest run found so far in this round. The strict test keeps
                    ' the first of two equally long runs in sorted order, and later only a longer
                    ' run replaces the round's results.
                    If ValMaxRipet > ValRip1 Then
                        ValRip1 = ValMaxRipet
                        If MaxRip_Num_Pu = 1 Then
                            ' Ambi show ValMaxRipet + 1. A pair drawn 4 times shows
                            ' Sortito(4), like the other searches.
                            stringaNumPU1 = _
                             ValCorrAmbo + "  Sortito(" + CStr(ValMaxRipet + 1) + ") "
                            AmboPU1 = ValCorrAmbo
                        End If
                        If MaxRip_Num_Pu = 2 Then
                            stringaNumPU2 = _
                             ValCorrAmbo + "  Sortito(" + CStr(ValMaxRipet + 1) + ") "
                            AmboPU2 = ValCorrAmbo
                        End If
                        If MaxRip_Num_Pu = 3 Then
                            stringaNumPU3 = _
                             ValCorrAmbo + "  Sortito(" + CStr(ValMaxRipet + 1) + ") "
                            AmboPU3 = ValCorrAmbo
                        End If
                        ' Each round fills the slot MaxRip_Num_Pu - 1 with its best run. A round
                        ' that finds no repeat leaves its slot untouched, and this method never
                        ' clears the array, so a slot can keep text from an earlier click.
                        ArrayAmbiPU(MaxRip_Num_Pu - 1) = ValCorrAmbo + _
                             "  Sortito(" + CStr(ValMaxRipet + 1) + ") "
                        ' stringaNumPU4 keeps the latest winner for blanking from round 4 on,
                        ' while rounds 1 to 3 keep theirs in AmboPU1 to AmboPU3, which also feed
                        ' the summary label.
                        stringaNumPU4 = ValCorrAmbo
                    End If
                    ProgressBar1.Value = i
                Next i
                ' Example: the copy holds A, A, A, B, B. Round 1 reaches a run of 2 at i = 1 and
                ' records A as Sortito(3), then blanks all three A entries. Round 2 skips the
                ' empty strings through the <> "" test, finds B with a run of 1 and records
                ' Sortito(2). Blanking in place keeps other equal entries adjacent, so no new sort
                ' is needed.
                Select Case MaxRip_Num_Pu
                    Case 1
                        For k As Integer = 0 To lstAmbi.Count - 1
                            If lstAmbi(k) = AmboPU1 Then
                                lstAmbi(k) = ""
                            End If
                        Next
                    Case 2
                        For k As Integer = 0 To lstAmbi.Count - 1
                            If lstAmbi(k) = AmboPU2 Then
                                lstAmbi(k) = ""
                            End If
                        Next
                    Case 3
                        For k As Integer = 0 To lstAmbi.Count - 1
                            If lstAmbi(k) = AmboPU3 Then
                                lstAmbi(k) = ""
                            End If
                        Next
                    ' When a later round finds no repeat, stringaNumPU4 still holds an earlier
                    ' winner that is already blank, so this pass changes nothing.
                    Case Is > 3
                        For k As Integer = 0 To lstAmbi.Count - 1
                            If lstAmbi(k) = stringaNumPU4 Then
                                lstAmbi(k) = ""
                            End If
                        Next
                End Select
                Max_Num_Pu -= 1
            Loop While MaxRip_Num_Pu < 18
            ' Slots never written are Nothing and are skipped.
            For Each stgg As String In ArrayAmbiPU
                If stgg IsNot Nothing Then
                    ListBoxSortite.Items.Add(stgg)
                End If
            Next
            LblCount.Text = ""
            ' The summary holds only the first three rounds; a round without any repeat adds empty
            ' text.
            LabelAvvisi.Text = " Ambi  +  usciti= " + _
                stringaNumPU1 + stringaNumPU2 + stringaNumPU3
        End If
    End Sub

    ''' <summary>
    ''' Same ranking over a sorted copy of LstTerni in 10 rounds, with results stored in
    ''' ArrayTerniPU under the Sor( tag.
    ''' </summary>
    Private Sub BtnT_Click(ByVal sender As Object, _
                           ByVal e As System.EventArgs) _
                           Handles BtnT.Click
        If CheckBox1.Checked = False Then ListBoxSortite.Items.Clear()
        If CheckBox1.Checked = True And flag = True Then
            LabelAvvisi.Text = " Ricerca dei Terni più sortiti... "
            Application.DoEvents()
            Dim lstTrn As New List(Of String)
            lstTrn = LstTerni.ToList
            lstTrn.Sort()
            Dim Max_Num_Pu, MaxRip_Num_Pu As Short
            Dim ValMaxRipet As Integer
            ' Max_Num_Pu counts down from 10 for LblCount, and the loop ends after round 10.
            ValMaxRipet = 0 : Max_Num_Pu = 10 : MaxRip_Num_Pu = 0
            Dim ValRip1 As Integer = 0
            Dim ValCorrAmbo As String
            Dim stringaNumPU, stringaNumPU1 As String
            Dim stringaNumPU2, stringaNumPU3 As String
            stringaNumPU = "" : ValCorrAmbo = "" : stringaNumPU1 = ""
            stringaNumPU2 = "" : stringaNumPU3 = ""
            Do
                ProgressBar1.Maximum = lstTrn.Count - 2
                LblCount.Text = CStr(Max_Num_Pu)
                Application.DoEvents()
                MaxRip_Num_Pu += 1
                ValRip1 = 0
                For i As Integer = 0 To lstTrn.Count - 2
                    stringaNumPU = lstTrn(i)
                    If stringaNumPU <> "" And _
                            stringaNumPU = lstTrn(i + 1) Then
                        ValMaxRipet += 1
                    Else
                        ValMaxRipet = 0
                    End If
                    If ValMaxRipet > ValRip1 Then
                        ValRip1 = ValMaxRipet
                        ' stringaNumPU1 and stringaNumPU3 keep the round-1 text and winner, while
                        ' stringaNumPU2 keeps the latest winner of any round for the blanking
                        ' below.
                        If MaxRip_Num_Pu = 1 Then
                            stringaNumPU1 = _
                             stringaNumPU + "  Sortito(" + CStr(ValMaxRipet + 1) + ") "
                            stringaNumPU3 = stringaNumPU
                        End If
                        ArrayTerniPU(MaxRip_Num_Pu - 1) = _
                            stringaNumPU + "  Sor(" + CStr(ValMaxRipet + 1) + ") "
                        stringaNumPU2 = stringaNumPU
                    End If
                    ProgressBar1.Value = i
                Next i
                ' Round 1 blanks by stringaNumPU3 and later rounds by stringaNumPU2; in round 1
                ' both hold the same string.
                Select Case MaxRip_Num_Pu
                    Case 1
                        For k As Integer = 0 To lstTrn.Count - 1
                            If lstTrn(k) = stringaNumPU3 Then
                                lstTrn(k) = ""
                            End If
                        Next
                    Case Is > 1
                        For k As Integer = 0 To lstTrn.Count - 1
                            If lstTrn(k) = stringaNumPU2 Then
                                lstTrn(k) = ""
                            End If
                        Next
                End Select
                Max_Num_Pu -= 1
            Loop While MaxRip_Num_Pu < 10
            For Each stgg As String In ArrayTerniPU
                If stgg IsNot Nothing Then
                    ListBoxSortite.Items.Add(stgg)
                End If
            Next
            LblCount.Text = ""
            ' Unlike the pair search, this label reports that the search ended rather than the top
            ' results.
            LabelAvvisi.Text = " Ricerca dei Terni più sortiti conclusa con successo. "
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Same ranking over a sorted copy of LstQuaterne in 5 rounds, with results stored in
    ''' ArrayQtrnPU under the Srt( tag; it does not update LblCount, and it shows the round-1 winner
    ''' in LablEvideziaQpu.
    ''' </summary>
    Private Sub BtnQ_Click(ByVal sender As Object, _
                           ByVal e As System.EventArgs) _
                           Handles BtnQ.Click
        If CheckBox1.Checked = False Then ListBoxSortite.Items.Clear()
        If CheckBox1.Checked = True And flag = True Then
            LabelAvvisi.Text = " Ricerca delle Quaterne più sortite... "
            Application.DoEvents()
            Dim LstCombQtrn As New List(Of String)
            LstCombQtrn = LstQuaterne.ToList
            LstCombQtrn.Sort()
            Dim ValMaxRipet As Integer
            Dim MaxRip_Num_Pu As Short
            ValMaxRipet = 0 : MaxRip_Num_Pu = 0
            Dim ValRip1 As Integer = 0
            Dim ValCorrAmbo As String
            Dim stringaNumPU, stringaNumPU1 As String
            Dim stringaNumPU2, stringaNumPU3 As String
            stringaNumPU = "" : ValCorrAmbo = "" : stringaNumPU1 = ""
            stringaNumPU3 = "" : stringaNumPU2 = ""
            Do
                ProgressBar1.Maximum = LstCombQtrn.Count - 2
                MaxRip_Num_Pu += 1
                ValRip1 = 0
                For i As Integer = 0 To LstCombQtrn.Count - 2
                    stringaNumPU = LstCombQtrn(i)
                    If stringaNumPU <> "" And _
                            stringaNumPU = LstCombQtrn(i + 1) Then
                        ValMaxRipet += 1
                    Else
                        ValMaxRipet = 0
                    End If
                    If ValMaxRipet > ValRip1 Then
                        ValRip1 = ValMaxRipet
                        If MaxRip_Num_Pu = 1 Then
                            stringaNumPU1 = _
                             stringaNumPU + "  Sortito(" + CStr(ValMaxRipet + 1) + ") "
                            stringaNumPU3 = stringaNumPU
                        End If
                        ArrayQtrnPU(MaxRip_Num_Pu - 1) = _
                            stringaNumPU + "  Srt(" + CStr(ValMaxRipet + 1) + ") "
                        stringaNumPU2 = stringaNumPU
                    End If
                    ProgressBar1.Value = i
                Next i
                Select Case MaxRip_Num_Pu
                    Case 1
                        For k As Integer = 0 To LstCombQtrn.Count - 1
                            If LstCombQtrn(k) = stringaNumPU3 Then
                                LstCombQtrn(k) = ""
                            End If
                        Next
                    Case Is > 1
                        For k As Integer = 0 To LstCombQtrn.Count - 1
                            If LstCombQtrn(k) = stringaNumPU2 Then
                                LstCombQtrn(k) = ""
                            End If
                        Next
                End Select
            Loop While MaxRip_Num_Pu < 5
            ' stringaNumPU1 is written only in round 1, so this shows the most repeated entry with
            ' its count, or empty text when no entry repeats.
            LablEvideziaQpu.Text = stringaNumPU1
            For Each stgg As String In ArrayQtrnPU
                If stgg IsNot Nothing Then
                    ListBoxSortite.Items.Add(stgg)
                End If
            Next
            LabelAvvisi.Text = " Ricerca delle quaterne più sortite conclusa con successo. "
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Same ranking over a sorted copy of LstBoxCombRis in 4 rounds, with results stored in
    ''' ArrayCinqPU under the S( tag and listed in ListBoxSortite.
    ''' </summary>
    Private Sub BtnC_Click(ByVal sender As Object, _
                           ByVal e As System.EventArgs) _
                           Handles BtnC.Click
        If CheckBox1.Checked = False Then ListBoxSortite.Items.Clear()
        If CheckBox1.Checked = True And flag = True Then
            LabelAvvisi.Text = " Ricerca delle Cinquine più sortite... "
            Application.DoEvents()
            Dim LstCombCinq As New List(Of String)
            LstCombCinq = LstBoxCombRis.ToList
            LstCombCinq.Sort()
            Dim ValMaxRipet As Integer
            Dim MaxRip_Num_Pu As Short
            ValMaxRipet = 0 : MaxRip_Num_Pu = 0
            Dim ValRip1 As Integer = 0
            Dim ValCorrAmbo As String = ""
            Dim stringaNumPU, stringaNumPU1 As String
            Dim stringaNumPU2, stringaNumPU3 As String
            stringaNumPU = "" : stringaNumPU1 = ""
            stringaNumPU3 = "" : stringaNumPU2 = ""
            Do
                ProgressBar1.Maximum = LstCombCinq.Count - 2
                MaxRip_Num_Pu += 1
                ValRip1 = 0
                For i As Integer = 0 To LstCombCinq.Count - 2
                    ValCorrAmbo = LstCombCinq(i)
                    If ValCorrAmbo <> "" And _
                            ValCorrAmbo = LstCombCinq(i + 1) Then
                        ValMaxRipet += 1
                    Else
                        ValMaxRipet = 0
                    End If
                    If ValMaxRipet > ValRip1 Then
                        ValRip1 = ValMaxRipet
                        If MaxRip_Num_Pu = 1 Then
                            stringaNumPU1 = _
                             ValCorrAmbo + "  Sortito(" + CStr(ValMaxRipet + 1) + ") "
                            stringaNumPU3 = ValCorrAmbo
                        End If
                        ArrayCinqPU(MaxRip_Num_Pu - 1) = _
                            ValCorrAmbo + "  S(" + CStr(ValMaxRipet + 1) + ") "
                        stringaNumPU2 = ValCorrAmbo
                    End If
                    ProgressBar1.Value = i
                Next i
                Select Case MaxRip_Num_Pu
                    Case 1
                        For k As Integer = 0 To LstCombCinq.Count - 1
                            If LstCombCinq(k) = stringaNumPU3 Then
                                LstCombCinq(k) = ""
                            End If
                        Next
                    Case Is > 1
                        For k As Integer = 0 To LstCombCinq.Count - 1
                            If LstCombCinq(k) = stringaNumPU2 Then
                                LstCombCinq(k) = ""
                            End If
                        Next
                End Select
            Loop While MaxRip_Num_Pu < 4
            ' Every slot that holds text is listed, whether it was written on this click or an
            ' earlier one.
            For Each stgg As String In ArrayCinqPU
                If stgg IsNot Nothing Then
                    ListBoxSortite.Items.Add(stgg)
                End If
            Next
            LabelAvvisi.Text = " Ricerca delle cinquine più sortite conclusa con successo. "
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when the button is unchecked, so the Checked test limits the write
    ''' of 250000 into TextBoxLimitePT to the moment it is selected.
    ''' </summary>
    Private Sub RdioBtn5_CheckedChanged(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles RdioBtn5.CheckedChanged
        If RdioBtn5.Checked = True Then
            TextBoxLimitePT.Text = CStr(250000)
        End If
    End Sub

    ''' <summary>
    ''' These radio buttons react to Click rather than CheckedChanged, and each writes its own value
    ''' into TextBoxLimitePT only while it is checked.
    ''' </summary>
    Private Sub RdioBtn4_Click(ByVal sender As Object, _
                               ByVal e As System.EventArgs) _
                               Handles RdioBtn4.Click
        If RdioBtn4.Checked = True Then
            TextBoxLimitePT.Text = CStr(125000)
        End If
    End Sub

    Private Sub RdioBtn3_Click(ByVal sender As Object, _
                               ByVal e As System.EventArgs) _
                               Handles RdioBtn3.Click
        If RdioBtn3.Checked = True Then
            TextBoxLimitePT.Text = CStr(50000)
        End If
    End Sub

    Private Sub RdioBtn2_Click(ByVal sender As Object, _
                                ByVal e As System.EventArgs) _
                                Handles RdioBtn2.Click
        If RdioBtn2.Checked = True Then
            TextBoxLimitePT.Text = CStr(12500)
        End If
    End Sub

    Private Sub RdioBtn1_Click(ByVal sender As Object, _
                               ByVal e As System.EventArgs) _
                               Handles RdioBtn1.Click
        If RdioBtn1.Checked = True Then
            ' 2500 is the lowest of the five values these handlers write into TextBoxLimitePT.
            TextBoxLimitePT.Text = CStr(2500)
        End If
    End Sub


End Class
