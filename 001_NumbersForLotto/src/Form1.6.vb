' Implements the main form's result views, input helpers and checks for lotto number data held in
' shared lists filled elsewhere. The Visualizza button sets Consenso and calls VisualizzaListe,
' and only after that does the Rigenera button run CercaParametri. VisualizzaListe and the Ambi
' button both find the most repeated strings in two ways: they count how often each entry recurs
' in its list, and they look for the longest run of equal neighbours in a sorted copy. Verifica
' reads a 4 by 5 grid of numbers from input boxes and reports FnzDC for each column. FreqRitardo
' maps one number's frequency and delay to a one-letter flag.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim Message, Caption As String
        Dim Buttons As MsgBoxStyle
        Dim response As MsgBoxResult

        Message = " Questo programma è stato realizzato da Talveria Zallevio (zallevioulleri@mail.example), vuoi uscire dal programma ?"
        Buttons = MsgBoxStyle.YesNo     ' Imposta l'icona di Yes/No.
        Caption = "Numbers for Lotto  by Quintino"   ' Imposta il titolo.

        response = MsgBox(Message, Buttons, Caption)   ' Visualizza il messaggio.

        ' Only an explicit Yes lets the form close; No or dismissing the box sets Cancel and the
        ' form stays open.
        If response <> MsgBoxResult.Yes Then e.Cancel = True


    End Sub

    Private Sub ButtonVisualizza_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ButtonVisualizza.Click

        ' Without flag the click does nothing; Consenso is set here and ButtonRigenera_Click
        ' checks it, so regeneration is only possible after a first display.
        If flag Then
            Consenso = True
            ButtonRigenera.Visible = True
            Call VisualizzaListe()
        End If


    End Sub

    Sub VisualizzaListe()

        ' With CheckBox2 cleared the list is emptied and the block below is skipped, so the list
        ' stays empty; with it checked an already filled list is kept and not recomputed.
        If CheckBox2.Checked = False Then ListBoxCombRis.Items.Clear()
        LabelAvvisi.Text = " Per favore attendi per la Visualizzazione dei risultati. "
        System.Windows.Forms.Application.DoEvents()
        If ListBoxCombRis.Items.Count < 1 And CheckBox2.Checked = True Then
            ProgressBar1.Maximum = LstBoxCombRis.Count - 1
            ProgressBar1.Value = 0
            Dim NumH As String = ""
            Dim Contrep As Integer = 0
            Dim CountQ As Integer = 0
            Dim ContrepScelto As Integer = Convert.ToInt32(NUpDownCps.Value)
            For i As Integer = 0 To LstBoxCombRis.Count - 1
                NumH = ""
                NumH = LstBoxCombRis(i)
                ' Only later positions are counted, so Contrep is the number of copies after i. An
                ' entry found at i plus two later positions has Contrep 2, which passes the test
                ' below when ContrepScelto is 3. Later copies of the same entry give lower counts,
                ' and Contains stops a second insert.
                For j = i + 1 To LstBoxCombRis.Count - 1
                    If NumH = LstBoxCombRis(j) Then
                        Contrep = Contrep + 1
                    End If
                Next

                If Contrep >= ContrepScelto - 1 And Not (ListBoxCombRis.Items.Contains(NumH)) Then
                    ListBoxCombRis.Items.Add(NumH)
                    CountQ = CountQ + 1
                End If
                Contrep = 0

                ' The scan stops once five distinct entries have been listed, and the bar jumps to
                ' its maximum.
                If CountQ = 5 Then
                    ProgressBar1.Value = LstBoxCombRis.Count - 1
                    Exit For
                End If
                ProgressBar1.Value = i
                Application.DoEvents()
            Next
        End If

        ' The whole of LstQuaterne is copied into ListBoxSortite only while that box is empty and
        ' CheckBox1 is checked.
        If ListBoxSortite.Items.Count < 1 And CheckBox1.Checked = True Then
            ProgressBar1.Maximum = LstQuaterne.Count - 1
            ProgressBar1.Value = 0
            Dim quaterna As String = ""
            For i As Integer = 0 To LstQuaterne.Count - 1
                quaterna = ""
                quaterna = LstQuaterne(i)
                ListBoxSortite.Items.Add(quaterna)
                ProgressBar1.Value = i
                Application.DoEvents()
            Next
        End If

        If CheckBox4.Checked Then
            TextBoxQuartinePRip.Text = ""
            Dim NumH As String = ""
            Dim Contrep As Integer = 0
            Dim CountSO As Integer = 0
            ' TextBoxNrepliche is expected to hold an integer; ButtonMen1 and ButtonPiù1 step it
            ' down to 2 and up to 20.
            Dim ContRip As Integer = CInt(TextBoxNrepliche.Text)
            Dim ContrepScelto As Integer = Convert.ToInt32(NumUpDown1.Value)
            ' The "/" gives a Double, and assigning it to Integer rounds to even. With 11 entries,
            ' 10/2 = 5 and i runs 0 to 5; with 10 entries, 9/2 = 4.5 becomes 4. Only about the
            ' first half of the positions is used as a starting point.
            Dim Totaltr As Integer = (LstQuaterne.Count - 1) / 2
            ProgressBar1.Maximum = Totaltr
            ProgressBar1.Value = 0
            For i As Integer = 0 To Totaltr
                NumH = ""
                NumH = LstQuaterne(i)
                For j = i + 1 To LstQuaterne.Count - 1
                    If LstQuaterne(i) = LstQuaterne(j) Then
                        Contrep = Contrep + 1
                    End If
                Next

                ' An entry qualifies when it has at least ContRip occurrences counted from
                ' position i onward. Lines.Contains keeps each string in the text box once, and
                ' every entry is written as its own line.
                If Contrep >= ContRip - 1 And Not TextBoxQuartinePRip.Lines.Contains(NumH) Then
                    TextBoxQuartinePRip.Text = TextBoxQuartinePRip.Text + NumH
                    TextBoxQuartinePRip.Text = TextBoxQuartinePRip.Text + vbNewLine
                    CountSO = CountSO + 1
                End If
                Contrep = 0

                ' Collection ends when the number of lines added equals the NumUpDown1 value.
                If CountSO = ContrepScelto Then
                    ProgressBar1.Value = Totaltr
                    Exit For
                End If
                ProgressBar1.Value = i
                Application.DoEvents()
            Next
        Else
            Dim ListaQ As List(Of String)
            ListaQ = New List(Of String)
            ' The sort works on a copy, so LstQuaterne keeps its order and blanking entries later
            ' leaves it untouched.
            ListaQ = LstQuaterne.ToList()
            ListaQ.Sort()
            Dim snap As Integer = 0
            Dim Countnmax As Short = 0
            Dim CountRipP As Integer = 0
            Dim Quaternamax As String = ""
            Dim quaterna As String = ""
            Dim Quaternamax1 As String = ""
            Dim Quaternamax2 As String = ""
            Dim Quaternamax3 As String = ""
            Dim Quatern1 As String = ""
            Dim Quatern2 As String = ""
            Dim Quatern3 As String = ""
            Dim Quatern4 As String = ""

            Do
                ProgressBar1.Maximum = ListaQ.Count - 2
                Countnmax = Countnmax + 1
                CountRipP = 0
                For j As Integer = 0 To ListaQ.Count - 2
                    Quaternamax = ListaQ(j)
                    ' snap counts equal adjacent pairs in the sorted copy, so a run has snap + 1
                    ' copies. For A,B,B,B,C: snap becomes 1 at j=1 and 2 at j=2, then resets at
                    ' j=3, so B is reported as "Sortito(3)". Blanked entries never start a run.
                    If Quaternamax <> "" And Quaternamax = ListaQ(j + 1) Then
                        snap = snap + 1
                    Else
                        snap = 0
                    End If

                    ' Because of the strict ">", a tie keeps the run that comes first in sort
                    ' order. If nothing repeats, Quaternamax1 stays empty and so does the label.
                    If snap > CountRipP Then
                        CountRipP = snap
                        If Countnmax = 1 Then
                            Quaternamax1 = Quaternamax + "  Sortito(" & snap + 1 & ") "
                            Quatern1 = Quaternamax
                        End If
                        If Countnmax = 2 Then

                        End If
                        If Countnmax = 3 Then

                        End If

                    End If
                    ProgressBar1.Value = j
                Next

                Select Case Countnmax
                    Case 1
                        For i As Integer = 0 To ListaQ.Count - 1
                            If ListaQ(i) = Quatern1 Then
                                ListaQ(i) = ""
                            End If
                        Next
                    Case 2
                    Case 3
                    Case Is > 3
                End Select
            Loop Until Countnmax >= 1

            LablEvideziaQpu.Text = Quaternamax1
        End If

        LabelAvvisi.Text = " Ok Visualizzazione completata. "
        System.Windows.Forms.Application.DoEvents()


    End Sub



    Private Sub ButtonRigenera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRigenera.Click
        ' Consenso is only set by ButtonVisualizza_Click. The click resets Passo to 0 and marks
        ' the button gold before starting CercaParametri.
        If Consenso Then
            Consenso2 = True
            Consenso3 = True
            Passo = 0
            ButtonRigenera.BackColor = Color.Gold
            Call CercaParametri()
        End If
    End Sub

    Private Sub ButtonMen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMen1.Click

        Dim N As Integer
        ' The assignments rely on implicit conversion between the text and Integer. The limits
        ' hold the value between 2 and 20 when it starts in that range.
        N = TextBoxNrepliche.Text
        If N > 2 Then
            N = N - 1
            TextBoxNrepliche.Text = N
        End If

    End Sub

    Private Sub ButtonPiù1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPiù1.Click
        Dim N As Integer
        N = TextBoxNrepliche.Text
        If N < 20 Then
            N = N + 1
            TextBoxNrepliche.Text = N
        End If

    End Sub

    Private Sub ButtonAppunti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAppunti.Click
        Appunti.Show()
    End Sub

    Private Sub TextBoxLimitePT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxLimitePT.Click

        Dim LimitePT As Integer
        ' Val returns 0 for empty, cancelled or non-numeric input. The Max/Min clamp turns any
        ' out-of-range value into -1 or 50000001, which the check below rejects, and it keeps the
        ' Integer assignment from overflowing.
        LimitePT = Math.Max(-1, Math.Min(50000001, Val(InputBox("Inserisci il Limite del Punteggio Totale", "Inserisci Limite"))))
        If Not IsNumeric(LimitePT) Or LimitePT < 100 Or LimitePT > 50000000 Then
            MsgBox("Devi inserire un numero Valido, da 100 a 50000000", vbInformation, "Parametro errato")
            Exit Sub
        End If
        TextBoxLimitePT.Text = LimitePT

    End Sub


    Private Sub ButtonVisAmbi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVisAmbi.Click

        If CheckBox3.Checked = False Then ListBoxAmbi.Items.Clear()

        If ListBoxAmbi.Items.Count < 1 And CheckBox3.Checked = True Then
            Dim snap As Integer = 0
            Dim CountTotAmbi As Integer = 0
            ' The check scan below only starts from about the first fifth of LstBoxAmbi; with 101
            ' entries, (101 - 1) / 5 = 20 and i runs 0 to 20.
            Dim totDati As Integer = (LstBoxAmbi.Count - 1) / 5
            Dim Quaterna As String = ""
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = totDati
            Dim Quatern1 As String
            Dim Quatern2 As String
            Dim Quatern3 As String
            Dim tsu As Integer
            Dim ListaQ As List(Of String)
            Dim CountnmaxTot As Integer
            Dim Countnmax As Short
            Dim CountQ As Short
            Dim N1, N2, N3 As String
            Dim Quaternamax As String = ""
            Dim Quatern4 As String = ""

            ' tsu scales the score limit into a repeat threshold. A limit of 50000 gives 130, and
            ' 1000000 gives 2600.
            tsu = CLng(TextBoxLimitePT.Text) * 130 / 50000

            LabelAvvisi.Text = " Per favore attendi, sto cercando gli Ambi più ripetuti. "
            System.Windows.Forms.Application.DoEvents()

            ListaQ = New List(Of String)
            ListaQ = LstBoxAmbi.ToList()
            ListaQ.Sort()
            snap = 0
            Countnmax = 15
            CountQ = 0
            CountnmaxTot = 0

            ' Each of the 15 passes finds the longest run of equal neighbours in the sorted copy
            ' and then blanks every copy of that entry, so the next pass finds the next most
            ' repeated one. Only the first three winners are kept in N1 to N3 for the final
            ' message.
            Do
                ProgressBar1.Maximum = ListaQ.Count - 2
                ' Countnmax counts down from 15 and is shown as progress only; the loop ends on
                ' CountQ.
                LblCount.Text = CInt(Countnmax)
                Application.DoEvents()
                CountQ = CountQ + 1
                CountnmaxTot = 0
                For j As Integer = 0 To ListaQ.Count - 2
                    Quaternamax = ListaQ(j)
                    If Quaternamax <> "" And Quaternamax = ListaQ(j + 1) Then
                        snap = snap + 1
                    Else
                        snap = 0
                    End If

                    If snap > CountnmaxTot Then
                        CountnmaxTot = snap
                        If CountQ = 1 Then
                            N1 = Quaternamax + "  Sortito(" & snap + 1 & ") "
                            Quatern1 = Quaternamax
                        End If
                        If CountQ = 2 Then
                            N2 = Quaternamax + "  Sortito(" & snap + 1 & ") "
                            Quatern2 = Quaternamax
                        End If
                        If CountQ = 3 Then
                            N3 = Quaternamax + "  Sortito(" & snap + 1 & ") "
                            Quatern3 = Quaternamax
                        End If
                        ' Each of the 15 passes overwrites its own slot (0 to 14) every time it
                        ' finds a longer run, so ArrayAmbiPU needs at least 15 elements. The count
                        ' shown is the number of occurrences, the run plus one.
                        ArrayAmbiPU(CountQ - 1) = Quaternamax + "  Sortito(" & snap + 1 & ") "
                        Quatern4 = Quaternamax
                    End If

                    ProgressBar1.Value = j
                Next
                ' snap is reset between passes so that a run at the end of one pass does not carry
                ' into the next pass or into the count loop below.
                snap = 0

                Select Case CountQ
                    Case 1
                        For i As Integer = 0 To ListaQ.Count - 1
                            If ListaQ(i) = Quatern1 Then
                                ListaQ(i) = ""
                            End If
                        Next
                    Case 2
                        For i As Integer = 0 To ListaQ.Count - 1
                            If ListaQ(i) = Quatern2 Then
                                ListaQ(i) = ""
                            End If
                        Next
                    Case 3
                        For i As Integer = 0 To ListaQ.Count - 1
                            If ListaQ(i) = Quatern3 Then
                                ListaQ(i) = ""
                            End If
                        Next
                    Case Is > 3
                        For i As Integer = 0 To ListaQ.Count - 1
                            If ListaQ(i) = Quatern4 Then
                                ListaQ(i) = ""
                            End If
                        Next
                End Select
                Countnmax = Countnmax - 1

            Loop Until CountQ >= 15
            LblCount.Text = ""
            ' After the loop, CountnmaxTot is the run length from the fifteenth pass. With tsu 130
            ' and a run of 200, the excess is 70 and tsu becomes 130 + CInt(70 / 1.3) = 130 + 54 =
            ' 184. A positive run below tsu replaces tsu, and a zero run leaves it as it is.
            If CountnmaxTot > tsu Then
                CountnmaxTot = CountnmaxTot - tsu
                tsu = tsu + CInt(CountnmaxTot / 1.3)
            ElseIf CountnmaxTot < tsu And CountnmaxTot > 0 Then
                tsu = CountnmaxTot
            End If

            ProgressBar1.Value = 0
            ProgressBar1.Maximum = totDati

            For i As Integer = 0 To totDati
                Quaterna = ""
                Quaterna = LstBoxAmbi(i)
                For j = i + 1 To LstBoxAmbi.Count - 1
                    If LstBoxAmbi(i) = LstBoxAmbi(j) Then
                        snap = snap + 1
                    End If
                Next
                ' An entry is listed when it has more than tsu copies after position i. Listing
                ' stops at ten distinct entries.
                If snap > tsu And Not (ListBoxAmbi.Items.Contains(Quaterna)) Then
                    ListBoxAmbi.Items.Add(Quaterna)
                    CountTotAmbi = CountTotAmbi + 1
                End If
                snap = 0
                If CountTotAmbi = 10 Then
                    ProgressBar1.Value = totDati
                    Exit For
                End If
                ProgressBar1.Value = i
                Application.DoEvents()
            Next

            LabelAvvisi.Text = " Ok la ricerca degli ambi più usciti è terminata. "
            System.Windows.Forms.Application.DoEvents()
            ' Sleep blocks the UI thread for three seconds, so the completion notice stays visible
            ' before the label is replaced by the top three Ambi.
            Threading.Thread.Sleep(3000)
            LabelAvvisi.Text = " Ambi  +  usciti= " & N1 & N2 & N3

        End If

    End Sub


    Private Sub ButtonVerifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVerifica.Click
        Call Verifica()
    End Sub

    Private Sub Verifica()
        Dim terra As Integer = 0
        Dim n1, n2, n3, n4, NR As Integer
        Dim ncicli As Integer
        Dim VetT(3) As Integer
        Dim VetT2(3) As Integer
        Dim VetT3(3) As Integer
        Dim VetT4(3) As Integer
        Dim VetT5(3) As Integer
        Dim mat1(4, 5) As Integer

        ncicli = 4
        NR = 5
        For j As Integer = 1 To ncicli
            For i As Integer = 1 To NR
                ' An empty or non-numeric entry gives 0 and cancels the whole input. Values above
                ' 90 clamp to 91 and negatives to -1, and both fail the range check below.
                terra = Math.Max(-1, Math.Min(91, Val(InputBox("Inserire Numero in posizione " & i & " della combinazione " & j & " in esame :", "Inserisci Numero"))))
                If terra = 0 Then
                    MsgBox("Devi inserire un numero da 1 a 90, (Annullo)", vbInformation, "Parametro errato")
                    Exit Sub
                End If
                If Not IsNumeric(terra) Or terra < 1 Or terra > 90 Then
                    ' Decrementing the loop variable repeats the same position after an invalid
                    ' entry.
                    i = i - 1
                    MsgBox("Devi inserire un numero da 1 a 90 ", vbInformation, "Parametro errato")
                Else
                    mat1(j, i) = terra
                End If
            Next
        Next
        ' mat1 is used from index 1. Each loop copies one column (one position across the four
        ' combinations) into a zero-based four-element vector for FnzDC.
        For i As Integer = 1 To ncicli
            VetT(i - 1) = mat1(i, 1)
        Next
        For i As Integer = 1 To ncicli
            VetT2(i - 1) = mat1(i, 2)
        Next
        For i As Integer = 1 To ncicli
            VetT3(i - 1) = mat1(i, 3)
        Next
        For i As Integer = 1 To ncicli
            VetT4(i - 1) = mat1(i, 4)
        Next
        For i As Integer = 1 To ncicli
            VetT5(i - 1) = mat1(i, 5)
        Next

        VSort(VetT, 4)
        VSort(VetT2, 4)
        VSort(VetT3, 4)
        VSort(VetT4, 4)
        VSort(VetT5, 4)

        n1 = 0
        n2 = 0
        n3 = 0
        n4 = 0
        Dim n5 As Integer = 0
        n1 = FnzDC(VetT)
        n2 = FnzDC(VetT2)
        n3 = FnzDC(VetT3)
        n4 = FnzDC(VetT4)
        n5 = FnzDC(VetT5)

        MsgBox("SommeCiclometriche =  " & n1 & " " & n2 & " " & n3 & " " & n4 & " " & n5 & " ", vbInformation, "Risultati")

    End Sub

    ''' <summary>
    ''' Needs four values. Each gap over 45 is folded to 90 minus the gap, as on a circle of 90
    ''' numbers. For 5, 20, 60, 88: the outer gap 83 becomes 7, and the inner gaps are 15, 40 and
    ''' 28, so the result is 90.
    ''' </summary>
    Function FnzDC(ByVal VTst() As Integer) As Integer
        Dim iD As Integer = 0
        Dim na As Integer = 0
        Dim nb As Integer = 0
        Dim nc As Integer = 0
        Dim nd As Integer = 0
        iD = VTst(3) - VTst(0)
        If iD > 45 Then iD = 90 - iD
        na = VTst(1) - VTst(0)
        If na > 45 Then na = 90 - na
        nb = VTst(2) - VTst(1)
        If nb > 45 Then nb = 90 - nb
        nc = VTst(3) - VTst(2)
        If nc > 45 Then nc = 90 - nc

        nd = iD + na + nb + nc

        FnzDC = nd

    End Function


    Private Sub ButtonTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTest.Click
        TestSomma90.Show()
    End Sub

    Private Sub Button90n_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button90n.Click
        ' The list is cleared first so that repeated clicks do not append duplicates. The
        ' statistics list view is hidden because only the 90-number list is shown.
        TabStatistiche.ListBoxN90.Items.Clear()
        For Each vN As String In ListaNpiuUsciti
            TabStatistiche.ListBoxN90.Items.Add(vN)
        Next
        TabStatistiche.Text = " Lista sortite dei 90 numeri "
        TabStatistiche.ListViewStat.Visible = False
        TabStatistiche.Show()
    End Sub

    Function RitornaNomeRuota(ByVal Ruota As String) As String

        Dim NomeRuota As String = ""
        ' Codes that do not match any case return an empty string; "." is the only code that marks
        ' a missing wheel.
        Select Case Ruota
            Case "BA"
                NomeRuota = "Bari"
            Case "CA"
                NomeRuota = "Cagliari"
            Case "FI"
                NomeRuota = "Firenze"
            Case "GE"
                NomeRuota = "Genova"
            Case "MI"
                NomeRuota = "Milano"
            Case "NA"
                NomeRuota = "Napoli"
            Case "PA"
                NomeRuota = "Palermo"
            Case "RM"
                NomeRuota = "Roma"
            Case "TO"
                NomeRuota = "Torino"
            Case "VE"
                NomeRuota = "Venezia"
            Case "RN"
                NomeRuota = "Nazionale"
            Case "."
                NomeRuota = "Non inserita"
        End Select

        Return NomeRuota
    End Function

    Private Function FreqRitardo(ByVal nscelto As Integer)
        Dim DataAnlisi As String
        Dim RuotaScelta As String
        Dim Nok As Short
        Dim ritornoS As String
        Dim f As Integer
        Dim rit As Integer

        DataAnlisi = TextBoxDataEstrazione.Text
        RuotaScelta = Label3Ruota.Text
        Nok = 0
        ritornoS = " "
        ' When CbxStatistiche is not checked, no statistics are computed and the result is a
        ' single space.
        If CbxStatistiche.Checked Then
            Call StatFrequenze(RuotaScelta, DataAnlisi)
            Call StatRitardi(RuotaScelta, DataAnlisi)
            Nok = 0
            ' Nok is a 1-based position, so nscelto selects the matching entry: "f" means a
            ' frequency above 1.
            For Each f In Frequenza90Numeri
                Nok = Nok + 1
                If nscelto = Nok And f > 1 Then ritornoS = "f"
            Next
            Nok = 0
            For Each rit In Ritardi90Numeri
                Nok = Nok + 1
                ' This check runs after the frequency check, so a delay above 25 replaces "f" with
                ' "r".
                If nscelto = Nok And rit > 25 Then ritornoS = "r"
            Next
        End If
        Return ritornoS
    End Function

End Class
