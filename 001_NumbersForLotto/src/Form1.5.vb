' Searches at random for five-number sets in 1..90 and lists the pairs, triples and quadruples of
' the sets it scores as hits. When Consenso2 is set, it first builds the shuffle VetN90, the
' offset Passo and the per-number weights VetCoefic. Each case then draws three filtered sets,
' scores the first two against VettComb2 and VettComb3, and keeps the third, until the points in
' NumeroT pass LimitePT. A checkpoint can reject the weights and jump back to PartenzaFunzInizio,
' as later repetitions do. Pausa, flag and Ripetizioni are shared fields that other handlers can
' change while DoEvents yields.
Imports System.Threading

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Runs the whole search on the UI thread, calling Application.DoEvents inside every long loop
    ''' so the pause and stop buttons can act. It returns only after the search completes, is
    ''' stopped, or a rejected checkpoint has no repetition left. Results go to the list fields
    ''' LstBoxCombRis, LstQuaterne, LstTerni and LstBoxAmbi, to SortiN90, and to the form's text
    ''' boxes.
    ''' </summary>
    Public Sub Elaborazione()
        Dim NumeroEstratto2() As Integer
        Dim NumVolta As Integer
        Dim NumeroSpiaRuota As Short
        Dim NumeroR90, SpNumeroU, Cont1, Cont2, ContrTern As Integer
        Dim DataEstrazione As String
        Dim VettCoeffCont00St, VettCoeffCont01St, VettCoeffCont02St As Integer
        Dim CasoPositivo3 As Boolean
        Dim ControlloSommaC As Integer
        Dim Reopen As Short
        Dim LimitePT, NumeroSorteggi, PercCasiPositivi As Integer
        Dim NumVSele, NumAmb1, NAmb, NumeroRan As Integer
        Dim ControlloJolly As Short
        Dim PassoD, LimiteMCP As Integer
        Dim UscitaNumeroStat As Double
        Dim LimiteSpNP, NumeroR1, NumeroR2 As Integer
        Dim RndIniz As Random
        Dim Num100, RanValutaA As Integer
        Dim NumeroT As Integer
        Dim StrAmb, estr, StrQuaterne, StrTern As String
        Dim VetSortiAmb00(), VetSortiAmb01(), VpreSortiAmb00(), VpreSortiAmb01() As Integer
        Dim NumeroLoop As Short
        Dim TempNSpiaRuota, StNum As Integer
        Dim HCoeff As Double
        Dim LimiteCoeff, LimiteCoeff1, CtLoopC1, ContLoop1, ContrTern1, Cont2Ruo As Integer
        Dim LimCoefNum00, LimCoefNum01 As Boolean
        Dim CasoPositivoRitorno As Integer
        Dim LimiteV, ControlloDC As Boolean
        Dim Random1 As Random
        Dim LimiteOn, VettCoeffCont0, VettCoeffCont1, LimObw As Integer
        Dim NumeroValido As Boolean
        Dim i, CtxLoopF, CtxLoopF1, LimiteTC, DC, CtrTo, iLoop, ContLoop, ContLoop2, ContLoop3 As Integer
        Dim SommaCombinazioni, SommaCombinazioni1, SommaCombinazioni2, SommaCombinazioni3, SommaCombinazioni4 As Integer
        Dim intP As Short
        Dim ControlloDC2 As Boolean
        Dim CasiPositivi, FreSomma As Integer
        Dim Numeropangolo1 As Short
        Dim PercUscita As Double
        Dim com1 As String
        Dim StringaUsciti As String
        Dim ConteggioRusc, PosNum, CaPo1, LimiteSelNumeri As Integer

        ' LabelOraFine gets a real time only on the completion path, so after a stop or a
        ' rejection it keeps this placeholder.
        LabelOraInizio.Text = My.Computer.Clock.LocalTime.ToLongTimeString
        LabelOraFine.Text = "00.00.00"
        LabeldiStato.Text = " Attendi sto Elaborando "
        LabelAvvisi.Text = " Per favore attendi sto procedendo all'elaborazione grazie. "
        ButtonVisualizza.Visible = False
        ' ButtonDati is enabled again only at EndbutPPP. The Exit Sub paths of a rejected
        ' checkpoint never reach that label and leave it disabled.
        ButtonDati.Enabled = False

        ' Turns the points target into the case number at which the hit rate is checked. The
        ' checkpoint fires when CasiPositivi equals this value divided by 100, so a target of 1500
        ' gives 20000 and a check after 200 cases. It is computed before the restart label, so
        ' later edits to TextBoxLimitePT do not move the checkpoint within this call.
        Dim RipPercCasiPositivi As Integer = CInt(CInt(TextBoxLimitePT.Text) / 1500 * 20000)

        lstNumScelti2.Clear()
        LstStatEstrazFreq90n.Clear()

        ' NumeroSecondo is used only to pick random entries from LstStatEstrazFreq90n and
        ' NumeroEstratto2 in the third draw of phase 2.
        Dim NumeroSecondo As New Random

        Application.DoEvents()

        DataEstrazione = TextBoxDataEstrazione.Text

        Dim Ruota As String = Label3Ruota.Text

        Reopen = 0

        ' With ButtonEsiti enabled, FunStatFreq90n60C refills LstStatEstrazFreq90n for this wheel
        ' and date, and MischiaLista reorders it. Reopen is set to 1, which lets even-numbered
        ' cases in phase 2 take a number from this list.
        If ButtonEsiti.Enabled = True Then
            FunStatFreq90n60C(Ruota, DataEstrazione)
            MischiaLista(LstStatEstrazFreq90n, LstStatEstrazFreq90n.Count - 1)
            Reopen = 1
        End If

        ' If none of these three buttons is checked, NumeroSpiaRuota stays 0, the selection loop
        ' runs no times and lstNumScelti2 stays empty.
        If Rdbt60.Checked = True Then NumeroSpiaRuota = 60
        If Rdbt45.Checked = True Then NumeroSpiaRuota = 45
        If Rdbt30.Checked = True Then NumeroSpiaRuota = 30

        ' Rdbt0 skips the selection, leaving lstNumScelti2 empty and NumeroEstratto2 unassigned.
        ' Phase 2 reads the array only when lstNumScelti2 has items.
        If Rdbt0.Checked = True Then GoTo NonAplicare

        ' Picks numbers by repeated maximum: each pass takes the 1-based position of the largest
        ' count in Num90StatNspia that is not already chosen. With counts 5, 9, 9 the first pass
        ' picks 2, because strict greater-than keeps the first of equal counts, and the second
        ' pass picks 3.
        For NumeroLoop = 1 To NumeroSpiaRuota

            NumeroSorteggi = 0
            SpNumeroU = 0
            Num100 = 0

            For Each TempNSpiaRuota In Num90StatNspia

                SpNumeroU = SpNumeroU + 1

                If TempNSpiaRuota > NumeroSorteggi And Not lstNumScelti2.Contains(SpNumeroU) Then
                    NumeroSorteggi = TempNSpiaRuota
                    Num100 = SpNumeroU
                End If

            Next

            ' Num100 stays 0 when every remaining count is 0. Zero-count positions are therefore
            ' never chosen, and the list can end up shorter than NumeroSpiaRuota.
            If Num100 > 0 Then

                lstNumScelti2.Add(Num100)

            End If

        Next

        ' Copies the choices into an array so phase 2 can index it and Mischia can reorder it. An
        ' empty list gives an empty array.
        ReDim NumeroEstratto2(lstNumScelti2.Count - 1)
        For StNum = 0 To lstNumScelti2.Count - 1
            NumeroEstratto2(StNum) = lstNumScelti2(StNum)
        Next

NonAplicare:

' Target of every restart, both after a rejected checkpoint and for the next repetition. The
' values below are reset and re-read from the controls, while the spia numbers chosen above are
' kept.
PartenzaFunzInizio:

        PassoD = 0

        ' The seed is the clock's millisecond times its second, which lies between 0 and 58941 and
        ' is 0 whenever either part is 0.
        RndIniz = New Random(DateTime.Now.Millisecond * DateTime.Now.Second)

        NumAmb1 = 0
        NAmb = 0
        RanValutaA = 0
        NumeroRan = 0

        ReDim VetSortiAmb00(4)
        ReDim VetSortiAmb01(4)

        Cont1 = 0
        Cont2 = 0
        NumeroT = 0
        NumeroR1 = 0
        NumeroR2 = 0
        NumeroR90 = 0
        UscitaNumeroStat = 0
        PercCasiPositivi = 0

        StrAmb = ""
        StrTern = ""
        estr = ""
        StrQuaterne = ""

        ReDim VpreSortiAmb00(4)
        ReDim VpreSortiAmb01(4)

        VettCoeffCont00St = 0
        VettCoeffCont01St = 0
        VettCoeffCont02St = 0

        ' Re-read on each restart, so edits between repetitions take effect. LimiteMCP is the
        ' highest accepted cases-per-hit ratio, and NumVSele is the number of repetitions.
        LimitePT = CInt(TextBoxLimitePT.Text)
        LimiteMCP = CInt(NumUpDown2.Value)
        NumVSele = CInt(NumUpDownPv.Value)

        ControlloSommaC = 0
        ControlloJolly = 0
        LimiteSpNP = 0

        ' Phase 1 runs only when Consenso2 is set. It clears Consenso2 at its end, and a rejected
        ' checkpoint or a new repetition sets it again. When Consenso2 is False on entry, phase 2
        ' uses the VetN90, Passo and VetCoefic values left by an earlier run.
        If Consenso2 = True Then

            ' Zeroed so that positions a pass never reaches hold 0. In phase 2 a weight of 0
            ' reduces that number's weighted term to its VetN90 value alone.
            For CtxLoopF = 0 To 89
                VetCoefic(CtxLoopF) = 0
            Next

            ' NumVolta is local, so it counts only the phase-1 runs within this call, including
            ' those started by restarts.
            NumVolta = NumVolta + 1

            LabeldiStato.Text = " Fase1 "
            LblCount.Text = CStr(NumVolta)
            Application.DoEvents()

            ' Random1 is used only to draw HCoeff.
            Random1 = New Random(DateTime.Now.Millisecond * DateTime.Now.Second)

            HCoeff = 0
            VettCoeffCont0 = 0
            VettCoeffCont1 = 0
            ContrTern1 = 0
            LimiteCoeff = 0
            LimiteCoeff1 = 0
            LimObw = 0
            ' Threshold that the combined score of a pass must exceed. It starts at 170 and is
            ' lowered by 10 every 50 passes, stopping at 90.
            CasoPositivoRitorno = 170
            CtLoopC1 = -1
            ContLoop1 = 0
            LimiteOn = 0
            Cont2Ruo = 0
            LimiteV = False

            ' Each pass draws a new Passo and a new VetN90, then tries to give every position
            ' 1..90 a weight. The loop repeats until a pass scores enough.
            Do
                CtLoopC1 = CtLoopC1 + 1
                ContLoop1 = ContLoop1 + 1

                ' Randomize without an argument reseeds Rnd from the system timer. The code calls
                ' it before each group of Rnd draws.
                Randomize()

                ControlloDC = False

                Do
                    ' The test holds for any non-negative Passo, so each attempt draws afresh from
                    ' 1..117. The draw divided by 1.3 is kept only if it is 1 or a prime below 90.
                    ' A draw of 56 gives 43 and is kept, 57 gives 44 and is redrawn, and 9 or 10
                    ' are pushed to 11. The largest draw, 117, gives 90, which is rejected.
                    If Passo > 0 Or Passo = 0 Then
                        RanValutaA = CInt(Int(Rnd() * 117) + 1)
                        Passo = RanValutaA
                    End If

                    If Passo > 1 Then

                        Passo = CInt(Passo / 1.3)

                        If Passo = 10 Or Passo = 9 Then Passo = 11

                        If Passo < 1 Then Passo = 1

                    End If

                    Select Case Passo
                        Case 1, 2, 3, 5, 7, 11, 13, 17, 19, 23, 29, 31, 37, 41, 43, 47, 53, 59, 61, 67, 71, 73, 79, 83, 89

                            ControlloDC = True

                    End Select

                Loop Until ControlloDC = True

                Randomize()

                ' Adding 1..90 and subtracting 90 once keeps Passo in 1..90. An accepted 43 plus
                ' 60 gives 103, which becomes 13.
                RanValutaA = CInt(Int(Rnd() * 90) + 1)

                Passo = Passo + RanValutaA

                If Passo > 90 Then Passo = Passo - 90

                For CtxLoopF = 0 To 89
                    VetN90(CtxLoopF) = 0
                Next

                Randomize()

                ' Fills VetN90 with a shuffle of 1..90. Each draw is shifted by Passo and wrapped,
                ' and it is retried by stepping i back when the value is already present. Unfilled
                ' slots hold 0 and never match, because draws are at least 1. Retries grow as the
                ' array fills, so the last slots can take many draws.
                For i = 0 To 89

                    NumeroValido = True

                    RanValutaA = CInt(Int(Rnd() * 90) + 1)

                    RanValutaA = RanValutaA + Passo

                    If RanValutaA > 90 Then RanValutaA = RanValutaA - 90

                    For LimiteTC = 0 To 89

                        If RanValutaA = VetN90(LimiteTC) Then

                            i = i - 1

                            NumeroValido = False

                        End If
                    Next

                    If NumeroValido = True Then VetN90(i) = RanValutaA

                Next

                ' Scores each position DC in turn. A position is retried until both coefficients
                ' hit, or the pass ends after 1000 misses in a row.
                For DC = 1 To 90

                    ' Cleared once per position only. The Do loops below do not clear them between
                    ' attempts, so on a retry the old values still in later slots also count as
                    ' taken until they are overwritten.
                    For CtxLoopF = 0 To 4

                        VpreSortiAmb00(CtxLoopF) = 0
                        VpreSortiAmb01(CtxLoopF) = 0

                    Next

                    Do
                        ControlloSommaC = 0

                        ' Each candidate is paired with the four values of one of Vpos0g to
                        ' Vpos4g. The copy's slot 3 is replaced by the candidate before VSort and
                        ' FnzDC run on it, and the fields themselves are left unchanged.
                        Dim VProvBolla00(3) As Integer
                        Dim VProvBolla01(3) As Integer
                        Dim VProvBolla02(3) As Integer
                        Dim VProvBolla03(3) As Integer
                        Dim VProvBolla04(3) As Integer

                        For CtrTo = 0 To 3

                            VProvBolla00(CtrTo) = Vpos0g(CtrTo)
                            VProvBolla01(CtrTo) = Vpos1g(CtrTo)
                            VProvBolla02(CtrTo) = Vpos2g(CtrTo)
                            VProvBolla03(CtrTo) = Vpos3g(CtrTo)
                            VProvBolla04(CtrTo) = Vpos4g(CtrTo)

                        Next

                        Randomize()

                        ' Draws five distinct shifted numbers. A repeat steps CtxLoopF back, so
                        ' the same slot is drawn again.
                        For CtxLoopF = 0 To 4

                            NumeroValido = True

                            RanValutaA = CInt(Int(Rnd() * 90) + 1)

                            RanValutaA = RanValutaA + Passo

                            If RanValutaA > 90 Then RanValutaA = RanValutaA - 90

                            For LimiteTC = 0 To 4

                                If RanValutaA = VpreSortiAmb00(LimiteTC) Then

                                    NumeroValido = False

                                End If
                            Next

                            If NumeroValido = True Then

                                VpreSortiAmb00(CtxLoopF) = RanValutaA

                                Select Case CtxLoopF
                                    Case 0
                                        VProvBolla00(3) = RanValutaA
                                    Case 1
                                        VProvBolla01(3) = RanValutaA
                                    Case 2
                                        VProvBolla02(3) = RanValutaA
                                    Case 3
                                        VProvBolla03(3) = RanValutaA
                                    Case 4
                                        VProvBolla04(3) = RanValutaA

                                End Select

                            Else

                                CtxLoopF = CtxLoopF - 1

                            End If

                        Next

                        VSort(VpreSortiAmb00, 5)

                        ' ContrTern1 counts the positions where FcontrParam returns False. An
                        ' attempt is accepted only with at most three such positions, FDC
                        ' returning True, ControlloSommaC at most 4 and ControlloJolly equal to 1.
                        ContrTern1 = 0

                        For CtxLoopF1 = 0 To 4

                            If FcontrParam(VpreSortiAmb00(CtxLoopF1), CtxLoopF1) = False Then ContrTern1 += 1

                        Next

                        VSort(VProvBolla00, 4)
                        VSort(VProvBolla01, 4)
                        VSort(VProvBolla02, 4)
                        VSort(VProvBolla03, 4)
                        VSort(VProvBolla04, 4)

                        ' ControlloSommaC counts the companion arrays for which FnzDC returns 90.
                        ' The limit of four rejects an attempt only when all five companion arrays
                        ' return 90.
                        If FnzDC(VProvBolla00) = 90 Then ControlloSommaC += 1
                        If FnzDC(VProvBolla01) = 90 Then ControlloSommaC += 1
                        If FnzDC(VProvBolla02) = 90 Then ControlloSommaC += 1
                        If FnzDC(VProvBolla03) = 90 Then ControlloSommaC += 1
                        If FnzDC(VProvBolla04) = 90 Then ControlloSommaC += 1

                        ' ControlloJolly is 1 only when SomJtComb returns 10 to 20 inclusive. For
                        ' example, 15 passes and 21 fails.
                        SommaCombinazioni = SomJtComb(VpreSortiAmb00, 5)

                        If SommaCombinazioni > 20 Or SommaCombinazioni < 10 Then
                            ControlloJolly = 0
                        Else
                            ControlloJolly = 1
                        End If

                        ' Pausa 2 is a stop request. It is set back to 1, flag is set, and control
                        ' jumps to EndbutPPP, skipping the finish message and the re-enabling of
                        ' BtnElabora.
                        If Pausa = 2 Then
                            Pausa = 1
                            flag = True
                            LabelAvvisi.Text = " Hai fermato la ricerca numerica, seleziona una Ruota."
                            Application.DoEvents()
                            GoTo EndbutPPP
                        End If

                        Application.DoEvents()

                    Loop Until FDC(VpreSortiAmb00) = True And ControlloSommaC <= 4 And ControlloJolly = 1 And ContrTern1 <= 3

                    ' Same procedure for the second candidate set, VpreSortiAmb01, with its own
                    ' companion copies and the same acceptance test.
                    Do

                        ControlloSommaC = 0

                        ControlloJolly = 0

                        Dim VProvBolla10(3) As Integer
                        Dim VProvBolla11(3) As Integer
                        Dim VProvBolla12(3) As Integer
                        Dim VProvBolla13(3) As Integer
                        Dim VProvBolla14(3) As Integer

                        For CtrTo = 0 To 3

                            VProvBolla10(CtrTo) = Vpos0g(CtrTo)
                            VProvBolla11(CtrTo) = Vpos1g(CtrTo)
                            VProvBolla12(CtrTo) = Vpos2g(CtrTo)
                            VProvBolla13(CtrTo) = Vpos3g(CtrTo)
                            VProvBolla14(CtrTo) = Vpos4g(CtrTo)

                        Next

                        Randomize()

                        For CtxLoopF = 0 To 4

                            NumeroValido = True

                            RanValutaA = CInt(Int(Rnd() * 90) + 1)

                            RanValutaA = RanValutaA + Passo

                            If RanValutaA > 90 Then RanValutaA = RanValutaA - 90

                            For LimiteTC = 0 To 4

                                If RanValutaA = VpreSortiAmb01(LimiteTC) Then

                                    NumeroValido = False

                                End If
                            Next

                            If NumeroValido = True Then

                                VpreSortiAmb01(CtxLoopF) = RanValutaA

                                Select Case CtxLoopF
                                    Case 0
                                        VProvBolla10(3) = RanValutaA
                                    Case 1
                                        VProvBolla11(3) = RanValutaA
                                    Case 2
                                        VProvBolla12(3) = RanValutaA
                                    Case 3
                                        VProvBolla13(3) = RanValutaA
                                    Case 4
                                        VProvBolla14(3) = RanValutaA

                                End Select

                            Else

                                CtxLoopF = CtxLoopF - 1

                            End If

                        Next

                        VSort(VpreSortiAmb01, 5)

                        ContrTern1 = 0

                        For CtxLoopF1 = 0 To 4

                            If FcontrParam(VpreSortiAmb01(CtxLoopF1), CtxLoopF1) = False Then ContrTern1 += 1

                        Next

                        VSort(VProvBolla10, 4)
                        VSort(VProvBolla11, 4)
                        VSort(VProvBolla12, 4)
                        VSort(VProvBolla13, 4)
                        VSort(VProvBolla14, 4)

                        If FnzDC(VProvBolla10) = 90 Then ControlloSommaC += 1
                        If FnzDC(VProvBolla11) = 90 Then ControlloSommaC += 1
                        If FnzDC(VProvBolla12) = 90 Then ControlloSommaC += 1
                        If FnzDC(VProvBolla13) = 90 Then ControlloSommaC += 1
                        If FnzDC(VProvBolla14) = 90 Then ControlloSommaC += 1

                        SommaCombinazioni1 = SomJtComb(VpreSortiAmb01, 5)

                        If SommaCombinazioni1 > 20 Or SommaCombinazioni1 < 10 Then
                            ControlloJolly = 0
                        Else
                            ControlloJolly = 1
                        End If

                        If Pausa = 2 Then
                            Pausa = 1
                            flag = True
                            LabelAvvisi.Text = " Hai fermato la ricerca numerica, seleziona una Ruota."
                            Application.DoEvents()
                            GoTo EndbutPPP
                        End If

                        Application.DoEvents()

                    Loop Until FDC(VpreSortiAmb01) = True And ControlloSommaC <= 4 And ControlloJolly = 1 And ContrTern1 <= 3

                    LimCoefNum00 = False
                    LimCoefNum01 = False

                    Randomize()

                    ' Builds the first coefficient from a random VettComb1 entry, the position and
                    ' its shuffle value, reduced into 1..90 by repeated subtraction. The
                    ' reductions only lower values above 90, so the result stays in range only
                    ' while the inputs are positive.
                    RanValutaA = CInt(Int(Rnd() * 5) + 1)

                    VettCoeffCont00St = VettComb1(RanValutaA - 1) + DC + VetN90(DC - 1)

                    Do
                        If VettCoeffCont00St > 90 Then VettCoeffCont00St = VettCoeffCont00St - 90
                    Loop Until VettCoeffCont00St <= 90

                    ' HCoeff is a random integer from 1 to Passo+DC+VetN90(DC-1), divided by
                    ' 3.141; Next excludes its upper bound, hence the +1. With Passo 20, DC 1 and
                    ' VetN90(0) equal to 50, the integer runs from 1 to 71, giving about 0.32 to
                    ' 22.6.
                    HCoeff = Random1.Next(1, Passo + 1 + DC + VetN90(DC - 1)) / 3.141

                    ' Worked case with HCoeff 10, a base of 31 and a shuffle value of 50.
                    ' 10*31/3.141 is 98.7, and adding 50 rounds to 149. Dividing by 1.3 rounds to
                    ' 115, which reduces to 25. Adding Passo 20 and 50 then gives 95, which
                    ' reduces to 5.
                    VettCoeffCont0 = CInt(CInt(HCoeff * VettCoeffCont00St / 3.141 + VetN90(DC - 1)) / 1.3)

                    Do
                        If VettCoeffCont0 > 90 Then VettCoeffCont0 = VettCoeffCont0 - 90
                    Loop Until VettCoeffCont0 <= 90

                    VettCoeffCont0 = VettCoeffCont0 + Passo + VetN90(DC - 1)

                    Do
                        If VettCoeffCont0 > 90 Then VettCoeffCont0 = VettCoeffCont0 - 90
                    Loop Until VettCoeffCont0 <= 90

                    ' A match with VettComb2, VettComb3 or VpreSortiAmb00 at the same index counts
                    ' as a hit for this coefficient. A match with VettComb2 or VettComb3 raises
                    ' LimiteCoeff, while a match only with the candidate set lowers it, never
                    ' below 0. LimiteCoeff is not reset per position, so it sums over the whole
                    ' pass.
                    For CtxLoopF = 0 To 4

                        If VettCoeffCont0 = VettComb2(CtxLoopF) Or VettCoeffCont0 = VettComb3(CtxLoopF) Or VettCoeffCont0 = VpreSortiAmb00(CtxLoopF) Then

                            LimCoefNum00 = True

                            If VettCoeffCont0 = VettComb2(CtxLoopF) Or VettCoeffCont0 = VettComb3(CtxLoopF) Then
                                LimiteCoeff = LimiteCoeff + 1
                            ElseIf LimiteCoeff > 0 Then
                                LimiteCoeff = LimiteCoeff - 1
                            End If

                        End If
                    Next

                    RanValutaA = CInt(Int(Rnd() * 5) + 1)

                    ' The second coefficient takes its base from VettComb2 and reuses the same
                    ' HCoeff. It is tested against VettComb3, VettComb2 and VpreSortiAmb01, and
                    ' the result feeds LimiteCoeff1.
                    VettCoeffCont01St = VettComb2(RanValutaA - 1) + DC + VetN90(DC - 1)

                    Do
                        If VettCoeffCont01St > 90 Then VettCoeffCont01St = VettCoeffCont01St - 90
                    Loop Until VettCoeffCont01St <= 90

                    VettCoeffCont1 = CInt(CInt(HCoeff * VettCoeffCont01St / 3.141 + VetN90(DC - 1)) / 1.3)

                    Do
                        If VettCoeffCont1 > 90 Then VettCoeffCont1 = VettCoeffCont1 - 90
                    Loop Until VettCoeffCont1 <= 90

                    VettCoeffCont1 = VettCoeffCont1 + Passo + VetN90(DC - 1)

                    Do
                        If VettCoeffCont1 > 90 Then VettCoeffCont1 = VettCoeffCont1 - 90
                    Loop Until VettCoeffCont1 <= 90

                    For CtxLoopF = 0 To 4

                        If VettCoeffCont1 = VettComb3(CtxLoopF) Or VettCoeffCont1 = VettComb2(CtxLoopF) Or VettCoeffCont1 = VpreSortiAmb01(CtxLoopF) Then

                            LimCoefNum01 = True

                            If VettCoeffCont1 = VettComb3(CtxLoopF) Or VettCoeffCont1 = VettComb2(CtxLoopF) Then
                                LimiteCoeff1 = LimiteCoeff1 + 1
                            ElseIf LimiteCoeff1 > 0 Then
                                LimiteCoeff1 = LimiteCoeff1 - 1
                            End If

                        End If

                    Next

                    ' A position keeps HCoeff as its weight only when both coefficients hit.
                    ' Otherwise DC is stepped back, so the next iteration redraws both candidate
                    ' sets and both coefficients for the same position.
                    If LimCoefNum00 = True And LimCoefNum01 = True Then

                        VetCoefic(DC - 1) = HCoeff

                        LimiteOn = 0

                    Else
                        DC = DC - 1
                        LimiteOn = LimiteOn + 1

                    End If

                    ' After 1000 misses in a row the pass ends early. Positions not reached keep
                    ' the VetCoefic value they already had, which is 0 in the first pass. LimiteOn
                    ' is cleared by a hit or when the pass ends early.
                    If LimiteOn = 1000 Then
                        LimiteOn = 0
                        Cont2Ruo = Cont2Ruo + 1
                        Exit For
                    End If

                    Application.DoEvents()

                Next

                ' A pass is accepted when each score exceeds 45 and their sum lies strictly
                ' between CasoPositivoRitorno and 361. For example, 50 and 130 sum to 180 and pass
                ' against 170, while 40 and 200 fail on the first score. A failed pass clears both
                ' scores, so the next pass starts from 0.
                LimObw = LimiteCoeff + LimiteCoeff1

                If LimiteCoeff > 45 And LimiteCoeff1 > 45 And (LimObw > CasoPositivoRitorno And LimObw < 361) Then

                    LimiteV = True

                Else

                    LimiteCoeff = 0
                    LimiteCoeff1 = 0
                    LimObw = 0

                End If

                ' CtLoopC1 starts at -1, so the first lowering happens on the 51st pass and then
                ' every 50 passes after that.
                If CtLoopC1 = 50 Then
                    CtLoopC1 = 0

                    If CasoPositivoRitorno > 90 Then CasoPositivoRitorno = CasoPositivoRitorno - 10

                End If

                If Pausa = 2 Then
                    Pausa = 1
                    flag = True
                    LabelAvvisi.Text = " Hai fermato la ricerca numerica, seleziona una Ruota."
                    Application.DoEvents()
                    GoTo EndbutPPP
                End If

                Application.DoEvents()

            Loop While LimiteV = False Or LimiteOn = 5000

            ' Cleared so that a restart reaches phase 2 directly unless it is set again. The label
            ' reports the passes that ended early (Cont2Ruo) and the total number of passes
            ' (ContLoop1).
            Consenso2 = False

            LabeldiStato.Text = "Inizio Fase 2  "
            LabelStatistica.Text = " Rip. " + CStr(Cont2Ruo) + "  Loop " + CStr(ContLoop1)
            Application.DoEvents()

        End If

        ' Phase 2 repeats, with its counters reset, only if the case loop runs to its end without
        ' completing. flag is set on completion and on a stop.
        Do

            flag = False

            ' The result lists are cleared at the start of a single run. With more than one
            ' repetition they are cleared every time, because each finished repetition is first
            ' copied into the B lists.
            If Ripetizioni = 0 Then
                LstBoxAmbi.Clear()
                LstTerni.Clear()
                LstBoxCombRis.Clear()
                LstQuaterne.Clear()
            End If

            If NumUpDownPv.Value > 1 Then
                LstBoxAmbi.Clear()
                LstTerni.Clear()
                LstBoxCombRis.Clear()
                LstQuaterne.Clear()
            End If

            Form3.ListBoxN90.Items.Clear()

            ProgressBar1.Value = 0
            ProgressBar1.Maximum = LimitePT

            ' Per-run tallies are reset. SortiN90 counts how often each number appears in hit
            ' sets, and the three candidate arrays start at 0, so any drawn value counts as new.
            For CtxLoopF = 0 To 89

                SortiN90(CtxLoopF) = 0

            Next

            For CtxLoopF = 0 To 4

                VetSortiAmb00(CtxLoopF) = 0
                VetSortiAmb01(CtxLoopF) = 0
                VettComb4(CtxLoopF) = 0

            Next

            NumeroT = 0
            NumeroR1 = 0
            NumeroR2 = 0
            NumeroR90 = 0
            UscitaNumeroStat = 0
            PercCasiPositivi = 0

            Application.DoEvents()

            ' Each iteration is one case. NAmb picks an index 0..4 shared by all three draws, and
            ' intP is 0 on even cases, which enables the list substitution in the third draw when
            ' Reopen is 1.
            For CasiPositivi = 1 To 500000000

                Randomize()

                NAmb = RndIniz.Next(0, 5)

                intP = CShort(CasiPositivi Mod 2)

                ControlloDC2 = False

                ' PassoD is drawn the same way as Passo in phase 1, giving 1 or a prime below 90
                ' that is then shifted and wrapped into 1..90. It is drawn anew for every case and
                ' only mixes into the draws; Passo from phase 1 stays fixed.
                Do
                    If PassoD > 0 Or PassoD = 0 Then
                        RanValutaA = CInt(Int(Rnd() * 117) + 1)
                        PassoD = RanValutaA
                    End If

                    If PassoD > 1 Then

                        PassoD = CInt(PassoD / 1.3)

                        If PassoD = 10 Or PassoD = 9 Then PassoD = 11

                        If PassoD < 1 Then PassoD = 1

                    End If

                    Select Case PassoD
                        Case 1, 2, 3, 5, 7, 11, 13, 17, 19, 23, 29, 31, 37, 41, 43, 47, 53, 59, 61, 67, 71, 73, 79, 83, 89

                            ControlloDC2 = True

                    End Select

                Loop Until ControlloDC2 = True

                Randomize()

                RanValutaA = CInt(Int(Rnd() * 90) + 1)

                PassoD = PassoD + RanValutaA

                If PassoD > 90 Then PassoD = PassoD - 90

                ' Fills VetSortiAmb00. A random number is shifted by a random VettComb1 entry, by
                ' VettComb2 at NAmb and by PassoD, each step followed by one subtraction of 90.
                ' That keeps the value in 1..90 while those entries lie in 1..90.
                Do

                    For CtxLoopF = 0 To 4

                        NumeroRan = CInt(Int(Rnd() * 90) + 1)

                        NumAmb1 = RndIniz.Next(0, 5)

                        NumeroRan = NumeroRan + VettComb1(NumAmb1)

                        If NumeroRan > 90 Then NumeroRan = NumeroRan - 90

                        NumeroRan = NumeroRan + VettComb2(NAmb)

                        If NumeroRan > 90 Then NumeroRan = NumeroRan - 90

                        NumeroRan = NumeroRan + PassoD

                        If NumeroRan > 90 Then NumeroRan = NumeroRan - 90

                        RanValutaA = CInt(Int(Rnd() * 5) + 1)

                        VettCoeffCont00St = VettComb1(RanValutaA - 1) + NumeroRan

                        If VettCoeffCont00St > 90 Then VettCoeffCont00St = VettCoeffCont00St - 90

                        ' Reuses the phase-1 formula with the VetCoefic weight of the current
                        ' number. Where the weight is 0, as for a position phase 1 did not reach,
                        ' the term reduces to the shuffle value divided by 1.3, so a shuffle value
                        ' of 40 gives 31. The final number then adds Passo and the shuffle value
                        ' of the number before weighting.
                        VettCoeffCont00St = CInt(CInt(VetCoefic(NumeroRan - 1) * VettCoeffCont00St / 3.141 +
                                                      VetN90(NumeroRan - 1)) / 1.3)

                        Do
                            If VettCoeffCont00St > 90 Then VettCoeffCont00St = VettCoeffCont00St - 90
                        Loop Until VettCoeffCont00St <= 90

                        NumeroRan = VettCoeffCont00St + Passo + VetN90(NumeroRan - 1)

                        Do
                            If NumeroRan > 90 Then NumeroRan = NumeroRan - 90
                        Loop Until NumeroRan <= 90

                        CasoPositivo3 = False

                        ' VetSortiAmb00 is cleared only once per phase-2 run, so values left from
                        ' the previous case still count as taken until their slot is overwritten.
                        ' A repeat redraws the slot.
                        For iLoop = 0 To 4

                            If VetSortiAmb00(iLoop) = NumeroRan Then

                                CtxLoopF = CtxLoopF - 1
                                CasoPositivo3 = True
                                Exit For

                            End If
                        Next

                        If CasoPositivo3 = False Then

                            VetSortiAmb00(CtxLoopF) = NumeroRan

                        End If

                    Next

                    VSort(VetSortiAmb00, 5)

                    ' These first two sets need only FDC returning True and a SomJtComb result of
                    ' 10 to 20. The companion arrays and the FcontrParam limit do not apply to
                    ' them.
                    SommaCombinazioni2 = SomJtComb(VetSortiAmb00, 5)

                    If SommaCombinazioni2 > 20 Or SommaCombinazioni2 < 10 Then
                        ControlloJolly = 0
                    Else
                        ControlloJolly = 1
                    End If

                Loop Until FDC(VetSortiAmb00) = True And ControlloJolly = 1

                ' Same as the first set with VettComb2 and VettComb1 swapped, filling
                ' VetSortiAmb01.
                Do

                    For CtxLoopF = 0 To 4

                        NumeroRan = CInt(Int(Rnd() * 90) + 1)

                        NumAmb1 = RndIniz.Next(0, 5)

                        NumeroRan = NumeroRan + VettComb2(NumAmb1)

                        If NumeroRan > 90 Then NumeroRan = NumeroRan - 90

                        NumeroRan = NumeroRan + VettComb1(NAmb)

                        If NumeroRan > 90 Then NumeroRan = NumeroRan - 90

                        NumeroRan = NumeroRan + PassoD

                        If NumeroRan > 90 Then NumeroRan = NumeroRan - 90

                        RanValutaA = CInt(Int(Rnd() * 5) + 1)

                        VettCoeffCont01St = VettComb2(RanValutaA - 1) + NumeroRan

                        If VettCoeffCont01St > 90 Then VettCoeffCont01St = VettCoeffCont01St - 90

                        VettCoeffCont01St = CInt(CInt(VetCoefic(NumeroRan - 1) * VettCoeffCont01St / 3.141 +
                                                      VetN90(NumeroRan - 1)) / 1.3)

                        Do
                            If VettCoeffCont01St > 90 Then VettCoeffCont01St = VettCoeffCont01St - 90
                        Loop Until VettCoeffCont01St <= 90

                        NumeroRan = VettCoeffCont01St + Passo + VetN90(NumeroRan - 1)

                        Do
                            If NumeroRan > 90 Then NumeroRan = NumeroRan - 90
                        Loop Until NumeroRan <= 90

                        CasoPositivo3 = False

                        For iLoop = 0 To 4

                            If VetSortiAmb01(iLoop) = NumeroRan Then

                                CtxLoopF = CtxLoopF - 1
                                CasoPositivo3 = True
                                Exit For

                            End If
                        Next

                        If CasoPositivo3 = False Then VetSortiAmb01(CtxLoopF) = NumeroRan

                    Next

                    VSort(VetSortiAmb01, 5)

                    SommaCombinazioni3 = SomJtComb(VetSortiAmb01, 5)

                    If SommaCombinazioni3 > 20 Or SommaCombinazioni3 < 10 Then
                        ControlloJolly = 0
                    Else
                        ControlloJolly = 1
                    End If

                Loop Until FDC(VetSortiAmb01) = True And ControlloJolly = 1

                ' The third set, VettComb4, is the one recorded on a hit. It is built from
                ' VettComb3 and VettComb2 and must pass every phase-1 filter: the companion
                ' arrays, FcontrParam, FDC and the SomJtComb range.
                Do
                    ControlloSommaC = 0

                    Dim VProvBolla20(3) As Integer
                    Dim VProvBolla21(3) As Integer
                    Dim VProvBolla22(3) As Integer
                    Dim VProvBolla23(3) As Integer
                    Dim VProvBolla24(3) As Integer

                    For CtrTo = 0 To 3

                        VProvBolla20(CtrTo) = Vpos0g(CtrTo)
                        VProvBolla21(CtrTo) = Vpos1g(CtrTo)
                        VProvBolla22(CtrTo) = Vpos2g(CtrTo)
                        VProvBolla23(CtrTo) = Vpos3g(CtrTo)
                        VProvBolla24(CtrTo) = Vpos4g(CtrTo)

                    Next

                    For CtxLoopF = 0 To 4

                        NumeroRan = CInt(Int(Rnd() * 90) + 1)

                        NumAmb1 = RndIniz.Next(0, 5)

                        NumeroRan = NumeroRan + VettComb3(NumAmb1)

                        If NumeroRan > 90 Then NumeroRan = NumeroRan - 90

                        NumeroRan = NumeroRan + VettComb2(NAmb)

                        If NumeroRan > 90 Then NumeroRan = NumeroRan - 90

                        NumeroRan = NumeroRan + PassoD

                        If NumeroRan > 90 Then NumeroRan = NumeroRan - 90

                        RanValutaA = CInt(Int(Rnd() * 5) + 1)

                        VettCoeffCont02St = VettComb3(RanValutaA - 1) + NumeroRan

                        If VettCoeffCont02St > 90 Then VettCoeffCont02St = VettCoeffCont02St - 90

                        VettCoeffCont02St = CInt(CInt(VetCoefic(NumeroRan - 1) * VettCoeffCont02St / 3.141 +
                                                      VetN90(NumeroRan - 1)) / 1.3)

                        Do
                            If VettCoeffCont02St > 90 Then VettCoeffCont02St = VettCoeffCont02St - 90
                        Loop Until VettCoeffCont02St <= 90

                        NumeroRan = VettCoeffCont02St + Passo + VetN90(NumeroRan - 1)

                        Do
                            If NumeroRan > 90 Then NumeroRan = NumeroRan - 90
                        Loop Until NumeroRan <= 90

                        ' On even cases with Reopen equal to 1, the computed number is replaced by
                        ' a random entry of LstStatEstrazFreq90n.
                        If intP = 0 And Reopen = 1 Then NumeroRan = LstStatEstrazFreq90n(NumeroSecondo.Next(0, LstStatEstrazFreq90n.Count))

                        ' When spia numbers were chosen, a draw of 1..9000 above 4500, half the
                        ' outcomes, replaces the number with a random element of NumeroEstratto2,
                        ' overriding the list substitution as well. A draw of exactly 8000, one in
                        ' 9000, also reorders the array with Mischia. Replaced numbers skip the
                        ' Passo mixing.
                        If lstNumScelti2.Count > 0 Then

                            RanValutaA = CInt(Int(Rnd() * 9000) + 1)

                            If RanValutaA > 4500 Then

                                Numeropangolo1 = CShort(NumeroSecondo.Next(lstNumScelti2.Count))

                                NumeroRan = NumeroEstratto2(Numeropangolo1)

                            End If

                            If RanValutaA = 8000 Then

                                Mischia(NumeroEstratto2, lstNumScelti2.Count - 1)

                            End If

                        End If

                        CasoPositivo3 = False

                        ' Repeats are checked against all five slots of VettComb4, including
                        ' values left from earlier cases.
                        For iLoop = 0 To 4

                            If VettComb4(iLoop) = NumeroRan Then

                                CasoPositivo3 = True
                                Exit For

                            End If

                        Next

                        If CasoPositivo3 = False Then

                            VettComb4(CtxLoopF) = NumeroRan

                            Select Case CtxLoopF
                                Case 0
                                    VProvBolla20(3) = NumeroRan
                                Case 1
                                    VProvBolla21(3) = NumeroRan
                                Case 2
                                    VProvBolla22(3) = NumeroRan
                                Case 3
                                    VProvBolla23(3) = NumeroRan
                                Case 4
                                    VProvBolla24(3) = NumeroRan

                            End Select

                        Else

                            CtxLoopF = CtxLoopF - 1

                        End If

                    Next

                    VSort(VettComb4, 5)

                    ' ContrTern counts the positions that fail FcontrParam, with the same limit of
                    ' three as in phase 1.
                    ContrTern = 0

                    For CtxLoopF1 = 0 To 4

                        If FcontrParam(VettComb4(CtxLoopF1), CtxLoopF1) = False Then ContrTern += 1

                    Next

                    VSort(VProvBolla20, 4)
                    VSort(VProvBolla21, 4)
                    VSort(VProvBolla22, 4)
                    VSort(VProvBolla23, 4)
                    VSort(VProvBolla24, 4)

                    If FnzDC(VProvBolla20) = 90 Then ControlloSommaC += 1
                    If FnzDC(VProvBolla21) = 90 Then ControlloSommaC += 1
                    If FnzDC(VProvBolla22) = 90 Then ControlloSommaC += 1
                    If FnzDC(VProvBolla23) = 90 Then ControlloSommaC += 1
                    If FnzDC(VProvBolla24) = 90 Then ControlloSommaC += 1

                    SommaCombinazioni4 = SomJtComb(VettComb4, 5)

                    If SommaCombinazioni4 > 20 Or SommaCombinazioni4 < 10 Then
                        ControlloJolly = 0
                    Else
                        ControlloJolly = 1
                    End If

                Loop Until FDC(VettComb4) = True And ControlloSommaC <= 4 And ControlloJolly = 1 And ContrTern <= 3

                ' Cont1 counts equal-value pairs between VetSortiAmb00 and VettComb2, and Cont2
                ' does the same between VetSortiAmb01 and VettComb3. When the values are distinct,
                ' each count is the number of shared numbers.
                Cont1 = 0

                For LimiteSelNumeri = 0 To 4

                    For ContLoop = 0 To 4

                        If VetSortiAmb00(LimiteSelNumeri) = VettComb2(ContLoop) Then Cont1 = (Cont1 + 1)

                    Next
                Next

                Cont2 = 0

                For LimiteSelNumeri = 0 To 4

                    For ContLoop = 0 To 4

                        If VetSortiAmb01(LimiteSelNumeri) = VettComb3(ContLoop) Then Cont2 = (Cont2 + 1)

                    Next
                Next

                FreSomma = 0

                FreSomma = CInt(Cont1 + Cont2)

                ' A hit needs both counts above 0. For example, Cont1 1 and Cont2 2 give FreSomma
                ' 3, which is added to the points in NumeroT. UscitaNumeroStat sums NAmb+1, from 1
                ' to 5, for the average reported at the end.
                If Cont1 > 0 And Cont2 > 0 And FreSomma > 1 Then

                    NumeroT = NumeroT + FreSomma

                    NumeroR1 = NumeroR1 + Cont1

                    NumeroR2 = NumeroR2 + Cont2

                    NumeroR90 = NumeroR90 + 1

                    UscitaNumeroStat = UscitaNumeroStat + (NAmb + 1)

                    temp = 0
                    min = 0
                    estr = ""

                    ' Records the third set as one string with a space before each number, for
                    ' example " 3 17 42 60 88".
                    For ContLoop = 0 To 4

                        estr = estr + " " + CStr(VettComb4(ContLoop))

                    Next

                    LstBoxCombRis.Add(estr)

                    ' The nested loops use ascending indices, so each subset is listed once in the
                    ' set's stored order. Each hit set yields 5 quadruples, 10 triples and 10
                    ' pairs.
                    For ContLoop = 0 To 1

                        For ContLoop1 = (ContLoop + 1) To 2

                            For ContLoop2 = (ContLoop1 + 1) To 3

                                For ContLoop3 = (ContLoop2 + 1) To 4

                                    StrQuaterne = ""

                                    StrQuaterne = StrQuaterne + " " + CStr(VettComb4(ContLoop)) +
                                            " " + CStr(VettComb4(ContLoop1)) +
                                            " " + CStr(VettComb4(ContLoop2)) +
                                            " " + CStr(VettComb4(ContLoop3))

                                    LstQuaterne.Add(StrQuaterne)

                                Next

                            Next

                        Next
                    Next

                    For ContLoop = 0 To 2

                        For ContLoop1 = (ContLoop + 1) To 3

                            For ContLoop2 = (ContLoop1 + 1) To 4

                                StrTern = ""

                                StrTern = StrTern + " " + CStr(VettComb4(ContLoop)) +
                                        " " + CStr(VettComb4(ContLoop1)) +
                                        " " + CStr(VettComb4(ContLoop2))

                                LstTerni.Add(StrTern)

                            Next

                        Next

                    Next

                    For ContLoop = 0 To 3

                        For ContLoop1 = (ContLoop + 1) To 4

                            StrAmb = ""

                            StrAmb = StrAmb + " " + CStr(VettComb4(ContLoop)) +
                                        " " + CStr(VettComb4(ContLoop1))

                            LstBoxAmbi.Add(StrAmb)

                        Next

                    Next

                    ' Tallies each number of the hit set, using PosNum-1 as the index, so every
                    ' value must lie in 1..90.
                    For ContLoop = 0 To 4

                        PosNum = VettComb4(ContLoop)

                        SortiN90(PosNum - 1) = SortiN90(PosNum - 1) + 1

                    Next

                End If

                ' The hit-rate checkpoint runs only on the single case number derived from the
                ' points target, 200 for a target of 1500, and only when Consenso3 is set.
                ' PercCasiPositivi is cases per hit, so lower is better: 200 cases with 25 hits
                ' gives 8.
                If CasiPositivi = CInt(RipPercCasiPositivi / 100) And NumeroR90 > 0 And Consenso3 = True Then

                    PercCasiPositivi = CInt(CasiPositivi / NumeroR90)

                    lstNumScelti.Clear()

                    NumeroSorteggi = 0
                    SpNumeroU = 0
                    Num100 = 0
                    LimiteSpNP = 0

                    ' Takes the NumUpDownPP most frequent numbers of SortiN90 by the same
                    ' repeated-maximum method as the spia selection, so zero counts are never
                    ' chosen.
                    For StNum = 1 To CInt(NumUpDownPP.Value)

                        NumeroSorteggi = 0
                        SpNumeroU = 0
                        Num100 = 0

                        For Each StatN90 As Integer In SortiN90

                            SpNumeroU = SpNumeroU + 1

                            If StatN90 > NumeroSorteggi And Not lstNumScelti.Contains(SpNumeroU) Then

                                NumeroSorteggi = StatN90
                                Num100 = SpNumeroU

                            End If
                        Next

                        If Num100 > 0 Then

                            lstNumScelti.Add(Num100)

                        End If

                    Next

                    ' LimiteSpNP becomes the 1-based rank of Passo among the chosen numbers, or
                    ' stays 0 when Passo is absent.
                    For CaPo1 = 1 To lstNumScelti.Count

                        If lstNumScelti(CaPo1 - 1) = Passo Then
                            LimiteSpNP = CaPo1
                        End If
                    Next

                    ' The phase-1 values are rejected when the ratio is above LimiteMCP or Passo
                    ' is not among the most frequent numbers. Consenso2 is set, so a restart runs
                    ' phase 1 again.
                    If PercCasiPositivi > LimiteMCP Or Not lstNumScelti.Contains(Passo) Or LimiteSpNP > NumUpDownPP.Value Then

                        Consenso2 = True

                        PercUscita = 0

                        ' Average of NAmb+1 over the hits so far. NumeroR90 is at least 1 in this
                        ' branch.
                        PercUscita = UscitaNumeroStat / NumeroR90

                        LabeldiStato.Text = " % CasiPositivi Bassa "

                        If Ripetizioni < 1 Then
                            LabelAvvisi.Text = " Percentuale Casi positivi bassa, Rigenera e riprova, oppure premi Elaborazione "
                        End If

                        BtnStop.BackColor = Color.GreenYellow

                        TextBoxPasso.Text = CStr(Passo)

                        TextBoxPasso2.Text = CStr(PercUscita)

                        TextBoxMCP.Text = CStr(PercCasiPositivi)

                        LbelRPCP.Text = CStr(LimiteSpNP)

                        Application.DoEvents()

                        ' Within a repetition series, Ripetizioni 1 to NumVSele, the same
                        ' repetition restarts without advancing Ripetizioni. Otherwise Exit Sub
                        ' leaves without the cleanup at EndbutPPP, so ButtonDati stays disabled
                        ' and Consenso and Consenso3 keep their values.
                        If Ripetizioni > 0 And Ripetizioni < NumVSele + 1 Then

                            LstBoxAmbi.Clear()
                            LstTerni.Clear()
                            LstBoxCombRis.Clear()
                            LstQuaterne.Clear()

                            GoTo PartenzaFunzInizio
                        Else

                            Exit Sub
                        End If

                    Else

                        ' Accepted checkpoint: the search continues in the same case loop.
                        LabelAvvisi.Text = " Attendi sto eseguendo l'elaborazione " + CStr(Ripetizioni) + " di " + CStr(NumVSele)

                        LabeldiStato.Text = " Fase 3 "

                        Application.DoEvents()

                    End If

                ElseIf CasiPositivi = CInt(RipPercCasiPositivi / 100) And NumeroR90 = 0 Then

                    ' Reached when the checkpoint case has no hits at all. This branch does not
                    ' require Consenso3, and it restarts or exits as above without showing
                    ' statistics.
                    Consenso2 = True

                    LabeldiStato.Text = " % CasiPositivi Bassa "

                    If Ripetizioni < 1 Then
                        LabelAvvisi.Text = " Percentuale Casi positivi bassa, Rigenera e riprova, oppure premi Elaborazione "
                    End If

                    BtnStop.BackColor = Color.LemonChiffon

                    Application.DoEvents()

                    If Ripetizioni > 0 And Ripetizioni < NumVSele + 1 Then

                        LstBoxAmbi.Clear()
                        LstTerni.Clear()
                        LstBoxCombRis.Clear()
                        LstQuaterne.Clear()

                        GoTo PartenzaFunzInizio
                    Else

                        Exit Sub
                    End If

                End If

                ' Completion: the points have passed LimitePT. NumeroT grows only together with
                ' NumeroR90, so NumeroR90 is at least 1 here whenever LimitePT is not negative,
                ' and the divisions below have a non-zero divisor.
                If NumeroT > LimitePT Then

                    flag = True

                    lstNumScelti.Clear()

                    NumeroSorteggi = 0
                    SpNumeroU = 0
                    Num100 = 0
                    LimiteSpNP = 0

                    For StNum = 1 To CInt(NumUpDownPP.Value)

                        NumeroSorteggi = 0
                        SpNumeroU = 0
                        Num100 = 0

                        For Each StatN90 As Integer In SortiN90

                            SpNumeroU = SpNumeroU + 1

                            If StatN90 > NumeroSorteggi And Not lstNumScelti.Contains(SpNumeroU) Then

                                NumeroSorteggi = StatN90
                                Num100 = SpNumeroU

                            End If
                        Next

                        If Num100 > 0 Then

                            lstNumScelti.Add(Num100)

                        End If

                    Next

                    For CaPo1 = 1 To lstNumScelti.Count

                        If lstNumScelti(CaPo1 - 1) = Passo Then
                            LimiteSpNP = CaPo1
                        End If
                    Next

                    PercCasiPositivi = CInt(CasiPositivi / NumeroR90)

                    UscitaNumeroStat = UscitaNumeroStat / NumeroR90

                    TextBoxPasso.Text = CStr(Passo)

                    TextBoxPasso2.Text = CStr(UscitaNumeroStat)

                    TextBoxPunti1.Text = CStr(NumeroR1)
                    TextBoxPunti2.Text = CStr(NumeroR2)

                    TextBoxCasiPos.Text = CStr(NumeroR90)
                    TextBoxPuntegTot.Text = CStr(NumeroT)

                    TextBoxCasiEsam.Text = CStr(CasiPositivi)

                    TextBoxMCP.Text = CStr(PercCasiPositivi)

                    LbelRPCP.Text = CStr(LimiteSpNP)

                    ' LstPassiOk and LstPercCasiPositiviOk collect the offset and ratio of every
                    ' completed run or repetition.
                    LstPassiOk.Add(Passo)
                    LstPercCasiPositiviOk.Add(PercCasiPositivi)

                    ' With more than one repetition, the first copies the result lists into new B
                    ' lists and each later one appends to them. The B lists therefore hold the
                    ' results of every repetition.
                    If NumUpDownPv.Value > 1 Then

                        If Ripetizioni = 1 Then

                            LstBoxAmbiB = LstBoxAmbi.ToList
                            LstTerniB = LstTerni.ToList
                            LstBoxCombRisB = LstBoxCombRis.ToList

                            LstQuaterneB = LstQuaterne.ToList

                        End If

                        If Ripetizioni > 1 Then

                            For Each com1 In LstBoxAmbi

                                LstBoxAmbiB.Add(com1)

                            Next

                            For Each com1 In LstBoxCombRis

                                LstBoxCombRisB.Add(com1)

                            Next

                            For Each com1 In LstQuaterne

                                LstQuaterneB.Add(com1)

                            Next

                            For Each com1 In LstTerni

                                LstTerniB.Add(com1)

                            Next

                        End If

                    End If

                    ' SortiN90Totali is added to here and is never cleared in this method, so it
                    ' sums over repetitions and over earlier runs.
                    For CtxLoopF = 0 To 89
                        SortiN90Totali(CtxLoopF) += SortiN90(CtxLoopF)
                    Next

                    ' Writes one line per number: the number, its count in this repetition and the
                    ' running total, separated by fixed runs of blanks.
                    For ConteggioRusc = 1 To 90

                        StringaUsciti = CStr(SortiN90(ConteggioRusc - 1))
                        StringaUsciti = CStr(ConteggioRusc) + "       " + StringaUsciti + "       Totale =   " + CStr(SortiN90Totali(ConteggioRusc - 1))

                        ListaNpiuUsciti.Add(StringaUsciti)

                    Next

                    ' Repetitions advance only when Ripetizioni starts above 0; a run entered with
                    ' 0 finishes here in one pass. Before the next repetition, ListaNpiuUsciti is
                    ' cleared, phase 1 is regenerated and the code waits one second before
                    ' restarting. The list therefore ends up with only the last repetition's
                    ' lines.
                    If Ripetizioni > 0 And Ripetizioni < NumVSele Then

                        Ripetizioni = Ripetizioni + 1

                        LabelAvvisi.Text = " Attendi sto eseguendo l'elaborazione " + CStr(Ripetizioni) + " di " +
                                           CStr(NumVSele)

                        Consenso2 = True
                        ListaNpiuUsciti.Clear()

                        Application.DoEvents()
                        Thread.Sleep(1000)

                        GoTo PartenzaFunzInizio

                    End If

                    ' The working lists are replaced by the accumulated B lists, so the results of
                    ' all repetitions show together.
                    If NumUpDownPv.Value > 1 Then

                        LstBoxAmbi.Clear()
                        LstTerni.Clear()
                        LstBoxCombRis.Clear()
                        LstQuaterne.Clear()

                        LstBoxAmbi = LstBoxAmbiB.ToList
                        LstTerni = LstTerniB.ToList
                        LstBoxCombRis = LstBoxCombRisB.ToList

                        LstQuaterne = LstQuaterneB.ToList

                    End If
                    LabelOraFine.Text = My.Computer.Clock.LocalTime.ToLongTimeString

                    ' Reset so the next call starts as a single run unless Ripetizioni is set
                    ' again. Exit For ends the case loop, and flag, set above, ends the phase-2
                    ' loop.
                    Ripetizioni = 0

                    ButtonPiùSortiti.Visible = True
                    Exit For

                End If

                ' The bar tracks points against LimitePT as its maximum.
                ProgressBar1.Value = NumeroT

                ' Loops while Pausa is 0, polling every 250 ms. LimitePT is re-read so the target
                ' can change during a pause; non-numeric text keeps the previous value.
                While True

                    Application.DoEvents()

                    If Pausa <> 0 Then Exit While

                    Try
                        LimitePT = CInt(TextBoxLimitePT.Text)
                    Catch ex As InvalidCastException
                    End Try

                    ProgressBar1.Maximum = LimitePT
                    LabeldiStato.Text = " Pausa "
                    BtnPausa.Text = ">"

                    Application.DoEvents()

                    Thread.Sleep(250)

                End While

                ' A stop can also arrive through the pause loop, which exits on any non-zero
                ' Pausa. The stop is then handled here, the same way as during the draws.
                If Pausa = 2 Then
                    Pausa = 1
                    flag = True
                    LabelAvvisi.Text = " Hai fermato la ricerca numerica, seleziona una Ruota."
                    Application.DoEvents()
                    GoTo EndbutPPP
                End If

            Next

        Loop Until flag = True

        ' Only the completion path re-enables BtnElabora, shows ButtonVisualizza and posts the
        ' finish message.
        BtnElabora.Enabled = True
        ButtonVisualizza.Visible = True

        LabelAvvisi.Text = " Ho terminato la ricerca numerica, ok ora puoi Visualizzare i risultati."

' Shared exit for completion and stop. It clears Consenso and Consenso3, restores ButtonDati and
' disables the pause and stop buttons.
EndbutPPP:

        Consenso = False
        Consenso3 = False
        ButtonDati.Visible = True
        ButtonDati.Enabled = True
        BtnStop.Enabled = False
        BtnPausa.Enabled = False

        LabeldiStato.Text = " Fine Elaborazione "
        Application.DoEvents()

    End Sub

End Class
