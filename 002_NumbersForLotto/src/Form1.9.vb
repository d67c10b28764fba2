' Runs three searches for numbers to play on the wheel and date the user has chosen, and writes
' each result as a report in TB_Esiti. MetodoX ranks the numbers twice from Num90StatNspia,
' reading it right after StatisticheNscelti and again after StatNumeriSpia2. It keeps the numbers
' that both rankings share with the statistics list, and it can repeat the same work on the other
' wheels over seven draws. LeMigliori scores random five-number sets. The simulation builds a
' virtual archive and scores the numbers that follow sequences matching the last three real draws.
' Several results stay in form fields for other handlers: listaMetodoX and lstNumScelti2 for
' BtnRisultati, ArrayCinqPU2 and the virtual archive for Click and Go, and Pausa for the stop
' button.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub BtnMetodoX_Click(sender As Object, e As EventArgs) Handles BtnMetodoX.Click

        Dim DtaEstra As String = TextBoxDataEstrazione.Text
        Dim Ruotabase As String = Label3Ruota.Text
        Dim noRuotabase As String = RitornaNomeRuota(Ruotabase)
        ' Mtdo is a form field, and BtnRisultati later passes it to ContaRisultati2 as the method
        ' name. The code also sets Cariche to False here.
        Mtdo = "MetodoX"
        Cariche = False

        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text = "          Programma Numbers_for_Lotto_" & NumeroVersione & " per il gioco del Lotto, by Zefiro "
        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text &= "  Oggi in data : " & My.Computer.Clock.LocalTime.ToLongDateString & "  alle Ore  " & My.Computer.Clock.LocalTime.ToLongTimeString
        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text &= "  Per la Ruota di________ " & noRuotabase & " ___________ "
        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text &= "  Dall'ultima estrazione del____  " & DtaEstra & " ____"
        TB_Esiti.Text &= vbNewLine

        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text &= " Ricerca numerica col MetodoX:"
        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text &= vbNewLine

        ' The date box still holding its placeholder text, or a wheel code with no name, means no
        ' wheel has been chosen yet. The header is already written by this point, so the warning
        ' appears under it.
        If DtaEstra = "Anno/Mese/Giorno" Or noRuotabase = "" Then
            TB_Esiti.Text &= " Non hai ancora scelto la Ruota !  ========>>>>>>> "
            Exit Sub
        End If
        ProgressBar1.Maximum = 100
        Dim massimo As Integer
        Dim lstNstatistica As New List(Of Integer)
        Dim val As Integer
        Dim indice As Integer
        Dim ValTemp As Integer
        Dim qAA As Integer


        ' The first of three lists to intersect. StatisticheNscelti gets Nothing for its array
        ' here, while TrovaNumerieRuote passes each wheel's draw.
        lstNstatistica = StatisticheNscelti(Ruotabase, DtaEstra, Nothing)

        ProgressBar1.Value = 25

        BtnRisultati.Visible = False
        Application.DoEvents()
        lstNumScelti.Clear()
        massimo = 0
        indice = 0
        ValTemp = 0
        ' Each pass picks the highest score in Num90StatNspia that is not already chosen and
        ' stores its 1-based position as the number. The strict comparison means ties go to the
        ' lower number and a zero score is never picked. For example, scores {0, 7, 7, 3} give 2,
        ' 3 and 4, in that order. The list ends up in falling-score order and can hold fewer than
        ' 40 numbers.
        For qAA = 1 To 40
            massimo = 0
            indice = 0
            ValTemp = 0
            For Each val In Num90StatNspia
                indice += 1
                If val > massimo And Not lstNumScelti.Contains(indice) Then
                    massimo = val
                    ValTemp = indice
                End If
            Next
            If ValTemp > 0 Then
                lstNumScelti.Add(ValTemp)
            End If
        Next
        Application.DoEvents()

        ProgressBar1.Value = 50
        ' The second ranking repeats the same selection on Num90StatNspia as it stands after
        ' StatNumeriSpia2 runs with the VettComb3 and VettComb2 arrays.
        StatNumeriSpia2(VettComb3, VettComb2, Ruotabase, DtaEstra)
        lstNumScelti2.Clear()
        Application.DoEvents()
        For qAA = 1 To 40
            massimo = 0
            indice = 0
            ValTemp = 0
            For Each val In Num90StatNspia
                indice += 1
                If val > massimo And Not lstNumScelti2.Contains(indice) Then
                    massimo = val
                    ValTemp = indice
                End If
            Next
            If ValTemp > 0 Then
                lstNumScelti2.Add(ValTemp)
            End If
        Next
        TB_Esiti.Text &= "nStat: " & lstNstatistica.Count & Environment.NewLine & Environment.NewLine
        TB_Esiti.Text &= " I numeri selezionati sono:"
        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text &= vbNewLine
        Application.DoEvents()
        ProgressBar1.Value = 75
        Dim A As Integer
        Dim d As Integer
        Dim e2 As Integer
        Dim f As Integer
        listaMetodoX.Clear()
        ' A is one more than the number of picks so far. The first loop stops at five picks (A
        ' reaches 6), and the later loops stop at ten in all. For example, if eight numbers are in
        ' all three lists, the first loop takes five of them in lstNumScelti order. The second
        ' loop then adds the other three in lstNumScelti2 order, leaving A at 9.
        A = 1
        For Each d In lstNumScelti
            For Each e2 In lstNumScelti2
                For Each f In lstNstatistica
                    If d = e2 AndAlso d = f AndAlso A < 6 Then
                        A += 1
                        ' Each picked number is printed followed by the text FreqRitardo returns
                        ' for it.
                        TB_Esiti.Text = TB_Esiti.Text + ("  " & d & FreqRitardo(d))
                        listaMetodoX.Add(d)
                    End If
                Next
            Next
        Next
        ' This loop tests the same three-way match but walks lstNumScelti2 first. The Contains
        ' test keeps the numbers from the first loop out.
        For Each T As Integer In lstNumScelti2
            For Each U As Integer In lstNumScelti
                For Each V As Integer In lstNstatistica
                    If T = U AndAlso T = V AndAlso A < 11 AndAlso Not listaMetodoX.Contains(T) Then
                        A += 1
                        TB_Esiti.Text = TB_Esiti.Text + ("  " & T & FreqRitardo(T))
                        listaMetodoX.Add(T)
                    End If
                Next
            Next
        Next

        ' This loop walks lstNstatistica first, under the same cap of ten and the same duplicate
        ' test.
        For Each W As Integer In lstNstatistica
            For Each X As Integer In lstNumScelti2
                For Each Y As Integer In lstNumScelti
                    If W = X AndAlso W = Y AndAlso A < 11 AndAlso Not listaMetodoX.Contains(W) Then
                        A += 1
                        TB_Esiti.Text = TB_Esiti.Text + ("  " & W & FreqRitardo(W))
                        listaMetodoX.Add(W)
                    End If
                Next
            Next
        Next
        ProgressBar1.Value = 100
        ' With a single number found, no total is printed and BtnRisultati stays hidden.
        If listaMetodoX.Count > 1 Then
            TB_Esiti.Text &= vbNewLine
            TB_Esiti.Text &= vbNewLine
            TB_Esiti.Text &= "  Totale numeri trovati: " & listaMetodoX.Count
            TB_Esiti.Text &= vbNewLine
            TB_Esiti.Text &= vbNewLine

            ImmettiNumeroT(Ruotabase, listaMetodoX.Count)

            If CbxMetX.Checked Then
                ' TrovaNumerieRuote reuses lstNumScelti and lstNumScelti2. Afterwards they hold
                ' the lists of the last wheel and date it processed, not the ones built above.
                TrovaNumerieRuote(Ruotabase, DtaEstra, listaMetodoX)
            End If

            BtnRisultati.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' For the chosen date and the six draws before it, ranks the numbers of each wheel the same
    ''' way MetodoX does, capped at 30 numbers per ranking. It records which numbers from
    ''' listaMasterX turn up on each wheel, counts how often each number comes out, and counts how
    ''' often each pair of numbers comes out together on the same wheel. The three dictionaries are
    ''' printed at the end.
    ''' </summary>
    Friend Sub TrovaNumerieRuote(Ruotabase As String, DtaEstra As String, listaMasterX As List(Of Integer))

        Dim Primer As Boolean
        Dim listaCalL As New List(Of Integer)
        Dim DictAMBI As New Dictionary(Of String, Integer)
        DictRuoteNumeri.Clear()
        DictAbbRuoteNumeriNS.Clear()

        Dim VettRN As String() = {"BA", "CA", "FI", "GE", "MI", "NA", "PA", "RM", "TO", "VE", "RN"}

        Dim VetBa As Integer()
        Dim VetBac As Integer()

        Dim posRNAA As Integer

        Dim ValC As String

        Dim PosUltima As Integer
        Dim Poscombio As Integer


        PosUltima = 0
        Poscombio = 0
        posRNAA = 0


        ' Finds the first archive entry whose wheel is RN and whose date is DtaEstra. Its 0-based
        ' index becomes PosUltima. If there is no such entry, PosUltima stays 0 and the guard
        ' below leaves the method.
        For Each Ruota As String In RuoteArchivio
            posRNAA += 1
            If Ruota = "RN" And DtaEstra = DataArchivio(posRNAA - 1) Then
                PosUltima = posRNAA - 1
                GoTo uscita
            End If
        Next
uscita:
        ' Poscombio starts at PosUltima and drops by 11 before each date is processed, so the
        ' first date already uses PosUltima − 11.
        Poscombio = PosUltima
        Dim DtArra As String() = {"", "", "", "", "", "", ""}
        Dim posArr As Integer = 0

        Dim NucD As Integer

        ' Six steps of 11 back from PosUltima must stay at index 0 or above. With fewer than 66
        ' earlier entries, nothing is printed at all.
        If PosUltima < 11 * 6 Then
            Exit Sub
        End If
        ' This loop yields seven indices. For example, PosUltima 120 gives 120, 109, 98, 87, 76,
        ' 65 and 54, and DtArra(0) is the chosen date.
        For NucD = PosUltima To PosUltima - (11 * 6) Step -11
            DtArra(posArr) = DataArchivio(NucD)
            posArr += 1
        Next

        For Each ValC In DtArra

            ' The maximum of 7700 is 7 dates × 11 wheels × 100 steps. Skipping the base wheel on
            ' the chosen date ends the bar at 7600.
            ProgressBar1.Maximum = 7700

            listaCalL.Clear()
            Poscombio -= 11
            ReDim VetBa(4)
            ReDim VetBac(4)
            For Each RuotV In VettRN

                ' The base wheel is left out only for the chosen date. On the six earlier dates it
                ' is compared like any other wheel.
                If RuotV = Ruotabase AndAlso ValC = DtaEstra Then
                    Continue For

                End If
                ' PosUltima stays the same for all seven dates, while Poscombio moves back one
                ' draw per date.
                VetBa = funReturnArray(RuotV, ValC, PosUltima)
                VetBac = funReturnArray2(RuotV, ValC, Poscombio)

                Dim VettCom As List(Of Integer)
                VettCom = New List(Of Integer)
                VettCom = StatisticheNscelti(RuotV, ValC, VetBa)
                Application.DoEvents()
                Dim massimo As Integer
                Dim val As Integer
                Dim indice As Integer
                Dim ValTemp As Integer
                Dim qAA As Integer


                lstNumScelti.Clear()
                massimo = 0
                indice = 0
                ValTemp = 0
                ' This ranking uses the same max-first selection as MetodoX, capped at 30, with
                ' ties going to the lower number and zero scores skipped.
                For qAA = 1 To 30
                    massimo = 0
                    indice = 0
                    ValTemp = 0
                    For Each val In Num90StatNspia
                        indice += 1
                        If val > massimo And Not lstNumScelti.Contains(indice) Then
                            massimo = val
                            ValTemp = indice
                        End If
                    Next
                    If ValTemp > 0 Then
                        lstNumScelti.Add(ValTemp)
                    End If
                Next
                Application.DoEvents()


                StatNumeriSpia2(VetBa, VetBac, RuotV, ValC)


                lstNumScelti2.Clear()
                Application.DoEvents()
                For qAA = 1 To 30
                    massimo = 0
                    indice = 0
                    ValTemp = 0
                    For Each val In Num90StatNspia
                        indice += 1
                        If val > massimo And Not lstNumScelti2.Contains(indice) Then
                            massimo = val
                            ValTemp = indice
                        End If
                    Next
                    If ValTemp > 0 Then
                        lstNumScelti2.Add(ValTemp)
                    End If
                Next

                Dim A As Integer
                Dim d As Integer
                Dim e As Integer
                Dim f As Integer
                Dim g As Integer

                ' Fills listaCalL with up to five, then up to ten, numbers found in both rankings
                ' and in VettCom, in the same way MetodoX fills listaMetodoX.
                A = 1
                For Each d In lstNumScelti
                    For Each e In lstNumScelti2
                        For Each f In VettCom
                            If d = e AndAlso d = f AndAlso A < 6 Then
                                A += 1
                                listaCalL.Add(d)
                            End If
                        Next
                    Next
                Next
                Primer = False
                For Each g In lstNumScelti2
                    For Each h In lstNumScelti
                        For Each i In VettCom
                            If g = h AndAlso g = i AndAlso A < 11 AndAlso Not listaCalL.Contains(g) Then
                                A += 1
                                listaCalL.Add(g)
                            End If
                        Next
                    Next
                    ' Only on the chosen date, every number in the second ranking that is also in
                    ' listaMasterX is added to that wheel's entry. These numbers need not be in
                    ' VettCom. The entry looks like "[g1-g2-" in lstNumScelti2 order.
                    For Each lstFM As Integer In listaMasterX
                        If g = lstFM AndAlso ValC = DtaEstra Then
                            Primer = True
                            If Not DictAbbRuoteNumeriNS.ContainsKey(RuotV) Then
                                DictAbbRuoteNumeriNS.Add(RuotV, "[" & g & "-")
                            Else
                                DictAbbRuoteNumeriNS(RuotV) &= g & "-"
                            End If
                        End If
                    Next
                Next
                ' Each wheel is visited once per date, so the chosen date gives each wheel at most
                ' one bracketed group.
                If Primer AndAlso ValC = DtaEstra Then
                    DictAbbRuoteNumeriNS(RuotV) &= "]"
                End If
                Primer = False
                ' Each date adds one group per wheel, newest date first, and every date that finds
                ' the key ends with "#". For example, 12 and 45 on the first date, nothing on the
                ' second and 7 on the third give "[12-45-]##[7-]#".
                For Each NumeroV As Integer In listaCalL
                    For Each lstFM As Integer In listaMasterX
                        If NumeroV = lstFM Then
                            If Primer = False AndAlso DictRuoteNumeri.ContainsKey(RuotV) Then
                                DictRuoteNumeri(RuotV) &= "["
                            End If
                            Primer = True
                            If Not DictRuoteNumeri.ContainsKey(RuotV) Then
                                DictRuoteNumeri.Add(RuotV, "[" & NumeroV & "-")
                                ' The key "n = " is the text printed later under "Sortite di ogni
                                ' numero". It counts one for each date and wheel whose listaCalL
                                ' contains n.
                                If Not DictAMBI.ContainsKey(NumeroV & " = ") Then
                                    DictAMBI.Add(NumeroV & " = ", 1)
                                Else
                                    DictAMBI(NumeroV & " = ") += 1
                                End If
                            Else
                                DictRuoteNumeri(RuotV) &= NumeroV & "-"
                                If Not DictAMBI.ContainsKey(NumeroV & " = ") Then
                                    DictAMBI.Add(NumeroV & " = ", 1)
                                Else
                                    DictAMBI(NumeroV & " = ") += 1
                                End If
                            End If
                            ' The Exit For stops after the first match, so a number repeated in
                            ' listaMasterX is recorded only once.
                            Exit For
                        End If
                    Next
                Next
                If Primer Then
                    DictRuoteNumeri(RuotV) &= "]"
                End If
                ' The "#" is added whenever the wheel already has an entry, even when this date
                ' found nothing. This keeps one mark per date.
                If DictRuoteNumeri.ContainsKey(RuotV) Then
                    DictRuoteNumeri(RuotV) &= "#"
                End If
                listaCalL.Clear()

                ProgressBar1.Value += 100
            Next

        Next
        ' The three sections list the dictionaries in key insertion order, which is the order in
        ' which wheels and numbers were first met.
        TB_Esiti.Text &= " Abbinamenti con le altre Ruote da nSpia: " & Environment.NewLine
        For Each KNA As String In DictAbbRuoteNumeriNS.Keys
            TB_Esiti.Text &= "  " & KNA & " " & DictAbbRuoteNumeriNS(KNA)
            TB_Esiti.Text &= vbNewLine

        Next
        TB_Esiti.Text &= " Confronti con le altre Ruote: " & Environment.NewLine
        For Each KNC As String In DictRuoteNumeri.Keys
            TB_Esiti.Text &= "  " & KNC & " " & DictRuoteNumeri(KNC)
            TB_Esiti.Text &= vbNewLine

        Next
        TB_Esiti.Text &= " Sortite di ogni numero: " & Environment.NewLine
        For Each KNC As String In DictAMBI.Keys
            TB_Esiti.Text &= "  " & KNC & " " & DictAMBI(KNC)
            TB_Esiti.Text &= vbNewLine

        Next


        TB_Esiti.Text &= " Sortite degli ambi: " & Environment.NewLine
        ' VettRN is reused here to hold the bracket and date marks that are stripped before
        ' splitting.
        VettRN = {"[", "]", "#"}
        Dim DictNumT As New Dictionary(Of String, Integer)
        For Each kuca As String In DictRuoteNumeri.Values

            For ik = 0 To VettRN.Length - 1
                kuca = Replace(kuca, VettRN(ik), "")
            Next
            Dim vvCom As String() = kuca.Split(New Char() {"-"c})
            Dim kucacV() As Integer
            ' ReDim with vvCom.Length gives one more slot than there are pieces. Empty pieces and
            ' the extra slot stay 0. For example, "12-45-7-" gives {12, 45, 7, 0, 0}.
            ReDim kucacV(vvCom.Length)
            For ikI = 0 To vvCom.Length - 1
                If vvCom(ikI) = "" Then
                    Continue For
                End If
                ' Each piece is converted from String to Integer implicitly.
                kucacV(ikI) = vvCom(ikI)
            Next
            ' After sorting, the zeros come first and each pair key has its smaller number first.
            ' For example, {0, 0, 7, 12, 45} gives "7 12", "7 45" and "12 45".
            Array.Sort(Of Integer)(kucacV)
            For ikI = 0 To kucacV.Length - 1
                For ikE As Integer = ikI + 1 To kucacV.Length - 1
                    If kucacV(ikI) <> 0 Then
                        If kucacV(ikE) <> 0 Then
                            ' The same number can come out on several dates of one wheel. Equal
                            ' values are never paired. A number repeated this way counts its pairs
                            ' once for each copy.
                            If kucacV(ikI) = kucacV(ikE) Then
                                Continue For
                            End If
                            If Not DictNumT.ContainsKey(kucacV(ikI) & " " & kucacV(ikE)) Then
                                DictNumT.Add(kucacV(ikI) & " " & kucacV(ikE), 1)
                            Else
                                DictNumT(kucacV(ikI) & " " & kucacV(ikE)) += 1
                            End If
                        End If
                    End If
                Next
            Next
        Next
        ' TotAmbi counts distinct pairs, that is keys, not the sum of their counts.
        Dim TotAmbi As Integer = 0
        For Each kucaa As String In DictNumT.Keys
            TB_Esiti.Text &= "  [" & kucaa & "]  = " & DictNumT(kucaa)
            TB_Esiti.Text &= vbNewLine
            TotAmbi += 1
        Next
        TB_Esiti.Text &= vbNewLine
        TB_Esiti.Text &= " Totale Ambi trovati: " & TotAmbi & Environment.NewLine

    End Sub

    Private Sub BtnRisultati_Click(sender As Object, e As EventArgs) Handles BtnRisultati.Click
        Dim DtaEstra As String = TextBoxDataEstrazione.Text
        Dim Ruotabase As String = Label3Ruota.Text
        Dim Mtdo_ As String = Mtdo
        ' listaMetodoX comes first. lstNumScelti2 is used only when MetodoX found nothing. The
        ' True or False flag tells ContaRisultati2 which of the two it got. The list is cleared
        ' after use, so the same result is not counted twice.
        If listaMetodoX.Count > 0 Then
            ContaRisultati2(Mtdo_, Ruotabase, DtaEstra, listaMetodoX.Count, listaMetodoX, True)
            listaMetodoX.Clear()
        ElseIf lstNumScelti2.Count > 0 Then
            ContaRisultati2(Mtdo_, Ruotabase, DtaEstra, lstNumScelti2.Count, lstNumScelti2, False)
            lstNumScelti2.Clear()
        End If
        BtnRisultati.Visible = False
        BtnMetodoX.Visible = True

    End Sub
    ''' <summary>
    ''' Double-clicking any one of the eleven wheel labels empties all of them.
    ''' </summary>
    Private Sub LblnT_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblVn.DoubleClick, LblTo.DoubleClick, LblRm.DoubleClick, LblPa.DoubleClick, LblNz.DoubleClick, LblNa.DoubleClick, LblMi.DoubleClick, LblGe.DoubleClick, LblFi.DoubleClick, LblCa.DoubleClick, LblBa.DoubleClick

        LblBa.Text = ""
        LblCa.Text = ""
        LblFi.Text = ""
        LblGe.Text = ""
        LblMi.Text = ""
        LblNa.Text = ""
        LblPa.Text = ""
        LblRm.Text = ""
        LblTo.Text = ""
        LblVn.Text = ""
        LblNz.Text = ""

    End Sub
    Friend Sub InizializzaV()
        LblBa.Text = ""
        LblCa.Text = ""
        LblFi.Text = ""
        LblGe.Text = ""
        LblMi.Text = ""
        LblNa.Text = ""
        LblPa.Text = ""
        LblRm.Text = ""
        LblTo.Text = ""
        LblVn.Text = ""
        LblNz.Text = ""
        BtnMetodoX.Visible = True
        Dim ValNu As Int16

        ' Whether ArrayCinqPU2 is cleared depends on element 0 alone. BtnLeMigliori fills the
        ' array from index 0, so element 0 is set whenever its cinquine are there.
        If ArrayCinqPU2(0) <> "" Then
            For ValNu = 0 To ArrayCinqPU2.Length - 1
                ArrayCinqPU2(ValNu) = Nothing
            Next
        End If
        ' Whether VirtNum90StatNspia is zeroed also depends only on its first element being
        ' non-zero.
        If VirtNum90StatNspia(0) = 0 Then
            Exit Sub
        End If
        Dim ValNb As Int16
        For ValNb = 0 To VirtNum90StatNspia.Length - 1
            VirtNum90StatNspia(ValNb) = 0
        Next
    End Sub

    ''' <summary>
    ''' Svuota l'archivio virtuale della simulazione e i punteggi ricavati da esso.
    ''' </summary>
    Friend Sub AzzeraArchivioVirtuale()
        ' The simulation calls this at the start of each run and again when the user stops it.
        ArchVirtPrimoEstr.Clear()
        ArchVirtSecondoEs.Clear()
        ArchVirtTerzoEstr.Clear()
        ArchVirtQuartoEst.Clear()
        ArchVirtQuintoEst.Clear()
        Array.Clear(VirtNum90StatNspia, 0, VirtNum90StatNspia.Length)
    End Sub

    ''' <summary>
    ''' Scrive in TB_Esiti i primi NupdowNum numeri con il punteggio più alto; a pari punteggio
    ''' vince il numero più basso, un punteggio 0 non viene mai scelto.
    ''' </summary>
    Friend Sub VisualizzaMiglioriN(ByVal Punteggi() As Long)
        Dim Scelti As New List(Of Integer)
        TB_Esiti.Text &= "  Dalla simulazione, i migliori " & NupdowNum.Value & " numeri :"
        TB_Esiti.Text &= vbCrLf & vbCrLf
        ' Each pass takes the highest score not yet chosen. Punteggi(n − 1) belongs to number n. A
        ' pass that finds no positive score adds nothing, but the blank line after every fifth
        ' pass is still written. For example, scores {0, 5, 9, 5} with NupdowNum 3 print 3, 2 and
        ' 4.
        For I As Integer = 1 To CInt(NupdowNum.Value)
            Dim indxMaxNum As Integer = 0
            Dim maxNum As Long = 0
            For n As Integer = 1 To Punteggi.Length
                If Punteggi(n - 1) > maxNum And Not Scelti.Contains(n) Then
                    maxNum = Punteggi(n - 1)
                    indxMaxNum = n
                End If
            Next
            If indxMaxNum > 0 Then
                Scelti.Add(indxMaxNum)
                TB_Esiti.Text &= "  " & indxMaxNum
            End If
            If I Mod 5 = 0 Then TB_Esiti.Text &= vbCrLf & vbCrLf
        Next
        TB_Esiti.Text &= vbCrLf
    End Sub

    ''' <summary>
    ''' LeMigliori: genera NumUpDownNumC cinquine con i numeri usciti nelle ultime NupD_Cicli × 18
    ''' estrazioni della ruota e tiene in ArrayCinqPU2 le NupDnCinquine con l'indice più alto.
    ''' L'indice di una cinquina è la somma di fIndiceConvenienza dei suoi cinque numeri, che
    ''' riassume numeri spia, ritardi e frequenze della ruota alla data scelta.
    ''' </summary>
    Private Sub BtnLeMigliori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLeMigliori.Click

        Dim Data = TextBoxDataEstrazione.Text
        Dim Ruota = Label3Ruota.Text
        If Not IntestaResoconto(Data, Ruota, "  Ricerca delle migliori " & NupDnCinquine.Value & " cinquine su " & NumUpDownNumC.Value & " generate :") Then Exit Sub

        Disabilita(sender.text, "")
        LabelAvvisi.Text = " Ricerca delle migliori cinquine... "
        Application.DoEvents()

        ' Riempie le statistiche della ruota alla data, e LstStatEstrazFreq90n con tutti i numeri
        ' usciti nelle ultime NupD_Cicli × 18 estrazioni: un numero uscito più volte vi compare
        ' più volte, e quindi viene scelto più spesso.
        StatisticheNscelti(Ruota, Data, Nothing)
        ' IndiceN(n) holds the index of number n + 1, so the sum below reads IndiceN(VetC(x) − 1).
        Dim IndiceN(89) As Double
        For n As Integer = 0 To 89
            IndiceN(n) = fIndiceConvenienza(n)
        Next

        Dim NumCinq As Integer = NupDnCinquine.Value
        Dim Migliori As New List(Of String)
        Dim IndiciMigliori As New List(Of Double)
        Dim rndCinq As New Random
        Dim VetC(4) As Integer
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = NumUpDownNumC.Value

        For k As Integer = 1 To NumUpDownNumC.Value
            For x As Integer = 0 To 4
                ' Random.Next excludes its upper bound, so any item of the list can be drawn.
                ' Taking one off x makes the Next of the loop draw the same slot again. The loop
                ' can only end if the list holds at least five different numbers.
                VetC(x) = LstStatEstrazFreq90n(rndCinq.Next(0, LstStatEstrazFreq90n.Count))
                ' Un numero già nella cinquina si estrae di nuovo.
                If Array.IndexOf(VetC, VetC(x), 0, x) >= 0 Then x -= 1
            Next
            ' The sum is taken before VSort, and its order does not matter. For example, indices
            ' of 1.2, 0.8, 2.0, 0.5 and 1.5 give 6.0.
            Dim Indice As Double = IndiceN(VetC(0) - 1) + IndiceN(VetC(1) - 1) + IndiceN(VetC(2) - 1) + IndiceN(VetC(3) - 1) + IndiceN(VetC(4) - 1)
            ' La lista resta in ordine di indice decrescente; a pari indice resta davanti la
            ' cinquina trovata prima, e una cinquina già tenuta non entra due volte.
            If Migliori.Count < NumCinq OrElse Indice > IndiciMigliori(NumCinq - 1) Then
                ' The set is sorted only once it qualifies. Building the text from the sorted
                ' numbers lets Contains find the same five numbers whatever order they were drawn
                ' in.
                VSort(VetC, 5)
                Dim Cinq As String = " " & VetC(0) & " " & VetC(1) & " " & VetC(2) & " " & VetC(3) & " " & VetC(4)
                If Not Migliori.Contains(Cinq) Then
                    Dim Pos As Integer = Migliori.Count
                    ' This walks back over the entries with a lower index. For example, with
                    ' indices {9.1, 8.0, 8.0}, a new 8.0 goes to position 3 and a new 8.5 to
                    ' position 1.
                    Do While Pos > 0 AndAlso Indice > IndiciMigliori(Pos - 1)
                        Pos -= 1
                    Loop
                    Migliori.Insert(Pos, Cinq)
                    IndiciMigliori.Insert(Pos, Indice)
                    ' At most one entry is inserted per draw, so removing the single one at
                    ' position NumCinq keeps the list at NumCinq entries.
                    If Migliori.Count > NumCinq Then
                        Migliori.RemoveAt(NumCinq)
                        IndiciMigliori.RemoveAt(NumCinq)
                    End If
                End If
            End If
            ' The bar and DoEvents are updated only every 10000 draws, and the bar then shows k
            ' directly, since its maximum is NumUpDownNumC.
            If k Mod 10000 = 0 Then
                ProgressBar1.Value = k
                Application.DoEvents()
            End If
        Next

        ' Click and Go stampa queste cinquine finché il cambio di data (InizializzaV) non le cancella.
        Array.Clear(ArrayCinqPU2, 0, ArrayCinqPU2.Length)
        TB_Esiti.Text &= "  LeMigliori cinquine: " & vbCrLf & vbCrLf
        For c As Integer = 0 To Migliori.Count - 1
            ' The entries are stored from index 0 in order of falling index. Click and Go and
            ' InizializzaV rely on this layout.
            ArrayCinqPU2(c) = Migliori(c)
            TB_Esiti.Text &= "     " & Migliori(c) & "     indice = " & Math.Round(IndiciMigliori(c), 3) & vbCrLf & vbCrLf
        Next
        ProgressBar1.Value = 0
        LabelAvvisi.Text = " Ricerca delle migliori cinquine conclusa. "
        Abilita(sender.text, "")

    End Sub

    ''' <summary>
    ''' Simulazione: genera l'archivio virtuale (ArchVirtPrimoEstr … ArchVirtQuintoEst) di
    ''' NumUpDownAV estrazioni con i numeri delle ultime NupD_Cicli × 18 estrazioni reali della
    ''' ruota, vi cerca le sequenze che ripetono le tre estrazioni reali (VettComb1x … VettComb3x)
    ''' e dà punti in VirtNum90StatNspia ai numeri dell'estrazione virtuale che le segue. Con
    ''' Cbx3Sim ripete NUDSim simulazioni e mostra solo i numeri scelti in tutte.
    ''' </summary>
    Private Sub BtnSimula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSimula.Click

        Dim Data = TextBoxDataEstrazione.Text
        Dim Ruota = Label3Ruota.Text
        If Not IntestaResoconto(Data, Ruota, "  Simulazione di " & NumUpDownAV.Value & " estrazioni dalle ultime " & NupD_Cicli.Value & " x 18 estrazioni reali :") Then Exit Sub

        Disabilita(sender.text, "")
        BtnStopSimula.Visible = True
        LabelAvvisi.Text = " Attendi, simulazione in corso... "
        Application.DoEvents()

        ' LstStatEstrazFreq90n: tutti i numeri delle ultime NupD_Cicli × 18 estrazioni della ruota;
        ' LstPrimoEstrRuota … LstQuintoEstRuota: quelli usciti in ciascuna posizione.
        FunStatFreq90n100C(Ruota, Data)

        ' These arrays hold the field lists themselves, so adding to ArchVirt(x) fills
        ' ArchVirtPrimoEstr through ArchVirtQuintoEst.
        Dim ListePos() As List(Of Integer) = {LstPrimoEstrRuota, LstSecondoEsRuota, LstTerzoEstrRuota, LstQuartoEstRuota, LstQuintoEstRuota}
        Dim ArchVirt() As List(Of Integer) = {ArchVirtPrimoEstr, ArchVirtSecondoEs, ArchVirtTerzoEstr, ArchVirtQuartoEst, ArchVirtQuintoEst}
        ' Terzultima, penultima e ultima estrazione reale nell'ordine di uscita (le copie x non
        ' sono ordinate), con le soglie NumUpDownCoE1 … 3 ("più di").
        Dim EstrReali As Integer()() = {VettComb1x, VettComb2x, VettComb3x}
        Dim Soglie() As Integer = {NumUpDownCoE1.Value, NumUpDownCoE2.Value, NumUpDownCoE3.Value}
        ' Nel riquadro le caselle stanno in ordine inverso: CBCorPosiz3 accanto alla soglia della
        ' terzultima, CBCorPosiz1 accanto a quella dell'ultima.
        Dim Posizionali() As Boolean = {CBCorPosiz3.Checked, CBCorPosiz2.Checked, CBCorPosiz1.Checked}
        Dim SogliaTot As Integer = NumUpDownTcNspia.Value
        ' In millesimi: NupDperc 50 dà 500, metà dei numeri dai numeri totali e metà dalla posizione.
        Dim Perc As Integer = RitornaPercentuale(NupDperc.Value)
        ' Without Cbx3Sim there is a single run, and its scores are printed directly through
        ' VisualizzaMiglioriN.
        Dim NumSim As Integer = 1
        If Cbx3Sim.Checked Then NumSim = NUDSim.Value
        Dim NrLoop As Long = 0
        Dim Fermata As Boolean = False
        Dim rndSim As New Random
        Dim VEstr(4) As Integer
        lstNumpiùSimulazioni.Clear()

        For Sim As Integer = 1 To NumSim

            AzzeraArchivioVirtuale()
            LblCount.Text = CStr(Sim)
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = NumUpDownAV.Value
            ' Conta i giri di estrazione, numeri ripetuti ed estratti di nuovo compresi.
            Dim Tentativi As Long = 0

            For NrEstr As Integer = 1 To NumUpDownAV.Value
                For x As Integer = 0 To 4
                    Tentativi += 1
                    ' Next(1, 1001) gives a value from 1 to 1000. With Perc 500, values 1 to 500
                    ' draw from the pool of all numbers and 501 to 1000 draw from the numbers that
                    ' came out in slot x.
                    If rndSim.Next(1, 1001) <= Perc Then
                        VEstr(x) = LstStatEstrazFreq90n(rndSim.Next(0, LstStatEstrazFreq90n.Count))
                    Else
                        VEstr(x) = ListePos(x)(rndSim.Next(0, ListePos(x).Count))
                    End If
                    ' Un numero già nell'estrazione si estrae di nuovo.
                    If Array.IndexOf(VEstr, VEstr(x), 0, x) >= 0 Then x -= 1
                Next
                For x As Integer = 0 To 4
                    ArchVirt(x).Add(VEstr(x))
                Next
                ' The stop request is read only every 5000 draws. DoEvents lets the click on
                ' BtnStopSimula set Pausa before this check runs.
                If NrEstr Mod 5000 = 0 Then
                    ProgressBar1.Value = NrEstr
                    Application.DoEvents()
                    ' BtnStopSimula mette Pausa = 2, come BtnStop per Elaborazione.
                    If Pausa = 2 Then
                        Pausa = 1
                        Fermata = True
                        Exit For
                    End If
                End If
            Next
            ' A stop also ends any remaining runs, and the run in progress is not scored.
            If Fermata Then Exit For

            ' Le estrazioni virtuali i, i + 1 e i + 2 devono avere con terzultima, penultima e
            ' ultima estrazione reale più corrispondenze della rispettiva soglia, e in tutto più di
            ' NumUpDownTcNspia; allora ogni numero dell'estrazione i + 3 prende il totale delle
            ' corrispondenze. Si prova prima l'ultima, che con i valori iniziali scarta di più.
            Dim Sequenze As Integer = 0
            ' i stops at Count − 4, so i + 3, the draw that gets the points, is the last one in
            ' the archive.
            For i As Integer = 0 To ArchVirtPrimoEstr.Count - 4
                Dim TotC As Integer = 0
                For r As Integer = 2 To 0 Step -1
                    Dim C As Integer = 0
                    For x As Integer = 0 To 4
                        For y As Integer = 0 To 4
                            ' Without the position check, C is the number of values the two draws
                            ' share, from 0 to 5. With Posizionali(r) set, a value counts only in
                            ' the same slot.
                            If ArchVirt(x)(i + r) = EstrReali(r)(y) And (x = y Or Not Posizionali(r)) Then C += 1
                        Next
                    Next
                    ' -1 marks a rejected sequence, and with SogliaTot zero or more it cannot
                    ' pass. For example, thresholds {1, 1, 2}, SogliaTot 5 and counts of 3 for the
                    ' last draw, 2 and 2 give a TotC of 7, so each of the five next numbers gets 7
                    ' points.
                    If C <= Soglie(r) Then
                        TotC = -1
                        Exit For
                    End If
                    TotC += C
                Next
                If TotC > SogliaTot Then
                    Sequenze += 1
                    For x As Integer = 0 To 4
                        Dim Nv As Integer = ArchVirt(x)(i + 3)
                        VirtNum90StatNspia(Nv - 1) += TotC
                    Next
                End If
            Next

            ' Come in Elaborazione: media dei giri sulle simulazioni fatte.
            NrLoop += Tentativi
            ' The average is the total number of draws, including redraws, divided by the runs
            ' done so far. Each run makes at least 5 × NumUpDownAV draws.
            LblMediaLoop.Text = (CDbl(NrLoop) / Sim).ToString
            TB_Esiti.Text &= "  Simulazione " & Sim & " di " & NumSim & ", sequenze spia trovate: " & Sequenze & vbCrLf & vbCrLf

            If Cbx3Sim.Checked Then
                ' I migliori NupdowNum numeri di questa simulazione, scelti come in VisualizzaMiglioriN.
                Dim Scelti As New List(Of Integer)
                ' This picks the same way as VisualizzaMiglioriN but prints nothing. The scores
                ' are cleared by AzzeraArchivioVirtuale at the start of each run, so every run is
                ' ranked on its own points.
                For I2 As Integer = 1 To CInt(NupdowNum.Value)
                    Dim indxMaxNum As Integer = 0
                    Dim maxNum As Long = 0
                    For n As Integer = 1 To 90
                        If VirtNum90StatNspia(n - 1) > maxNum And Not Scelti.Contains(n) Then
                            maxNum = VirtNum90StatNspia(n - 1)
                            indxMaxNum = n
                        End If
                    Next
                    If indxMaxNum > 0 Then Scelti.Add(indxMaxNum)
                Next
                ' Restano solo i numeri scelti in ogni simulazione fatta finora.
                If Sim = 1 Then
                    lstNumpiùSimulazioni.AddRange(Scelti)
                Else
                    ' For example, picks {4, 17, 33} followed by {17, 50, 4} leave {4, 17}.
                    ' Numbers missing from the first run can never come back.
                    lstNumpiùSimulazioni.RemoveAll(Function(Ns) Not Scelti.Contains(Ns))
                End If
            End If
        Next

        BtnStopSimula.Visible = False
        ProgressBar1.Value = 0
        If Fermata Then
            ' Un archivio virtuale a metà non resta per Click and Go ed Elaborazione.
            AzzeraArchivioVirtuale()
            LabelAvvisi.Text = " Hai fermato la simulazione."
            TB_Esiti.Text &= "  Simulazione fermata." & vbCrLf
        ElseIf Cbx3Sim.Checked Then
            TB_Esiti.Text &= "  Numeri scelti in tutte le " & NumSim & " simulazioni :" & vbCrLf & vbCrLf
            For Each Ns As Integer In lstNumpiùSimulazioni
                TB_Esiti.Text &= "  " & Ns
            Next
            TB_Esiti.Text &= vbCrLf
            LabelAvvisi.Text = " Simulazione conclusa. "
        Else
            ' The virtual archive and its scores are left in place after a completed run, for
            ' Click and Go and Elaborazione.
            VisualizzaMiglioriN(VirtNum90StatNspia)
            LabelAvvisi.Text = " Simulazione conclusa. "
        End If
        Abilita(sender.text, "")

    End Sub

    Private Sub BtnStopSimula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStopSimula.Click
        ' La simulazione legge Pausa al passo successivo e si ferma.
        Pausa = 2
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Come Click and Go, ogni ricerca comincia un resoconto nuovo in TB_Esiti, con la riga
    ''' Ricerca; False, dopo l'avviso, se non è ancora scelta la ruota.
    ''' </summary>
    Private Function IntestaResoconto(ByVal Data As String, ByVal Ruota As String, ByVal Ricerca As String) As Boolean
        Dim NomeRuota = RitornaNomeRuota(Ruota)
        ' The plain assignment throws away any earlier report, so each search starts TB_Esiti
        ' afresh.
        TB_Esiti.Text = "          Programma Numbers_for_Lotto_" & NumeroVersione & " per il gioco del Lotto, by Esempio "
        TB_Esiti.Text &= vbCrLf & vbCrLf & vbCrLf
        TB_Esiti.Text &= "  Oggi in data : " & My.Computer.Clock.LocalTime.ToLongDateString & "  alle Ore  " & My.Computer.Clock.LocalTime.ToLongTimeString()
        TB_Esiti.Text &= vbCrLf & vbCrLf
        TB_Esiti.Text &= "  Per la Ruota di________ " & NomeRuota & " ___________ "
        TB_Esiti.Text &= vbCrLf & vbCrLf
        TB_Esiti.Text &= "  Dall'ultima estrazione del____  " & Data & " ____"
        TB_Esiti.Text &= vbCrLf & vbCrLf
        TB_Esiti.Text &= Ricerca
        TB_Esiti.Text &= vbCrLf & vbCrLf
        ' This uses the same test as MetodoX. The header and the search line are already written,
        ' so the warning follows them.
        If Data = "Anno/Mese/Giorno" Or NomeRuota = "" Then
            TB_Esiti.Text &= " Non hai ancora scelto la Ruota !  ========>>>>>>> "
            Return False
        End If
        Return True
    End Function

    Private Sub Cbx3Sim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbx3Sim.Click
        ' Selecting 6, 4 or 7 runs presets the archive size, and for 7 the percentage too. Any
        ' other value leaves them as they are. This runs on every click, whether the box is being
        ' checked or cleared.
        If NUDSim.Value = 6 Then
            NumUpDownAV.Value = 200000
        ElseIf NUDSim.Value = 4 Then
            NumUpDownAV.Value = 500000
        ElseIf NUDSim.Value = 7 Then
            NumUpDownAV.Value = 200000
            NupDperc.Value = 57
        End If
    End Sub
    Friend Sub InizializzaDictionary()
        ' The dictionary is cleared first so that adding keys 1 to 90 again does not fail on keys
        ' already there. Every number starts from 0.
        DictNspiaTot7es.Clear()
        For vV As Integer = 1 To 90
            DictNspiaTot7es.Add(vV, 0)
        Next
    End Sub
End Class
