' Runs the long number search behind the form's Elaborazione action as one routine on the UI
' thread, keeping the form responsive through Application.DoEvents and reading stop and pause
' requests from the class-level Pausa field. It can first rank favoured numbers from statistics.
' Then, when Consenso2 is set, it builds a step Passo, a shuffled permutation of 1 to 90 in VetN90
' and one coefficient per number in VetCoefic, retrying rounds until enough generated numbers land
' in VettComb2 and VettComb3. Phase two draws three five-number sets per iteration from those
' tables and scores iterations whose first two sets overlap VettComb2 and VettComb3. For scored
' iterations it stores the third set VettComb4 with its pairs, triples and quadruples in result
' lists and adds per-number counts to SortiN90. An early checkpoint restarts at label K1 with new
' coefficients when the hit rate looks poor, and reaching the score target either chains the next
' repetition through K1 or ends the run.
Option Explicit On
Imports System.Threading

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Runs entirely on the calling thread and yields only through Application.DoEvents, so stop
    ''' and pause handlers act by changing Pausa, and the checks inside the loops see the change. A
    ''' stop or a normal finish reaches label 4, which resets Consenso, Consenso3 and the buttons. A
    ''' failed checkpoint outside a repetition run leaves through label 5 and skips those resets.
    ''' </summary>
    Public Sub Elaborazione()
        Dim VetNumScelti() As Integer
        Dim MioNumero As Integer
        Dim TNum As Short
        ' The start time is shown now; the end time is filled in only after a full finish.
        LabelOraInizio.Text = My.Computer.Clock.LocalTime.ToLongTimeString
        LabelOraFine.Text = "00.00.00"
        LabeldiStato.Text = " Attendi sto Elaborando "
        LabelAvvisi.Text = " Per favore attendi sto procedendo all'elaborazione grazie. "
        ' ButtonVisualizza reappears only after a normal finish, while ButtonDati is enabled again
        ' at label 4.
        ButtonVisualizza.Visible = False
        ButtonDati.Enabled = False
        ' Scales the score limit to an iteration count for the early checkpoint. The division is
        ' floating point and the assignment rounds, so a limit of 1000 gives 13333, and the
        ' checkpoint below fires at iteration CInt(133.33) = 133.
        Dim ValoreLimite As Int32 = CInt(TextBoxLimitePT.Text) / 1500 * 20000
        ' Emptied before the optional ranking, so when Rdbt0 skips the ranking the list stays
        ' empty and the favoured-number substitution in phase two is not taken.
        lstNumScelti2.Clear()
        LstStatEstrazFreq90n.Clear()
        ' Unseeded generator, used only for the statistical and favoured-number substitutions in
        ' phase two.
        Dim rndLocale As New Random
        Application.DoEvents()
        Dim StatEstrFreq As Integer, c2 As Integer, Tagl As Integer, at As Integer
        ' CasiPos, ap and aq accumulate overlap scores of scored iterations; CasiPos is the total
        ' that is compared with LimGiuste to finish a run.
        Dim CasiPos As Integer
        Dim ar As Integer
        Dim ap As Integer
        Dim aq As Integer
        ' MediaCasSenzValg holds iterations per scored iteration, rounded to Integer, and is
        ' compared with LimitePuntegg at the checkpoint.
        Dim MediaCasSenzValg As Integer
        Dim TotElaborazioni As Int32
        Dim TotRipetizioni As Int32
        Dim RuotaSelect As Short
        Dim StatEstrFreq90 As String
        ' MedieSpunta sums r + 1 over scored iterations and becomes their average, a value from 1
        ' to 5, at the end.
        Dim MedieSpunta As Double
        Dim Moltipl As Double
        Dim m As Integer
        Dim LimitePuntegg As Int32
        Dim PosPas As Int32
        Dim rndTotEstrazi As Random
        Dim h As Integer, r As Integer, rrr As Int32
        ' Set to 1 only when fresh statistics were built; that enables the per-slot statistical
        ' substitution on even iterations of phase two.
        Dim FlagStat As Short
        Dim T2 As Int32
        Dim vt() As Integer, vt3() As Integer, V_ev() As Integer, V_od() As Integer
        Dim Compos0 As Integer
        Dim Compos0F As Integer
        Dim Aterno2 As String
        Dim Aterno3 As String
        Dim Ambi45 As String
        Dim Ambi4 As String
        Dim Ssn As Integer
        Dim Sns As Integer
        Dim Snn As Integer
        Dim LimGiuste As Int32
        Dim cc As Int32
        Dim jtot As Int32
        Dim t As Integer
        Dim nx As Int32, nb As Int32, Ntagl As Int32
        Dim NumUscitePerc As Short
        Dim rndVV As Integer
        Dim Ritorno As Boolean
        Dim ValCorretto As Boolean
        Dim Valore As Boolean
        Dim DataEstr As String

        ' The draw date and wheel label are passed to FunStatFreq90n100C here and to
        ' StatisticheNscelti at each round.
        DataEstr = TextBoxDataEstrazione.Text
        Dim Ruota As String = Label3Ruota.Text
        FlagStat = 0
        ' With ButtonEsiti enabled, statistics for the chosen wheel and date are rebuilt, and the
        ' pool LstStatEstrazFreq90n is shuffled in place.
        If ButtonEsiti.Enabled = True Then
            FunStatFreq90n100C(Ruota, DataEstr)
            MischiaLista(LstStatEstrazFreq90n, LstStatEstrazFreq90n.Count - 1)
            FlagStat = 1
        End If

        ' TNum sets how many favoured numbers to rank. If none of the three buttons is checked it
        ' stays 0 and the ranking loop does not run.
        If Rdbt60.Checked = True Then TNum = 60
        If Rdbt40.Checked = True Then TNum = 40
        If Rdbt30.Checked = True Then TNum = 30

        ' Rdbt0 skips ranking entirely, leaving lstNumScelti2 empty and VetNumScelti unallocated.
        ' Phase two tests the list count before it touches the array.
        If Rdbt0.Checked = True Then GoTo K1

        ' When the VirtNum90StatNspia table is in use, NupD_Cicli is forced to 2, which later
        ' limits the statistical index range Mega to 36.
        If VirtNum90StatNspia(0) <> 0 Then NupD_Cicli.Value = 2
        ' Ranks favoured numbers by repeated selection. Each pass scans all entries, where the
        ' 1-based position c2 is the number itself, and picks the largest count not yet chosen.
        ' VirtNum90StatNspia is used when its first entry is non-zero, otherwise Num90StatNspia.
        For n1 As Short = 1 To TNum
            StatEstrFreq = 0
            c2 = 0
            at = 0
            If VirtNum90StatNspia(0) <> 0 Then

                For Each f As Integer In VirtNum90StatNspia
                    c2 = c2 + 1
                    ' The strict comparison keeps the lowest number among equal counts and never
                    ' picks a zero count. For counts 5, 9, 9 at numbers 1 to 3 (others zero), the
                    ' passes pick 2, then 3, then 1.
                    If f > StatEstrFreq And Not lstNumScelti2.Contains(c2) Then
                        StatEstrFreq = f
                        at = c2
                    End If
                Next

            Else

                For Each f As Integer In Num90StatNspia
                    c2 = c2 + 1
                    If f > StatEstrFreq And Not lstNumScelti2.Contains(c2) Then
                        StatEstrFreq = f
                        at = c2
                    End If
                Next

            End If
            ' When every remaining count is zero, at stays 0 and nothing is added, so the list can
            ' end up shorter than TNum.
            If at > 0 Then lstNumScelti2.Add(at)
        Next

        ' Copies the ranking into an array for indexed access in phase two; an empty list gives an
        ' empty array.
        ReDim VetNumScelti(lstNumScelti2.Count - 1)

        For l3 As Int32 = 0 To lstNumScelti2.Count - 1
            VetNumScelti(l3) = lstNumScelti2(l3)
        Next

' Re-entry point for every new round. A failed checkpoint or the start of the next repetition
' jumps here, skipping the setup above but redoing all the per-round resets below.
K1:

        ' The body runs once and leaves through Exit Do at its end; rounds repeat only through
        ' jumps back to K1.
        Do

            Dim TFiss As New List(Of Integer)

            ' TFiss is fetched once per round and is the list that FuncPresStat checks each
            ' VettComb4 candidate against. The empty list created on the line above is replaced.
            TFiss = StatisticheNscelti(Ruota, DataEstr, Nothing)

            ' ar is the per-iteration step of phase two and restarts from 0 in each round.
            ar = 0
            ' Time-seeded generator for the table indexes r and h in phase two. The seed is the
            ' current millisecond times the current second, so at 12.345 seconds it is 345 * 12 =
            ' 4140.
            rndTotEstrazi = New Random(DateTime.Now.Millisecond * DateTime.Now.Second)
            h = 0
            r = 0
            Tagl = 0
            rrr = 0

            ' vt3 and vt hold the two five-number sets compared with VettComb2 and VettComb3.
            ' Their contents are zeroed again at the start of each phase-two pass.
            ReDim vt(4)
            ReDim vt3(4)

            Compos0 = 0
            Compos0F = 0
            CasiPos = 0
            ap = 0
            aq = 0

            Ssn = 0
            Sns = 0
            Snn = 0
            TotElaborazioni = 0
            MedieSpunta = 0
            MediaCasSenzValg = 0
            Aterno2 = ""
            Aterno3 = ""
            Ambi4 = ""
            Ambi45 = ""

            ' V_od and V_ev are the two check sets built for each position d in the coefficient
            ' phase.
            ReDim V_ev(4)
            ReDim V_od(4)

            ' LimGiuste is the total score that ends a run; the assignment converts the text box's
            ' text to Int32.
            LimGiuste = TextBoxLimitePT.Text

            ' LimitePuntegg is the highest accepted iterations-per-hit average at the checkpoint;
            ' TotRipetizioni is the number of repetitions requested.
            LimitePuntegg = NumUpDown2.Value
            TotRipetizioni = NumUpDownPv.Value

            rndVV = 0
            NumUscitePerc = 0

            PosPas = 0

            ' The coefficient phase runs only when Consenso2 is set; otherwise phase two reuses
            ' Passo, VetN90 and VetCoefic from the previous round. Every path that restarts at K1
            ' sets Consenso2 first, and this phase clears it when it succeeds.
            If Consenso2 = True Then

                Dim cx As Int32

                ' Starts every coefficient at 0 before the trial rounds fill them by position.
                For cx = 0 To 89
                    VetCoefic(cx) = 0
                Next

                Dim c As Int32

                ' MioNumero counts coefficient phases in this call and is the divisor for the
                ' average shown in LblMediaLoop.
                MioNumero = MioNumero + 1
                LabeldiStato.Text = " Fase1 "
                LblCount.Text = CStr(MioNumero)
                Application.DoEvents()

                ' dichiarazioni variab.
                Dim rndMoltiplic As New Random(DateTime.Now.Millisecond * DateTime.Now.Second)
                Dim Moltiplic As Double = 0
                Dim Comb1Pos As Int32 = 0
                Dim Comb3Pos As Int32 = 0
                Dim PresSeq As Int32 = 0
                Dim pbm As Int32 = 0
                Dim qbm As Int32 = 0
                Dim NumCoef As Int32 = 0
                ' Lower bound for the combined hit count pbm + qbm. It starts at 170 and is eased
                ' downward every 50 rounds.
                Dim RangeGiuste2 = 170
                ' nr counts rounds since the last easing. Starting at -1 makes the first round 0,
                ' so the first easing happens on round 51.
                Dim nr As Int32 = -1
                Dim Tentativi As Int32 = 0
                ' LimCorrettoFuncz counts consecutive failed attempts at the current position d.
                Dim LimCorrettoFuncz As Int32 = 0
                ' NumPassi counts rounds abandoned after 1000 failures and is shown as Rip. when
                ' the phase ends.
                Dim NumPassi As Int32 = 0
                Dim ValCoe As Boolean = False
                Dim PassCorretto As Boolean

                ' Declared without an initializer, so within this call its value survives later
                ' passes of the enclosing loops and accumulates the round count over every
                ' coefficient phase.
                Dim NrLoop As Int32

                ' Each pass is one trial round: choose Passo, build VetN90, then try to find a
                ' coefficient for all 90 positions. Rounds repeat until the hit counts pass the
                ' acceptance test.
                Do

                    nr = nr + 1
                    Tentativi = Tentativi + 1
                    LimCorrettoFuncz = 0

                    ' Reseeds the Rnd generator from the system timer before the random stages.
                    Randomize()

                    PassCorretto = False

                    ' Draws Passo until it is 1 or one of the primes below 90 listed in the Case.
                    Do
                        ' For any Passo of 0 or more, each pass draws a fresh value from 1 to 117
                        ' instead of reusing the last one.
                        If Passo > 0 Or Passo = 0 Then
                            Tagl = Int(Rnd() * 117) + 1
                            Passo = Tagl
                        End If

                        If Passo > 1 Then

                            ' Scaling by 1.3 brings the 1-to-117 draw down to values up to about
                            ' 90.
                            Passo = Passo / 1.3

                            ' A draw that scales to 9 or 10 is moved to 11 and therefore accepted
                            ' as 11.
                            If Passo = 10 Or Passo = 9 Then
                                Passo = 11
                            End If

                            If Passo < 1 Then
                                Passo = 1
                            End If

                        End If


                        Select Case Passo

                            Case 1, 2, 3, 5, 7, 11, 13, 17, 19, 23, 29, 31, 37, 41, 43, 47, 53, 59, 61, 67, 71, 73, 79, 83, 89
                                PassCorretto = True

                        End Select

                    Loop Until PassCorretto = True

                    ' The accepted step is offset by a random 1 to 90 and wrapped once. The
                    ' largest sum, 89 + 90 = 179, wraps to 89, so Passo ends in 1 to 90.
                    Randomize()
                    Tagl = Int(Rnd() * 90) + 1
                    Passo = Passo + Tagl

                    If Passo > 90 Then
                        Passo = Passo - 90
                    End If

                    ' Zeroing first matters because 0 never equals a drawn value, so the duplicate
                    ' test below sees only numbers already placed in this round.
                    For cc = 0 To 89
                        VetN90(cc) = 0
                    Next

                    Randomize()

                    ' Fills VetN90 with a permutation of 1 to 90. Each draw is shifted by Passo
                    ' and wrapped, and a value already present sends c back one step so the same
                    ' slot is drawn again; the last slots can need many draws.
                    For c = 0 To 89
                        ValCorretto = True

                        Tagl = Int(Rnd() * 90) + 1
                        Tagl = Tagl + Passo

                        If Tagl > 90 Then
                            Tagl = Tagl - 90
                        End If

                        For c3 As Int32 = 0 To 89
                            If Tagl = VetN90(c3) Then
                                ' Lowering the For counter makes Next revisit the same index, and
                                ' ValCorretto stops the duplicate from being stored.
                                c = c - 1
                                ValCorretto = False
                            End If
                        Next

                        If ValCorretto = True Then
                            VetN90(c) = Tagl
                        End If

                    Next

                    ' Shuffles the permutation so its order no longer follows the draw order.
                    Mischia(VetN90, VetN90.Length - 1)

                    ' Searches one coefficient for each position d, 1 to 90; d is lowered on
                    ' failure so the same position is retried.
                    For d As Int32 = 1 To 90

                        ' The check sets start empty for each position, and zeros never match
                        ' drawn values in 1 to 90.
                        For jc As Int32 = 0 To 4
                            V_od(jc) = 0
                            V_ev(jc) = 0
                        Next

                        ' Redraws V_od until it passes every filter: FDC accepts it, fewer than
                        ' all five position arrays give FnzDC = 90, its SomJtComb result lies from
                        ' 10 to 20, and at most three numbers fail FcontrParam.
                        Do

                            rndVV = 0

                            ' Local copies of Vpos0g to Vpos4g. Slot 3 receives the candidate for
                            ' that position, so sorting and testing leave the shared arrays
                            ' unchanged.
                            Dim VPos0(3) As Integer, VPos1(3) As Integer, VPos2(3) As Integer, VPos3(3) As Integer, VPos4(3) As Integer

                            For x1 As Int32 = 0 To 3
                                VPos0(x1) = Vpos0g(x1)
                                VPos1(x1) = Vpos1g(x1)
                                VPos2(x1) = Vpos2g(x1)
                                VPos3(x1) = Vpos3g(x1)
                                VPos4(x1) = Vpos4g(x1)
                            Next

                            Randomize()

                            ' Draws five distinct numbers; a duplicate lowers x so the same index
                            ' is drawn again.
                            For x As Int32 = 0 To 4

                                ValCorretto = True

                                Dim ck As Int32

                                Tagl = Int(Rnd() * 90) + 1

                                ' Tagl is 1 to 90 and Passo at most 90, so a single wrap keeps the
                                ' result in 1 to 90.
                                Tagl = Tagl + Passo
                                If Tagl > 90 Then Tagl = Tagl - 90

                                For ck = 0 To 4
                                    If Tagl = V_od(ck) Then

                                        ValCorretto = False

                                    End If
                                Next

                                If ValCorretto = True Then

                                    V_od(x) = Tagl

                                    Select Case x

                                        Case 0

                                            VPos0(3) = Tagl

                                        Case 1

                                            VPos1(3) = Tagl

                                        Case 2

                                            VPos2(3) = Tagl

                                        Case 3

                                            VPos3(3) = Tagl

                                        Case 4

                                            VPos4(3) = Tagl

                                    End Select

                                Else

                                    x = x - 1

                                End If

                            Next

                            ' Sorting before the position check means FcontrParam gets each number
                            ' with its place in VSort's order, not its draw order.
                            VSort(V_od, 5)

                            PresSeq = 0

                            For nc As Int32 = 0 To 4
                                If FcontrParam(V_od(nc), nc) = False Then PresSeq = PresSeq + 1
                            Next

                            VSort(VPos0, 4)
                            VSort(VPos1, 4)
                            VSort(VPos2, 4)
                            VSort(VPos3, 4)
                            VSort(VPos4, 4)

                            ' rndVV counts how many of the five position arrays FnzDC rates at 90;
                            ' all five rates at 90 reject the candidate.
                            If FnzDC(VPos0) = 90 Then rndVV = rndVV + 1
                            If FnzDC(VPos1) = 90 Then rndVV = rndVV + 1
                            If FnzDC(VPos2) = 90 Then rndVV = rndVV + 1
                            If FnzDC(VPos3) = 90 Then rndVV = rndVV + 1
                            If FnzDC(VPos4) = 90 Then rndVV = rndVV + 1

                            ' Only sets whose SomJtComb result lies from 10 to 20 inclusive are
                            ' kept; NumUscitePerc carries that verdict to the loop test.
                            Dim soml As Int32 = SomJtComb(V_od, 5)

                            If soml > 20 Or soml < 10 Then
                                NumUscitePerc = 0
                            Else
                                NumUscitePerc = 1
                            End If

                            ' Pausa = 2 is the stop request: Pausa is reset to 1, flag is raised,
                            ' and control jumps to label 4, abandoning the coefficient search.
                            If Pausa = 2 Then
                                Pausa = 1
                                flag = True
                                LabelAvvisi.Text = " Hai fermato la ricerca numerica, seleziona una Ruota."
                                Application.DoEvents()
                                GoTo 4
                            End If

                            Application.DoEvents()

                        Loop While FDC(V_od) = False Or rndVV > 4 Or NumUscitePerc = 0 Or PresSeq > 3  ' "DC" AMBETTO

                        ' Builds the second check set V_ev with the same procedure and the same
                        ' filters.
                        Do

                            rndVV = 0
                            NumUscitePerc = 0

                            Dim VPos0(3) As Integer, VPos1(3) As Integer, VPos2(3) As Integer, VPos3(3) As Integer, VPos4(3) As Integer

                            For x1 As Int32 = 0 To 3
                                VPos0(x1) = Vpos0g(x1)
                                VPos1(x1) = Vpos1g(x1)
                                VPos2(x1) = Vpos2g(x1)
                                VPos3(x1) = Vpos3g(x1)
                                VPos4(x1) = Vpos4g(x1)
                            Next

                            Randomize()

                            For x As Int32 = 0 To 4

                                ValCorretto = True

                                Dim ck As Int32

                                Tagl = Int(Rnd() * 90) + 1
                                Tagl = Tagl + Passo

                                If Tagl > 90 Then
                                    Tagl = Tagl - 90
                                End If

                                For ck = 0 To 4
                                    If Tagl = V_ev(ck) Then

                                        ValCorretto = False

                                    End If
                                Next

                                If ValCorretto = True Then

                                    V_ev(x) = Tagl

                                    Select Case x

                                        Case 0

                                            VPos0(3) = Tagl

                                        Case 1

                                            VPos1(3) = Tagl

                                        Case 2

                                            VPos2(3) = Tagl

                                        Case 3

                                            VPos3(3) = Tagl

                                        Case 4

                                            VPos4(3) = Tagl

                                    End Select

                                Else

                                    x = x - 1

                                End If

                            Next

                            VSort(V_ev, 5)

                            PresSeq = 0

                            For nc As Int32 = 0 To 4
                                If FcontrParam(V_ev(nc), nc) = False Then PresSeq = PresSeq + 1
                            Next

                            VSort(VPos0, 4)
                            VSort(VPos1, 4)
                            VSort(VPos2, 4)
                            VSort(VPos3, 4)
                            VSort(VPos4, 4)

                            If FnzDC(VPos0) = 90 Then rndVV = rndVV + 1
                            If FnzDC(VPos1) = 90 Then rndVV = rndVV + 1
                            If FnzDC(VPos2) = 90 Then rndVV = rndVV + 1
                            If FnzDC(VPos3) = 90 Then rndVV = rndVV + 1
                            If FnzDC(VPos4) = 90 Then rndVV = rndVV + 1

                            Dim soml As Int32 = SomJtComb(V_ev, 5)

                            If soml > 20 Or soml < 10 Then
                                NumUscitePerc = 0
                            Else
                                NumUscitePerc = 1
                            End If


                            If Pausa = 2 Then
                                Pausa = 1
                                flag = True
                                LabelAvvisi.Text = " Hai fermato la ricerca numerica, seleziona una Ruota."
                                Application.DoEvents()
                                GoTo 4
                            End If
                            Application.DoEvents()

                        Loop While FDC(V_ev) = False Or rndVV > 4 Or NumUscitePerc = 0 Or PresSeq > 3  ' "DC" AMBETTO

                        ' Ok1 and Ok2 record whether this position's two generated numbers hit
                        ' their target sets.
                        Dim Ok1 As Boolean = False
                        Dim Ok2 As Boolean = False

                        Randomize()
                        ' Tagl picks one of the five VettComb1 entries, index 0 to 4, as the seed
                        ' for the first number.
                        Tagl = Int(Rnd() * 5) + 1

                        ' Moltiplic is a random integer from 1 to Passo + d + VetN90(d - 1),
                        ' divided by 3.141. With Passo 5, d 1 and VetN90(0) = 7 it lies between
                        ' 1/3.141 and 13/3.141, about 0.32 to 4.14. It becomes the position's
                        ' coefficient if both hits succeed.
                        Moltiplic = rndMoltiplic.Next(1, Passo + 1 + d + VetN90(d - 1)) / 3.141

                        ' The sum can exceed 180, so a repeated-subtraction loop, not a single
                        ' wrap, brings it into 1 to 90.
                        Ssn = VettComb1(Tagl - 1) + d + VetN90(d - 1)

                        Do
                            If Ssn > 90 Then
                                Ssn = Ssn - 90
                            End If
                        Loop Until Ssn <= 90

                        ' Both divisions are floating point and both results are rounded to
                        ' Integer. With Moltiplic 10, Ssn 40 and VetN90(d - 1) = 7, the inner
                        ' value is 400 / 3.141 + 7 = 134.35, rounded to 134; divided by 1.3 that
                        ' is 103.08, stored as 103, and wrapped to 13.
                        Comb1Pos = CInt((Moltiplic * Ssn) / 3.141 + VetN90(d - 1)) / 1.3

                        Do
                            If Comb1Pos > 90 Then
                                Comb1Pos = Comb1Pos - 90
                            End If
                        Loop Until Comb1Pos <= 90

                        ' Continuing the example with Passo 5: 13 + 5 + 7 = 25, already in range.
                        Comb1Pos = Comb1Pos + Passo + VetN90(d - 1)

                        Do
                            If Comb1Pos > 90 Then
                                Comb1Pos = Comb1Pos - 90
                            End If
                        Loop Until Comb1Pos <= 90

                        ' AMBO DEL POSTO ZERO   ' POSTO UNO DELLA COMBO U

                        For ic As Int32 = 0 To 4
                            ' A hit on VettComb2 or VettComb3 at index ic sets Ok1 and raises pbm.
                            ' A hit only on V_od at that index also sets Ok1 but lowers pbm, never
                            ' below 0. Every matching index counts, so one number can score more
                            ' than once.
                            If Comb1Pos = VettComb2(ic) Or Comb1Pos = VettComb3(ic) Or Comb1Pos = V_od(ic) Then
                                Ok1 = True
                                If Comb1Pos = VettComb2(ic) Or Comb1Pos = VettComb3(ic) Then
                                    pbm = pbm + 1
                                Else
                                    If pbm > 0 Then
                                        pbm = pbm - 1
                                    End If
                                End If
                            End If
                        Next

                        ' Second number of the position: the same recipe seeded from VettComb2
                        ' with the same Moltiplic, checked against VettComb3, VettComb2 and V_ev,
                        ' and scored into qbm.
                        Tagl = Int(Rnd() * 5) + 1
                        Sns = VettComb2(Tagl - 1) + d + VetN90(d - 1)

                        Do
                            If Sns > 90 Then
                                Sns = Sns - 90
                            End If
                        Loop Until Sns <= 90


                        ' AMBO DEL POSTO 1
                        Comb3Pos = CInt((Moltiplic * Sns) / 3.141 + VetN90(d - 1)) / 1.3

                        ' Comb3Pos is computed like Comb1Pos, from Sns instead of Ssn.
                        Do
                            If Comb3Pos > 90 Then
                                Comb3Pos = Comb3Pos - 90
                            End If
                        Loop Until Comb3Pos <= 90

                        Comb3Pos = Comb3Pos + Passo + VetN90(d - 1)

                        Do
                            If Comb3Pos > 90 Then
                                Comb3Pos = Comb3Pos - 90
                            End If
                        Loop Until Comb3Pos <= 90

                        For y As Int32 = 0 To 4

                            If Comb3Pos = VettComb3(y) Or Comb3Pos = VettComb2(y) Or Comb3Pos = V_ev(y) Then

                                Ok2 = True

                                If Comb3Pos = VettComb3(y) Or Comb3Pos = VettComb2(y) Then
                                    qbm = qbm + 1
                                Else
                                    If qbm > 0 Then
                                        qbm = qbm - 1
                                    End If
                                End If

                            End If

                        Next

                        ' The coefficient is stored only when both numbers hit; otherwise d is
                        ' lowered so Next retries the same position with new random values.
                        If Ok1 = True And Ok2 = True Then
                            VetCoefic(d - 1) = Moltiplic
                            LimCorrettoFuncz = 0
                        Else
                            d = d - 1
                            LimCorrettoFuncz = LimCorrettoFuncz + 1
                        End If

                        ' After 1000 consecutive failures at one position the round is abandoned
                        ' and NumPassi counts it. LimCorrettoFuncz returns to 0 on a success and at
                        ' the start of each round.
                        If LimCorrettoFuncz = 1000 Then
                            NumPassi = NumPassi + 1
                            Exit For
                        End If

                        Application.DoEvents()

                    Next

                    ' pbm and qbm accumulate over all positions of the round, so NumCoef is the
                    ' round's net hit count.
                    NumCoef = pbm + qbm

                    ' A round is accepted when each counter exceeds 45 and their sum lies strictly
                    ' between RangeGiuste2 and 361. A rejected round resets all three counters.
                    If pbm > 45 And qbm > 45 And (NumCoef > RangeGiuste2 And NumCoef < 361) Then
                        ValCoe = True
                    Else
                        pbm = 0
                        qbm = 0
                        NumCoef = 0
                    End If

                    ' Every 50 further rounds the lower bound drops by 10 (170, 160 and so on)
                    ' until it reaches 90, where it stays.
                    If nr = 50 Then
                        nr = 0
                        If RangeGiuste2 > 90 Then
                            RangeGiuste2 = RangeGiuste2 - 10
                        End If
                    End If

                    ' The stop request is checked once per round, as well as inside the draw
                    ' loops.
                    If Pausa = 2 Then
                        Pausa = 1
                        flag = True
                        LabelAvvisi.Text = " Hai fermato la ricerca numerica, seleziona una Ruota."
                        Application.DoEvents()
                        GoTo 4
                    End If

                    Application.DoEvents()

                Loop While ValCoe = False Or LimCorrettoFuncz = 1000

                ' Clearing Consenso2 makes the next K1 round skip this phase unless a checkpoint
                ' or a new repetition sets it again.
                Consenso2 = False

                LabeldiStato.Text = "Inizio Fase 2  "
                ' Shows the abandoned rounds and the total rounds tried in this phase.
                LabelStatistica.Text = " Rip. " & CStr(NumPassi) & "  Loop " & CStr(Tentativi)
                NrLoop = NrLoop + Tentativi
                ' Average rounds per coefficient phase in this call; for example 30 rounds over 2
                ' phases shows 15.
                LblMediaLoop.Text = (CDbl(NrLoop) / MioNumero).ToString
                Application.DoEvents()

            End If

            ' Search loop of phase two. If the iteration bound is reached before the score target,
            ' flag is still false and the pass repeats with cleared counters; setting flag ends
            ' it.
            Do

                flag = False

                ' Result lists are cleared at the start of a single run and before every pass of a
                ' multi-repetition run; results gathered across repetitions live in the B lists.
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

                ' Also empties ListBoxN90 on TabStatistiche.
                TabStatistiche.ListBoxN90.Items.Clear()

                ProgressBar1.Value = 0
                ' The bar tracks CasiPos toward the score target LimGiuste.
                ProgressBar1.Maximum = LimGiuste

                ' SortiN90 counts how often each number 1 to 90, at index n - 1, appears in scored
                ' iterations.
                For m = 0 To 89
                    SortiN90(m) = 0
                Next

                For ln As Int32 = 0 To 4
                    vt3(ln) = 0
                    vt(ln) = 0
                    VettComb4(ln) = 0
                Next

                CasiPos = 0
                ap = 0
                aq = 0
                TotElaborazioni = 0
                MedieSpunta = 0
                MediaCasSenzValg = 0

                Application.DoEvents()

                ' Main search. Each iteration draws three five-number sets and scores them; the
                ' loop ends at the score target, at a failed checkpoint or on a stop request.
                For i As Int32 = 1 To 500000000

                    Randomize()

                    ' r, from 0 to 4, picks the VettComb entry used as a fixed offset in all three
                    ' sets of this iteration. It is added to MedieSpunta as r + 1 when the
                    ' iteration scores.
                    r = rndTotEstrazi.Next(0, 5)

                    ' RuotaSelect is 0 on even i, and the statistical substitution is applied only
                    ' then, so it alternates with plain draws.
                    RuotaSelect = i Mod 2
                    Ritorno = False

                    ' VetN90 is reshuffled every 5000 iterations, which changes the offsets read
                    ' through it.
                    If i Mod 5000 = 0 Then
                        Mischia(VetN90, VetN90.Length - 1)
                    End If

                    ' Same prime-step draw as for Passo, here for the iteration step ar. ar is
                    ' never negative, so each pass draws anew from 1 to 117.
                    Do
                        If ar > 0 Or ar = 0 Then
                            Tagl = Int(Rnd() * 117) + 1
                            ar = Tagl
                        End If

                        If ar > 1 Then

                            ' ar is Integer, so the quotient is rounded: 13 gives 10, which is
                            ' moved to 11 and accepted; 30 gives 23, accepted; 117 gives 90,
                            ' redrawn.
                            ar = ar / 1.3

                            If ar = 10 Or ar = 9 Then
                                ar = 11
                            End If

                            If ar < 1 Then
                                ar = 1
                            End If

                        End If


                        Select Case ar

                            Case 1, 2, 3, 5, 7, 11, 13, 17, 19, 23, 29, 31, 37, 41, 43, 47, 53, 59, 61, 67, 71, 73, 79, 83, 89
                                Ritorno = True

                        End Select

                    Loop Until Ritorno = True

                    ' Offset by 1 to 90 and wrapped once, ar ends in 1 to 90 like Passo.
                    Randomize()
                    Tagl = Int(Rnd() * 90) + 1
                    ar = ar + Tagl

                    If ar > 90 Then
                        ar = ar - 90
                    End If

                    ' Redraws vt3 until FDC accepts it and its SomJtComb result lies from 10 to
                    ' 20.
                    Do

                        For ux1 As Int32 = 0 To 4
                            ' rrr starts as a random 1 to 90 and is shifted in turn by a random
                            ' VettComb1 entry, by VettComb2(r) and by ar, wrapping once after each
                            ' shift. The result indexes VetCoefic and VetN90 at rrr - 1.
                            rrr = Int(Rnd() * 90) + 1
                            h = rndTotEstrazi.Next(0, 5)
                            rrr = rrr + VettComb1(h)
                            If rrr > 90 Then
                                rrr = rrr - 90
                            End If
                            rrr = rrr + VettComb2(r)
                            If rrr > 90 Then
                                rrr = rrr - 90
                            End If
                            rrr = rrr + ar
                            If rrr > 90 Then
                                rrr = rrr - 90
                            End If

                            Tagl = Int(Rnd() * 5) + 1
                            Ssn = VettComb1(Tagl - 1) + rrr
                            If Ssn > 90 Then
                                Ssn = Ssn - 90
                            End If

                            ' Same transform as Comb1Pos, with VetCoefic(rrr - 1) in place of
                            ' Moltiplic and VetN90(rrr - 1) as the offset.
                            Ssn = CInt((VetCoefic(rrr - 1) * Ssn) / 3.141 + VetN90(rrr - 1)) / 1.3

                            Do
                                If Ssn > 90 Then
                                    Ssn = Ssn - 90
                                End If
                            Loop Until Ssn <= 90

                            ' The offset read here uses the rrr from before this assignment, the
                            ' same value that indexed VetCoefic.
                            rrr = Ssn + Passo + VetN90(rrr - 1)

                            Do
                                If rrr > 90 Then
                                    rrr = rrr - 90
                                End If
                            Loop Until rrr <= 90

                            Valore = False
                            For x3 As Int32 = 0 To 4
                                If vt3(x3) = rrr Then
                                    ' On a duplicate, ux1 is lowered so the same slot is drawn
                                    ' again.
                                    ux1 = ux1 - 1
                                    Valore = True
                                    Exit For
                                End If
                            Next

                            If Valore = False Then vt3(ux1) = rrr

                        Next

                        VSort(vt3, 5)
                        Dim soml As Int32 = SomJtComb(vt3, 5)

                        If soml > 20 Or soml < 10 Then
                            NumUscitePerc = 0
                        Else
                            NumUscitePerc = 1
                        End If

                    Loop While FDC(vt3) = False Or NumUscitePerc = 0 ' "DC" AMBETTO

                    ' Second set vt: the same recipe with a random VettComb2 entry and
                    ' VettComb1(r) as the fixed offset; it is checked later against VettComb3.
                    Do

                        For ux1 As Int32 = 0 To 4
                            rrr = Int(Rnd() * 90) + 1
                            h = rndTotEstrazi.Next(0, 5)
                            rrr = rrr + VettComb2(h)
                            If rrr > 90 Then
                                rrr = rrr - 90
                            End If
                            rrr = rrr + VettComb1(r)
                            If rrr > 90 Then
                                rrr = rrr - 90
                            End If
                            rrr = rrr + ar
                            If rrr > 90 Then
                                rrr = rrr - 90
                            End If

                            Tagl = Int(Rnd() * 5) + 1
                            Sns = VettComb2(Tagl - 1) + rrr
                            If Sns > 90 Then
                                Sns = Sns - 90
                            End If

                            Sns = CInt((VetCoefic(rrr - 1) * Sns) / 3.141 + VetN90(rrr - 1)) / 1.3

                            Do
                                If Sns > 90 Then
                                    Sns = Sns - 90
                                End If
                            Loop Until Sns <= 90

                            rrr = Sns + Passo + VetN90(rrr - 1)

                            Do
                                If rrr > 90 Then
                                    rrr = rrr - 90
                                End If
                            Loop Until rrr <= 90

                            Valore = False

                            For x3 As Int32 = 0 To 4
                                If vt(x3) = rrr Then
                                    ux1 = ux1 - 1
                                    Valore = True
                                    Exit For
                                End If
                            Next

                            If Valore = False Then vt(ux1) = rrr

                        Next

                        VSort(vt, 5)
                        Dim soml As Int32 = SomJtComb(vt, 5)

                        If soml > 20 Or soml < 10 Then
                            NumUscitePerc = 0
                        Else
                            NumUscitePerc = 1
                        End If

                    Loop While FDC(vt) = False Or NumUscitePerc = 0 ' "DC" AMBETTO

                    ' Redraws the result candidate VettComb4 until FDC accepts it, fewer than all
                    ' five position arrays give FnzDC = 90, its SomJtComb result lies from 10 to
                    ' 20, at most three numbers fail FcontrParam, and FuncPresStat accepts it
                    ' against TFiss.
                    Do

                        rndVV = 0

                        ' Fresh copies of the shared position arrays for this candidate.
                        Dim Vpos0(3) As Integer, Vpos1(3) As Integer, Vpos2(3) As Integer, Vpos3(3) As Integer, Vpos4(3) As Integer

                        For x1 As Int32 = 0 To 3
                            Vpos0(x1) = Vpos0g(x1)
                            Vpos1(x1) = Vpos1g(x1)
                            Vpos2(x1) = Vpos2g(x1)
                            Vpos3(x1) = Vpos3g(x1)
                            Vpos4(x1) = Vpos4g(x1)
                        Next

                        ' Numbers start from a random VettComb3 entry and VettComb2(r), then go
                        ' through the same transform as vt3.
                        For ux1 As Int32 = 0 To 4

                            rrr = Int(Rnd() * 90) + 1
                            h = rndTotEstrazi.Next(0, 5)
                            rrr = rrr + VettComb3(h)
                            If rrr > 90 Then
                                rrr = rrr - 90
                            End If
                            rrr = rrr + VettComb2(r)
                            If rrr > 90 Then
                                rrr = rrr - 90
                            End If
                            rrr = rrr + ar
                            If rrr > 90 Then
                                rrr = rrr - 90
                            End If

                            Tagl = Int(Rnd() * 5) + 1
                            Snn = VettComb3(Tagl - 1) + rrr

                            If Snn > 90 Then
                                Snn = Snn - 90
                            End If

                            Snn = CInt((VetCoefic(rrr - 1) * Snn) / 3.141 + VetN90(rrr - 1)) / 1.3

                            Do
                                If Snn > 90 Then
                                    Snn = Snn - 90
                                End If
                            Loop Until Snn <= 90

                            rrr = Snn + Passo + VetN90(rrr - 1)

                            Do
                                If rrr > 90 Then
                                    rrr = rrr - 90
                                End If
                            Loop Until rrr <= 90


                            ' On even iterations with fresh statistics, rrr can be replaced. One
                            ' number is drawn from the first Mega entries of the list for slot ux1
                            ' and another from the shuffled pool, redrawn until they differ. A
                            ' 1-to-100 draw above 50 then keeps the slot's number, otherwise the
                            ' pool's.
                            If RuotaSelect = 0 And FlagStat = 1 Then

                                ' Mega caps the index range at 100: with NupD_Cicli at 2 it is 36,
                                ' so indexes 0 to 35 are used; at 6 it would be 108 and is capped.
                                ' Each per-slot list needs at least Mega entries.
                                Dim Mega As Int32 = 18 * NupD_Cicli.Value
                                If Mega > 100 Then Mega = 100

                                Dim RndStatRuote As Int16 = 0

                                Do
                                    Select Case ux1

                                        Case 0

                                            RndStatRuote = LstPrimoEstrRuota(rndLocale.Next(0, Mega))

                                        Case 1

                                            RndStatRuote = LstSecondoEsRuota(rndLocale.Next(0, Mega))

                                        Case 2

                                            RndStatRuote = LstTerzoEstrRuota(rndLocale.Next(0, Mega))

                                        Case 3

                                            RndStatRuote = LstQuartoEstRuota(rndLocale.Next(0, Mega))

                                        Case 4

                                            RndStatRuote = LstQuintoEstRuota(rndLocale.Next(0, Mega))
                                    End Select

                                    ' The pool must hold at least one value; Next(0, Count) picks
                                    ' any of its indexes.
                                    rrr = LstStatEstrazFreq90n(rndLocale.Next(0, LstStatEstrazFreq90n.Count))

                                Loop Until rrr <> RndStatRuote

                                Dim RndProb As Int16 = rndLocale.Next(1, 100 + 1)

                                If RndProb > 50 Then rrr = RndStatRuote

                            End If

                            ' When favoured numbers were ranked, a 1-to-9000 draw above 4000 (5000
                            ' of the 9000 values) replaces rrr with a random favoured number,
                            ' overriding any statistical choice above.
                            If lstNumScelti2.Count > 0 Then

                                Tagl = Int(Rnd() * 9000) + 1

                                If Tagl > 4000 Then

                                    ' Next(Count) gives 0 to Count - 1, matching VetNumScelti,
                                    ' which was sized from the same list.
                                    Dim RndTerno As Int16 = rndLocale.Next(lstNumScelti2.Count)
                                    rrr = VetNumScelti(RndTerno)

                                End If

                                ' Three of the 9000 draw values also shuffle the favoured array.
                                If Tagl = 8000 Or Tagl = 7000 Or Tagl = 6000 Then
                                    Mischia(VetNumScelti, lstNumScelti2.Count - 1)
                                End If

                            End If

                            Valore = False

                            For x3 As Int32 = 0 To 4
                                If VettComb4(x3) = rrr Then
                                    Valore = True
                                    Exit For
                                End If
                            Next

                            If Valore = False Then

                                VettComb4(ux1) = rrr

                                Select Case ux1

                                    Case 0

                                        Vpos0(3) = rrr

                                    Case 1

                                        Vpos1(3) = rrr

                                    Case 2

                                        Vpos2(3) = rrr

                                    Case 3

                                        Vpos3(3) = rrr

                                    Case 4

                                        Vpos4(3) = rrr

                                End Select

                            Else
                                ' A number already in VettComb4 lowers ux1 so the slot is drawn
                                ' again.
                                ux1 = ux1 - 1
                            End If

                        Next

                        ' Sorted before the position checks, as with V_od.
                        VSort(VettComb4, 5)

                        T2 = 0

                        For jc As Int32 = 0 To 4
                            ' T2 counts numbers that fail FcontrParam for their sorted slot; more
                            ' than three reject the candidate.
                            If FcontrParam(VettComb4(jc), jc) = False Then T2 = T2 + 1
                        Next

                        VSort(Vpos0, 4)
                        VSort(Vpos1, 4)
                        VSort(Vpos2, 4)
                        VSort(Vpos3, 4)
                        VSort(Vpos4, 4)

                        If FnzDC(Vpos0) = 90 Then rndVV = rndVV + 1
                        If FnzDC(Vpos1) = 90 Then rndVV = rndVV + 1
                        If FnzDC(Vpos2) = 90 Then rndVV = rndVV + 1
                        If FnzDC(Vpos3) = 90 Then rndVV = rndVV + 1
                        If FnzDC(Vpos4) = 90 Then rndVV = rndVV + 1

                        Dim soml As Int32 = SomJtComb(VettComb4, 5)

                        If soml > 20 Or soml < 10 Then
                            NumUscitePerc = 0
                        Else
                            NumUscitePerc = 1
                        End If

                    Loop While FDC(VettComb4) = False Or rndVV > 4 Or NumUscitePerc = 0 Or T2 > 3 Or FuncPresStat(VettComb4, TFiss) = False

                    ' Compos0 counts matching pairs between vt3 and VettComb2, and Compos0F
                    ' between vt and VettComb3. When VettComb2 and VettComb3 hold distinct
                    ' numbers, each count is the size of the overlap.
                    Compos0 = 0

                    For a As Int32 = 0 To 4
                        For b As Int32 = 0 To 4
                            If vt3(a) = VettComb2(b) Then
                                Compos0 = Compos0 + 1
                            End If
                        Next
                    Next

                    Compos0F = 0

                    For Afg As Int32 = 0 To 4
                        For Bt As Int32 = 0 To 4
                            If vt(Afg) = VettComb3(Bt) Then
                                Compos0F = Compos0F + 1
                            End If
                        Next
                    Next

                    jtot = 0
                    jtot = Compos0 + Compos0F

                    ' An iteration scores only when both overlaps are non-empty, which already
                    ' makes jtot at least 2. For example, two shared numbers in the first set and
                    ' one in the second add 3 to CasiPos, 2 to ap and 1 to aq.
                    If Compos0 > 0 And Compos0F > 0 And jtot >= 2 Then

                        CasiPos = CasiPos + jtot
                        ap = ap + Compos0
                        aq = aq + Compos0F
                        TotElaborazioni = TotElaborazioni + 1
                        MedieSpunta = MedieSpunta + (r + 1)

                        temp = 0
                        min = 0
                        Aterno3 = ""

                        For p As Int32 = 0 To 4
                            Aterno3 = Aterno3 & " " & VettComb4(p)
                        Next

                        ' The whole candidate is stored as a string of its numbers, each preceded
                        ' by a space.
                        LstBoxCombRis.Add(Aterno3)

                        ' The index nesting v < m3 < v2 < m4 lists all 5 four-number subsets of
                        ' the sorted candidate.
                        For v As Int32 = 0 To 1
                            For m3 As Int32 = v + 1 To 2
                                For v2 As Int32 = m3 + 1 To 3
                                    For m4 As Int32 = v2 + 1 To 4
                                        Ambi45 = ""
                                        Ambi45 = Ambi45 & " " & VettComb4(v) & " " & VettComb4(m3) & " " & VettComb4(v2) & " " & VettComb4(m4)
                                        LstQuaterne.Add(Ambi45)

                                    Next
                                Next
                            Next
                        Next

                        ' All 10 three-number subsets, built the same way.
                        For v As Int32 = 0 To 2
                            For m2 As Int32 = v + 1 To 3
                                For m3 As Int32 = m2 + 1 To 4
                                    Aterno2 = ""
                                    Aterno2 = Aterno2 & " " & VettComb4(v) & " " & VettComb4(m2) & " " & VettComb4(m3)
                                    LstTerni.Add(Aterno2)
                                Next
                            Next
                        Next

                        ' All 10 pairs.
                        For v As Int32 = 0 To 3
                            For m2 As Int32 = v + 1 To 4
                                Ambi4 = ""
                                Ambi4 = Ambi4 & " " & VettComb4(v) & " " & VettComb4(m2)
                                LstBoxAmbi.Add(Ambi4)
                            Next
                        Next

                        ' Every number of the scored candidate adds one to its count; values are 1
                        ' to 90, so index nx - 1 is in range.
                        For t = 0 To 4
                            nx = VettComb4(t)
                            SortiN90(nx - 1) = SortiN90(nx - 1) + 1
                        Next

                        ' Numbers of vt3 that missed VettComb2 are counted too, as are numbers of
                        ' vt that missed VettComb3 below; numbers that hit are left out.
                        For np As Int32 = 0 To 4
                            nb = vt3(np)
                            Dim CasiP As Boolean = False
                            For nd As Int32 = 0 To 4
                                If nb = VettComb2(nd) Then
                                    CasiP = True
                                End If
                            Next
                            If CasiP = False Then
                                SortiN90(nb - 1) = SortiN90(nb - 1) + 1
                            End If
                        Next

                        For nn1 As Int32 = 0 To 4
                            Ntagl = vt(nn1)
                            Dim CasiP As Boolean = False
                            For ns As Int32 = 0 To 4
                                If Ntagl = VettComb3(ns) Then
                                    CasiP = True
                                End If
                            Next
                            If CasiP = False Then
                                SortiN90(Ntagl - 1) = SortiN90(Ntagl - 1) + 1
                            End If
                        Next

                    End If

                    ' Early checkpoint, reached at a single iteration, CInt(ValoreLimite / 100);
                    ' when that rounds to 0 it is never reached. With hits so far and Consenso3
                    ' set, the run is judged by its hit rate and by where Passo ranks among the
                    ' most counted numbers.
                    If i = CInt(ValoreLimite / 100) And TotElaborazioni > 0 And Consenso3 = True Then

                        ' Integer average of iterations per hit: 133 iterations with 40 hits gives
                        ' 3.325, stored as 3.
                        MediaCasSenzValg = i / TotElaborazioni

                        lstNumScelti.Clear()

                        StatEstrFreq = 0
                        c2 = 0
                        at = 0
                        PosPas = 0

                        ' Ranks the NumUpDownPP most counted numbers the same way as the favoured
                        ' ranking: largest count first, lower number on ties, zero counts skipped.
                        For z As Int32 = 1 To NumUpDownPP.Value
                            StatEstrFreq = 0
                            c2 = 0
                            at = 0
                            For Each Rpiu As Integer In SortiN90
                                c2 = c2 + 1
                                If Rpiu > StatEstrFreq And Not lstNumScelti.Contains(c2) Then
                                    StatEstrFreq = Rpiu
                                    at = c2
                                End If
                            Next
                            If at > 0 Then lstNumScelti.Add(at)
                        Next

                        ' PosPas is the 1-based rank of Passo in that list, or 0 when Passo is
                        ' absent.
                        For MN As Int32 = 1 To lstNumScelti.Count
                            If lstNumScelti(MN - 1) = Passo Then
                                PosPas = MN
                            End If
                        Next

                        ' Rejects the round when hits are too rare (MediaCasSenzValg above
                        ' LimitePuntegg) or when Passo is missing from the ranked list.
                        If MediaCasSenzValg > LimitePuntegg Or Not lstNumScelti.Contains(Passo) Or PosPas > NumUpDownPP.Value Then
                            ' Consenso2 forces a new coefficient phase at the next round; Moltipl
                            ' shows the average r + 1 so far.
                            Consenso2 = True
                            Moltipl = 0
                            Moltipl = MedieSpunta / TotElaborazioni
                            LabeldiStato.Text = " % CasiPositivi Bassa "
                            If Ripetizioni < 1 Then
                                LabelAvvisi.Text = " Percentuale Casi positivi bassa, Rigenera e riprova, oppure premi Elaborazione "
                            End If
                            BtnStop.BackColor = Color.GreenYellow
                            TextBoxPasso.Text = CStr(Passo)
                            TextBoxPasso2.Text = CStr(Moltipl)
                            TextBoxMCP.Text = CStr(MediaCasSenzValg)
                            LbelRPCP.Text = CStr(PosPas)
                            Application.DoEvents()
                            ' Within a repetition run, with Ripetizioni from 1 to TotRipetizioni,
                            ' the round restarts at K1 with emptied result lists. A single run
                            ' instead leaves through label 5, skipping the resets at label 4.
                            If Ripetizioni > 0 And Ripetizioni < TotRipetizioni + 1 Then
                                LstBoxAmbi.Clear()
                                LstTerni.Clear()
                                LstBoxCombRis.Clear()
                                LstQuaterne.Clear()
                                GoTo K1
                            Else
                                GoTo 5
                            End If

                        Else
                            ' The checkpoint passed, so the search continues toward the score
                            ' target.
                            LabelAvvisi.Text = " Attendi sto eseguendo l'elaborazione " & CStr(Ripetizioni) & " di " & CStr(TotRipetizioni)
                            LabeldiStato.Text = " Fase 3 "
                            Application.DoEvents()
                        End If

                    ElseIf i = CInt(ValoreLimite / 100) And TotElaborazioni = 0 Then
                        ' No hit at all by the checkpoint is handled like a failed checkpoint,
                        ' whatever the value of Consenso3.
                        Consenso2 = True
                        LabeldiStato.Text = " % CasiPositivi Bassa "
                        If Ripetizioni < 1 Then
                            LabelAvvisi.Text = " Percentuale Casi positivi bassa, Rigenera e riprova, oppure premi Elaborazione "
                        End If
                        BtnStop.BackColor = Color.LemonChiffon
                        Application.DoEvents()
                        If Ripetizioni > 0 And Ripetizioni < TotRipetizioni + 1 Then
                            LstBoxAmbi.Clear()
                            LstTerni.Clear()
                            LstBoxCombRis.Clear()
                            LstQuaterne.Clear()
                            GoTo K1
                        Else
                            GoTo 5
                        End If
                    End If

                    ' Score target reached: rank the counted numbers, publish totals and averages,
                    ' then either chain the next repetition or finish.
                    If CasiPos > LimGiuste Then

                        flag = True
                        lstNumScelti.Clear()
                        StatEstrFreq = 0
                        c2 = 0
                        at = 0
                        PosPas = 0

                        For z As Int32 = 1 To NumUpDownPP.Value
                            StatEstrFreq = 0
                            c2 = 0
                            at = 0
                            For Each Rpiu As Integer In SortiN90
                                c2 = c2 + 1
                                If Rpiu > StatEstrFreq And Not lstNumScelti.Contains(c2) Then
                                    StatEstrFreq = Rpiu
                                    at = c2
                                End If
                            Next
                            If at > 0 Then lstNumScelti.Add(at)
                        Next

                        For MN As Int32 = 1 To lstNumScelti.Count
                            If lstNumScelti(MN - 1) = Passo Then
                                PosPas = MN
                            End If
                        Next

                        ' Average iterations per hit, rounded to Integer, and the average r + 1
                        ' per hit kept as Double.
                        MediaCasSenzValg = i / TotElaborazioni
                        MedieSpunta = MedieSpunta / TotElaborazioni
                        TextBoxPasso.Text = CStr(Passo)
                        TextBoxPasso2.Text = CStr(MedieSpunta)
                        TextBoxPunti1.Text = CStr(ap)
                        TextBoxPunti2.Text = CStr(aq)
                        TextBoxCasiPos.Text = CStr(TotElaborazioni)
                        TextBoxPuntegTot.Text = CStr(CasiPos)
                        TextBoxCasiEsam.Text = CStr(i)
                        TextBoxMCP.Text = CStr(MediaCasSenzValg)
                        LbelRPCP.Text = CStr(PosPas)
                        ' The accepted step and its hit rate are recorded in LstPassiOk and
                        ' LstPercCasiPositiviOk.
                        LstPassiOk.Add(Passo)
                        LstPercCasiPositiviOk.Add(MediaCasSenzValg)

                        ' In a multi-repetition run the first repetition copies the result lists
                        ' into the B lists and later ones append to them, so the B lists gather
                        ' every repetition's results.
                        If NumUpDownPv.Value > 1 Then
                            If Ripetizioni = 1 Then
                                LstBoxAmbiB = LstBoxAmbi.ToList
                                LstTerniB = LstTerni.ToList
                                LstBoxCombRisB = LstBoxCombRis.ToList
                                LstQuaterneB = LstQuaterne.ToList
                            End If
                            If Ripetizioni > 1 Then
                                For Each Ab As String In LstBoxAmbi
                                    LstBoxAmbiB.Add(Ab)
                                Next
                                For Each AC As String In LstBoxCombRis
                                    LstBoxCombRisB.Add(AC)
                                Next
                                For Each AD As String In LstQuaterne
                                    LstQuaterneB.Add(AD)
                                Next
                                For Each AE As String In LstTerni
                                    LstTerniB.Add(AE)
                                Next
                            End If
                        End If

                        ' SortiN90Totali keeps running totals across repetitions and is not
                        ' cleared here.
                        For Sn As Int32 = 0 To 89
                            SortiN90Totali(Sn) = SortiN90Totali(Sn) + SortiN90(Sn)
                        Next

                        ' One line per number: the number, its count in this run and its running
                        ' total.
                        For nStr As Int32 = 1 To 90
                            StatEstrFreq90 = SortiN90(nStr - 1)
                            StatEstrFreq90 = nStr & "       " & StatEstrFreq90 & "       " & "Totale =   " & SortiN90Totali(nStr - 1)
                            ListaNpiuUsciti.Add(StatEstrFreq90)
                        Next

                        ' With TotRipetizioni 3, repetitions 1 and 2 chain to K1 here and
                        ' repetition 3 finishes.
                        If Ripetizioni > 0 And Ripetizioni < TotRipetizioni Then
                            Ripetizioni = Ripetizioni + 1
                            LabelAvvisi.Text = " Attendi sto eseguendo l'elaborazione " & CStr(Ripetizioni) & " di " & CStr(TotRipetizioni)
                            Consenso2 = True
                            ListaNpiuUsciti.Clear()
                            Application.DoEvents()
                            ' Blocks for one second before restarting, which also advances the
                            ' clock that seeds the generators of the next round.
                            Thread.Sleep(1000)
                            GoTo K1

                        Else
                            ' The gathered B lists are copied back into the result lists that are
                            ' shown.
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
                            ' Ripetizioni returns to 0, so the next call starts as a single run
                            ' unless it is set again.
                            Ripetizioni = 0
                            ButtonPiùSortiti.Visible = True
                        End If
                        ' flag is already set, so leaving the For also ends the phase-two loop.
                        Exit For
                    End If


                    ' CasiPos has not passed LimGiuste, the bar's Maximum, or the branch above
                    ' would have exited.
                    ProgressBar1.Value = CasiPos
' Pause loop: while Pausa is 0 control stays here, sleeping 250 ms per pass and keeping the form
' responsive. Any other value lets the search resume, and 2 stops it.
DoPausa:
                    Application.DoEvents()

                    If Pausa = 0 Then
                        ' The limit can be edited during a pause; text that does not convert keeps
                        ' the previous LimGiuste.
                        Try
                            LimGiuste = TextBoxLimitePT.Text
                        Catch ex As InvalidCastException
                        End Try
                        ProgressBar1.Maximum = LimGiuste
                        LabeldiStato.Text = " Pausa "
                        BtnPausa.Text = ">"
                        Application.DoEvents()
                        Thread.Sleep(250)
                        GoTo DoPausa

                    ElseIf Pausa = 2 Then
                        Pausa = 1
                        flag = True
                        LabelAvvisi.Text = " Hai fermato la ricerca numerica, seleziona una Ruota."
                        Application.DoEvents()
                        GoTo 4
                    End If

                Next

            Loop Until flag = True

            ' Reached only after flag is set; leaves the single-pass outer loop.
            Exit Do

        Loop

        ' Normal finish: re-enables the start button and result viewing.
        BtnElabora.Enabled = True
        ButtonVisualizza.Visible = True
        LabelAvvisi.Text = " Ho terminato la ricerca numerica, ok ora puoi Visualizzare i risultati."

4:
        ' Label 4, shared by stop requests and the normal finish: clears Consenso and Consenso3
        ' and restores the data and control buttons.
        Consenso = False
        Consenso3 = False
        ButtonDati.Visible = True
        ButtonDati.Enabled = True

        BtnStop.Enabled = False
        BtnPausa.Enabled = False
        LabeldiStato.Text = " Fine Elaborazione "
        LblCount.Text = ":-)"
        Application.DoEvents()

5:
        ' Label 5, the exit for a failed checkpoint outside a repetition run; state set at the
        ' start, such as the disabled ButtonDati, remains as it was.
        Exit Sub

    End Sub
End Class
