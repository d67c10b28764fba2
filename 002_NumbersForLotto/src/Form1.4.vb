' Runs a long randomized search that produces five-number combinations in the range 1 to 90 for
' the value shown in Label3Ruota. It fills result lists with each combination and its four-,
' three- and two-number subsets, all inside one procedure on the UI thread. While Consenso2 is
' True, Phase 1 draws a step Passo, a permutation VetN90 and one coefficient per number in
' VetCoefic, and repeats until hit counts against VettComb2 and VettComb3 pass a threshold. Phase
' 2 then reuses those shared arrays to build VetComb1, VetComb2 and the output VettComb4, scores
' their overlaps, and tallies numbers in SortiN90 until the score passes the limit in
' TextBoxLimitePT. A checkpoint can reject Passo and jump back to rerun Phase 1, and Ripetizioni
' with NumUpDownPv chains several runs and merges their lists. Application.DoEvents lets the pause
' and stop buttons change Pausa, which every loop polls.
Partial Public Class Form1
   Inherits System.Windows.Forms.Form

   Public Sub Elaborazione()
      Dim lstSc() As Integer
      Dim NumCic As Integer
      Dim LimAst As Short
      Dim LstLoopMedi As Integer

      ' Records the start time and resets the end time, status and notice labels. The view button
      ' is hidden and the data button disabled until the closing block at the end restores them.
      Me.LabelOraInizio.Text = My.Computer.Clock.LocalTime.ToLongTimeString
      Me.LabelOraFine.Text = "00.00.00"
      Me.LabeldiStato.Text = " Attendi sto Elaborando "
      Me.LabelAvvisi.Text = " Per favore attendi sto procedendo all'elaborazione grazie. "
      Me.ButtonVisualizza.Visible = False
      Me.ButtonDati.Enabled = False

      Dim n As Integer
      Dim NumN As Integer
      Dim NumPo As Integer
      Dim VetA As Integer
      Dim VetMs As Integer
      Dim ScartoGen As Integer
      Dim KN1 As Integer
      Dim KN2 As Integer
      Dim KN3 As Integer
      Dim Posiz1 As Boolean
      Dim ZeroSort As Integer
      Dim LimiteAsAmbo As Integer
      Dim NumScelt As Integer
      Dim MedP As Integer

      ' The limit text is divided by 1500 as a Double, scaled by 20000 and rounded into an
      ' Integer: 3000 gives 40000 and 1000 gives 13333. Phase 2 divides this by 100 to fix its
      ' checkpoint iteration, which is 400 and 133 in these examples. A non-numeric text makes
      ' CInt throw here.
      Dim LimiteAsAmboOriginal As Integer = (CInt(Me.TextBoxLimitePT.Text) / 1500) * 20000

      ' lstNumScelti2 is emptied on every call. When Rdbt0 is checked it stays empty, which
      ' switches off the preferred-number substitution in Phase 2.
      Me.lstNumScelti2.Clear()
      Me.LstStatEstrazFreq90n.Clear()

      Dim MCP As Integer
      Dim NumB As Integer
      Dim NumC As Integer
      Dim NumeroGenerato As Integer
      Dim NumScel As Short
      Dim nn As Integer
      Dim NumMs As Integer
      Dim PercCasiPositivi As Double
      Dim DASVO As Integer
      Dim NumVo As Integer
      Dim NumPu As Integer
      Dim NumA As Integer
      Dim RanNum As Random
      ' Rgen is unseeded. It drives the extraction-history picks, the 1-to-100 draw and the
      ' preferred-number index in Phase 2.
      Dim Rgen As New Random

      Application.DoEvents()

      Dim DataRif As String = Me.TextBoxDataEstrazione.Text

      Dim NumN2 As Integer
      Dim Rnd4 As Integer
      Dim Ruota As String = Me.Label3Ruota.Text
      Dim StatEsiti As Short = 0

      ' Statistics are loaded and LstStatEstrazFreq90n is shuffled only while ButtonEsiti is
      ' enabled. StatEsiti = 1 is what later allows the extraction-history substitution on even
      ' iterations.
      If Me.ButtonEsiti.Enabled = True Then
         FunStatFreq90n100C(Ruota, DataRif)
         MischiaLista(LstStatEstrazFreq90n, LstStatEstrazFreq90n.Count - 1)
         StatEsiti = 1
      End If

      ' LimAst is the number of preferred numbers to pick. If none of the three buttons is checked
      ' it stays 0, and the selection loop below runs no pass.
      If Me.Rdbt60.Checked = True Then
         LimAst = 60
      End If
      If Me.Rdbt40.Checked = True Then
         LimAst = 40
      End If
      If Me.Rdbt30.Checked = True Then
         LimAst = 30
      End If

      Dim ciclorip As Boolean
      Dim Doppiato As Boolean
      Dim Alterna As Short

      If Me.Rdbt0.Checked = True Then

      Else

         ' When the first element of VirtNum90StatNspia is non-zero, that array becomes the source
         ' and NupD_Cicli is forced to 2, which later makes LimEstr 36.
         If VirtNum90StatNspia(0) <> 0 Then
            NupD_Cicli.Value = 2
         End If

         ' Each pass takes the 1-based position holding the highest value not yet chosen. Strict >
         ' keeps the first of tied positions and skips values of 0 or below. For example, values
         ' 5, 9, 9, 2 give positions 2, 3, 1, 4 over four passes. A pass that finds nothing leaves
         ' NumN2 at 0 and adds nothing, so the list can end up shorter than LimAst.
         For Funz1 As Short = 1 To LimAst
            NumScelt = 0
            NumPo = 0
            NumN2 = 0
            If VirtNum90StatNspia(0) <> 0 Then
               For Each Num1 As Integer In VirtNum90StatNspia
                  NumPo += 1
                  If Num1 > NumScelt And Not lstNumScelti2.Contains(NumPo) Then
                     NumScelt = Num1
                     NumN2 = NumPo
                  End If
               Next
            Else
               For Each Num1 As Integer In Num90StatNspia
                  NumPo += 1
                  If Num1 > NumScelt And Not lstNumScelti2.Contains(NumPo) Then
                     NumScelt = Num1
                     NumN2 = NumPo
                  End If
               Next
            End If

            If NumN2 > 0 Then
               lstNumScelti2.Add(NumN2)
            End If
         Next

         ' The chosen positions are copied into the array lstSc because the shuffle and the random
         ' pick in Phase 2 work on it. An empty list gives an empty array.
         ReDim lstSc(lstNumScelti2.Count - 1)
         For i = 0 To lstNumScelti2.Count - 1
            lstSc(i) = lstNumScelti2(i)
         Next
      End If

19:
      ' Restart point. Failed checkpoints and further repetitions jump back here, so the
      ' statistics list is rebuilt and every counter below is reset. Locals declared above, such
      ' as NumCic, keep their values.
      Dim NscelteStatistiche As New List(Of Integer)
      NscelteStatistiche = StatisticheNscelti(Ruota, DataRif, Nothing)

      nn = 0
      ' The seed is millisecond times second, so every start during second 0 gets seed 0. RanNum
      ' picks the offset index NumC and the element index NumB.
      RanNum = New Random(DateTime.Now.Millisecond * DateTime.Now.Second)
      NumB = 0
      NumC = 0
      Rnd4 = 0
      NumeroGenerato = 0
      Dim VetComb1(4) As Integer
      Dim VetComb2(4) As Integer
      VetA = 0
      VetMs = 0
      NumA = 0
      NumVo = 0
      NumPu = 0
      NumN = 0
      PercCasiPositivi = 0
      MedP = 0
      Dim Ambi As String = ""
      Dim Terne As String = ""
      Dim Scelt As String = ""
      Dim Quaterne As String = ""
      Dim Vetos1(4) As Integer
      Dim Vetos2(4) As Integer
      KN1 = 0
      KN2 = 0
      KN3 = 0
      ' The text is converted implicitly. LimiteAsAmbo is the score NumA must pass for Phase 2 to
      ' finish, and the pause loop can re-read it.
      LimiteAsAmbo = TextBoxLimitePT.Text
      ' NumMs is the highest accepted ratio of iterations per positive case at the checkpoint. MCP
      ' is the number of repetitions to chain.
      NumMs = NumUpDown2.Value
      MCP = NumUpDownPv.Value
      ZeroSort = 0
      NumScel = 0
      DASVO = 0

      ' Phase 1 runs only while Consenso2 is True. It clears the flag when it ends, and both the
      ' checkpoint and the repetition code set it again before jumping back to the restart point.
      If Consenso2 = True Then

         'Fase1

         For i = 0 To 89
            ' VetCoefic holds one coefficient per number 1 to 90, indexed by number minus 1. Phase
            ' 2 reads it for every generated number.
            VetCoefic(i) = 0.0
         Next

         ' NumCic counts the Phase 1 runs within this call. It is the divisor of the mean loop
         ' count shown when Phase 1 ends.
         NumCic += 1
         Me.LabeldiStato.Text = " Fase1 "
         Me.LblCount.Text = NumCic
         Application.DoEvents()

         Dim RanNum1 As New Random(DateTime.Now.Millisecond * DateTime.Now.Second)
         Dim coeff As Double = 0
         Dim PassoRilevato1 As Integer = 0
         Dim PassoRilevato2 As Integer = 0
         Dim ScartoFino As Integer = 0
         Dim PositiviV As Integer = 0
         Dim PositiviVB As Integer = 0
         Dim Positivito As Integer = 0
         ' LimitPositivit is the lower bound on PositiviV + PositiviVB. It starts at 170 and drops
         ' by 10 every 50 passes while it is above 90, so it never goes below 90.
         Dim LimitPositivit As Integer = 170
         ' Starting at -1 makes the first pass count as 0. The first lowering of the bound
         ' therefore happens on the 51st pass, then every 50 after that.
         Dim LoopIn As Integer = -1
         Dim LoopIn2 As Integer = 0
         Dim LoopForz As Integer = 0
         Dim LoopADs As Integer = 0
         Dim Positivi2 As Boolean = False
         Dim PassoOk As Boolean
         Dim Passo1 As Boolean
         Dim Passo2 As Boolean
         Dim SommaF1 As Integer
         Dim SommaF2 As Integer

         ' Each pass draws a new Passo, a new VetN90 and new coefficients, and the loop repeats
         ' until both hit counters pass the thresholds.
         Do

            LoopIn += 1
            LoopIn2 += 1
            LoopForz = 0
            Randomize()

            PassoOk = False

            ' Passo is redrawn from 1 to 117 and divided by 1.3. Values of 9 and 10 become 11 and
            ' values under 1 become 1. This repeats until Passo is 1 or one of the listed primes
            ' below 90; the same rule is traced with numbers for nn in Phase 2.
            Do
               If Passo > 0 Or Passo = 0 Then
                  Rnd4 = Int(Rnd() * 117) + 1
                  Passo = Rnd4
               End If

               If Passo > 1 Then
                  Passo = Passo / 1.3
                  If Passo = 10 Or Passo = 9 Then
                     Passo = 11
                  End If
                  If Passo < 1 Then
                     Passo = 1
                  End If
               End If

               Select Case Passo
                  Case 1, 2, 3, 5, 7, 11, 13, 17, 19, 23, 29, 31, 37, 41, 43, 47, 53, 59, 61, 67, 71, 73, 79, 83, 89
                     PassoOk = True
               End Select

            Loop While PassoOk = False

            ' Passo is shifted by a random 1 to 90. The sum is at most 179, so one subtraction of
            ' 90 brings it back into 1 to 90.
            Randomize()
            Rnd4 = Int(Rnd() * 90) + 1
            Passo = Passo + Rnd4
            If Passo > 90 Then
               Passo = Passo - 90
            End If

            ' VetN90 is zeroed first so that the duplicate test, which scans all 90 slots, never
            ' matches an unfilled slot, since every draw is at least 1.
            For i = 0 To 89
               VetN90(i) = 0
            Next

            Randomize()
            ' Fills VetN90 with the 90 distinct values 1 to 90. Each draw is shifted by Passo and
            ' wrapped, and a value already present steps j back so the same slot is drawn again.
            ' The last slots can take many retries because few values remain free.
            For j = 0 To 89

               ciclorip = True
               Rnd4 = Int(Rnd() * 90) + 1

               Rnd4 = Rnd4 + Passo
               If Rnd4 > 90 Then
                  Rnd4 = Rnd4 - 90
               End If

               For j2 = 0 To 89
                  If Rnd4 = VetN90(j2) Then
                     j = j - 1
                     ciclorip = False
                  End If
               Next

               If ciclorip = True Then
                  VetN90(j) = Rnd4
               End If

            Next j

            ' VetN90 is shuffled once it is full; Phase 2 shuffles it again every 5000 iterations.
            Mischia(VetN90, VetN90.Length - 1)

            ' One pass per number 1 to 90. A failed number steps xg back so the same slot is
            ' retried, and 1000 failures in a row abandon the pass.
            For xg = 1 To 90

               For xg2 = 0 To 4
                  Vetos1(xg2) = 0
                  Vetos2(xg2) = 0
               Next

               ' Draws Vetos1, five distinct numbers shifted by Passo. The draw repeats while FDC
               ' rejects it, all five FnzDC results equal 90, its SomJtComb sum is outside 10 to
               ' 20, or four or more positions fail FcontrParam.
               Do

                  ZeroSort = 0

                  ' Each vpNg array is a fresh four-element copy of the matching Vpos0g to Vpos4g
                  ' array. Its last element is replaced by the number drawn for that position, so
                  ' the shared Vpos arrays stay unchanged.
                  Dim vp0g(3) As Integer
                  Dim vp1g(3) As Integer
                  Dim vp2g(3) As Integer
                  Dim vp3g(3) As Integer
                  Dim vp4g(3) As Integer

                  For xg3 = 0 To 3

                     vp0g(xg3) = Vpos0g(xg3)
                     vp1g(xg3) = Vpos1g(xg3)
                     vp2g(xg3) = Vpos2g(xg3)
                     vp3g(xg3) = Vpos3g(xg3)
                     vp4g(xg3) = Vpos4g(xg3)

                  Next

                  Randomize()

                  For i = 0 To 4
                     ciclorip = True
                     Rnd4 = Int(Rnd() * 90) + 1

                     Rnd4 = Rnd4 + Passo
                     If Rnd4 > 90 Then
                        Rnd4 = Rnd4 - 90
                     End If

                     ' A value already in Vetos1 steps i back so the position is drawn again. The
                     ' vp arrays change only for accepted values.
                     For i2 = 0 To 4
                        If Rnd4 = Vetos1(i2) Then
                           ciclorip = False
                        End If
                     Next

                     If ciclorip = True Then
                        Vetos1(i) = Rnd4
                        Select Case i
                           Case 0
                              vp0g(3) = Rnd4
                           Case 1
                              vp1g(3) = Rnd4
                           Case 2
                              vp2g(3) = Rnd4
                           Case 3
                              vp3g(3) = Rnd4
                           Case 4
                              vp4g(3) = Rnd4
                        End Select
                     Else
                        i = i - 1
                     End If

                  Next

                  VSort(Vetos1, 5)

                  ScartoFino = 0
                  'Controllo i parametri
                  For xrr2 = 0 To 4
                     If FcontrParam(Vetos1(xrr2), xrr2) = False Then
                        ScartoFino += 1
                     End If
                  Next

                  VSort(vp0g, 4)
                  VSort(vp1g, 4)
                  VSort(vp2g, 4)
                  VSort(vp3g, 4)
                  VSort(vp4g, 4)

                  'Controllo di zeri
                  If FnzDC(vp0g) = 90 Then
                     ZeroSort += 1
                  End If
                  If FnzDC(vp1g) = 90 Then
                     ZeroSort += 1
                  End If
                  If FnzDC(vp2g) = 90 Then
                     ZeroSort += 1
                  End If
                  If FnzDC(vp3g) = 90 Then
                     ZeroSort += 1
                  End If
                  If FnzDC(vp4g) = 90 Then
                     ZeroSort += 1
                  End If

                  SommaF1 = SomJtComb(Vetos1, 5)

                  If SommaF1 > 20 Or SommaF1 < 10 Then
                     NumScel = 0
                  Else
                     NumScel = 1
                  End If

                  ' Pausa = 2 is the stop request. It is reset to 1, and control jumps to the
                  ' closing block, skipping the rest of the search.
                  If Pausa = 2 Then
                     Pausa = 1
                     flag = True
                     Me.LabelAvvisi.Text = " Hai fermato la ricerca numerica, seleziona una Ruota."
                     Application.DoEvents()
                     GoTo 5
                  End If

                  Application.DoEvents()
               Loop While FDC(Vetos1) = False Or ZeroSort > 4 Or NumScel = 0 Or ScartoFino > 3 'Fine While di controllo

               ' Repeats the same draw and checks as above into the separate array Vetos2, which
               ' PassoRilevato2 is compared with below.
               Do

                  ZeroSort = 0
                  NumScel = 0

                  Dim vp0g(3) As Integer
                  Dim vp1g(3) As Integer
                  Dim vp2g(3) As Integer
                  Dim vp3g(3) As Integer
                  Dim vp4g(3) As Integer

                  For xrr3 = 0 To 3
                     vp0g(xrr3) = Vpos0g(xrr3)
                     vp1g(xrr3) = Vpos1g(xrr3)
                     vp2g(xrr3) = Vpos2g(xrr3)
                     vp3g(xrr3) = Vpos3g(xrr3)
                     vp4g(xrr3) = Vpos4g(xrr3)
                  Next

                  Randomize()

                  For i = 0 To 4
                     ciclorip = True
                     Rnd4 = Int(Rnd() * 90) + 1

                     Rnd4 = Rnd4 + Passo
                     If Rnd4 > 90 Then
                        Rnd4 = Rnd4 - 90
                     End If

                     For i2 = 0 To 4
                        If Rnd4 = Vetos2(i2) Then
                           ciclorip = False
                        End If
                     Next

                     If ciclorip = True Then
                        Vetos2(i) = Rnd4
                        Select Case i
                           Case 0
                              vp0g(3) = Rnd4
                           Case 1
                              vp1g(3) = Rnd4
                           Case 2
                              vp2g(3) = Rnd4
                           Case 3
                              vp3g(3) = Rnd4
                           Case 4
                              vp4g(3) = Rnd4
                        End Select
                     Else
                        i = i - 1
                     End If

                  Next

                  VSort(Vetos2, 5)

                  'Controllo i parametri
                  ScartoFino = 0
                  For xrr2 = 0 To 4
                     If FcontrParam(Vetos2(xrr2), xrr2) = False Then
                        ScartoFino += 1
                     End If
                  Next

                  VSort(vp0g, 4)
                  VSort(vp1g, 4)
                  VSort(vp2g, 4)
                  VSort(vp3g, 4)
                  VSort(vp4g, 4)

                  'Controllo di zeri
                  If FnzDC(vp0g) = 90 Then
                     ZeroSort += 1
                  End If
                  If FnzDC(vp1g) = 90 Then
                     ZeroSort += 1
                  End If
                  If FnzDC(vp2g) = 90 Then
                     ZeroSort += 1
                  End If
                  If FnzDC(vp3g) = 90 Then
                     ZeroSort += 1
                  End If
                  If FnzDC(vp4g) = 90 Then
                     ZeroSort += 1
                  End If

                  SommaF2 = SomJtComb(Vetos2, 5)

                  If SommaF2 > 20 Or SommaF2 < 10 Then
                     NumScel = 0
                  Else
                     NumScel = 1
                  End If

                  If Pausa = 2 Then
                     Pausa = 1
                     flag = True
                     Me.LabelAvvisi.Text = " Hai fermato la ricerca numerica, seleziona una Ruota."
                     Application.DoEvents()
                     GoTo 5
                  End If

                  Application.DoEvents()
               Loop While FDC(Vetos2) = False Or ZeroSort > 4 Or NumScel = 0 Or ScartoFino > 3 'Fine While di controllo

               Passo1 = False
               Passo2 = False
               Randomize()
               ' Rnd4 from 1 to 5 picks one element of VettComb1. The coefficient is a random
               ' integer from 1 up to Passo + xg + VetN90(xg - 1), divided by 3.141. For example,
               ' Passo 23, xg 1 and VetN90(0) = 40 give Next(1, 65), so coeff lies between about
               ' 0.32 and 20.4.
               Rnd4 = Int(Rnd() * 5) + 1
               coeff = RanNum1.Next(1, Passo + 1 + xg + VetN90(xg - 1)) / 3.141

               ' KN1 adds the chosen element, xg and the slot value, then subtracts 90 until the
               ' result is at most 90.
               KN1 = VettComb1(Rnd4 - 1) + xg + VetN90(xg - 1)
               Do
                  If KN1 > 90 Then
                     KN1 = KN1 - 90
                  End If
               Loop While KN1 > 90

               ' Worked example with coeff 10, KN1 50 and slot value 40: 10 * 50 / 3.141 + 40 =
               ' 199.18, CInt gives 199, and 199 / 1.3 = 153.08 is stored as 153 and wrapped to
               ' 63. Adding Passo 23 and 40 below gives 126, which wraps to 36.
               PassoRilevato1 = CInt(coeff * KN1 / 3.141 + VetN90(xg - 1)) / 1.3

               Do
                  If PassoRilevato1 > 90 Then
                     PassoRilevato1 = PassoRilevato1 - 90
                  End If
               Loop While PassoRilevato1 > 90

               PassoRilevato1 = PassoRilevato1 + Passo + VetN90(xg - 1)
               Do
                  If PassoRilevato1 > 90 Then
                     PassoRilevato1 = PassoRilevato1 - 90
                  End If
               Loop While PassoRilevato1 > 90

               ' Passo1 is set when PassoRilevato1 equals any element of VettComb2, VettComb3 or
               ' Vetos1. A match in VettComb2 or VettComb3 raises PositiviV. A match only in
               ' Vetos1 lowers it, but never below 0.
               For PosPC = 0 To 4

                  If PassoRilevato1 = VettComb2(PosPC) Or PassoRilevato1 = VettComb3(PosPC) Or PassoRilevato1 = Vetos1(PosPC) Then
                     Passo1 = True

                     If PassoRilevato1 = VettComb2(PosPC) Or PassoRilevato1 = VettComb3(PosPC) Then
                        PositiviV = PositiviV + 1
                     ElseIf PositiviV > 0 Then
                        PositiviV = PositiviV - 1
                     End If
                  End If

               Next

               Rnd4 = Int(Rnd() * 5) + 1

               ' The second check repeats the computation with a VettComb2 element and the same
               ' coeff. It scores PositiviVB against VettComb3, VettComb2 and Vetos2.
               KN2 = VettComb2(Rnd4 - 1) + xg + VetN90(xg - 1)
               Do
                  If KN2 > 90 Then
                     KN2 = KN2 - 90
                  End If
               Loop While KN2 > 90

               PassoRilevato2 = CInt(coeff * KN2 / 3.141 + VetN90(xg - 1)) / 1.3

               Do
                  If PassoRilevato2 > 90 Then
                     PassoRilevato2 = PassoRilevato2 - 90
                  End If
               Loop While PassoRilevato2 > 90

               PassoRilevato2 = PassoRilevato2 + Passo + VetN90(xg - 1)
               Do
                  If PassoRilevato2 > 90 Then
                     PassoRilevato2 = PassoRilevato2 - 90
                  End If
               Loop While PassoRilevato2 > 90

               For PosPC = 0 To 4
                  If PassoRilevato2 = VettComb3(PosPC) Or PassoRilevato2 = VettComb2(PosPC) Or PassoRilevato2 = Vetos2(PosPC) Then
                     Passo2 = True
                     If PassoRilevato2 = VettComb3(PosPC) Or PassoRilevato2 = VettComb2(PosPC) Then
                        PositiviVB = PositiviVB + 1
                     ElseIf PositiviVB > 0 Then
                        PositiviVB = PositiviVB - 1
                     End If
                  End If
               Next

               ' The coefficient is kept only when both checks hit. Otherwise the slot is retried,
               ' and LoopForz counts consecutive failures; every success resets it.
               If Passo1 = True And Passo2 = True Then
                  VetCoefic(xg - 1) = coeff
                  LoopForz = 0
               Else
                  xg = xg - 1
                  LoopForz += 1
               End If

               ' After 1000 consecutive failures the pass ends early and LoopADs counts it. The
               ' loop test below then forces a new pass.
               If LoopForz = 1000 Then
                  LoopADs += 1
                  Exit For
               End If

               Application.DoEvents()
            Next

            ' A pass is accepted only when each counter exceeds 45 and their sum lies strictly
            ' between LimitPositivit and 361. For example, 60 and 120 sum to 180, which passes the
            ' initial bound of 170. A failed pass resets all three counters.
            Positivito = PositiviV + PositiviVB

            If PositiviV > 45 And PositiviVB > 45 And (Positivito > LimitPositivit And Positivito < 361) Then
               Positivi2 = True
            Else
               PositiviV = 0
               PositiviVB = 0
               Positivito = 0
            End If

            If LoopIn = 50 Then
               LoopIn = 0
               If LimitPositivit > 90 Then
                  LimitPositivit -= 10
               End If
            End If

            If Pausa = 2 Then
               Pausa = 1
               flag = True
               Me.LabelAvvisi.Text = " Hai fermato la ricerca numerica, seleziona una Ruota."
               Application.DoEvents()
               GoTo 5
            End If

            Application.DoEvents()

         Loop While Positivi2 = False Or LoopForz = 1000

         ' Clearing Consenso2 makes the next restart skip Phase 1, unless a checkpoint failure or
         ' a further repetition sets it again.
         Consenso2 = False
         Me.LabeldiStato.Text = "Inizio Fase 2  "
         ' Shows the abandoned passes and the passes of this run. LstLoopMedi accumulates across
         ' the Phase 1 runs of this call, so the mean is total passes divided by NumCic.
         Me.LabelStatistica.Text = " Rip. " & LoopADs & "  Loop " & LoopIn2
         LstLoopMedi += LoopIn2
         LblMediaLoop.Text = (LstLoopMedi / NumCic).ToString
         Application.DoEvents()

         'Fine Fase1
      End If

      ' Phase 2 loops until flag is set, which happens only when the score limit is passed or a
      ' stop is requested.
      Do
         flag = False

         ' Result lists are cleared on a first run (Ripetizioni = 0) and whenever repetitions are
         ' chained, since chained runs merge their results through the B copies instead.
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

         TabStatistiche.ListBoxN90.Items.Clear()

         ' The bar tracks NumA against LimiteAsAmbo.
         ProgressBar1.Value = 0
         ProgressBar1.Maximum = LimiteAsAmbo

         ' SortiN90 holds per-number tallies for this run only; they are added into SortiN90Totali
         ' when the run ends.
         For i3 = 0 To 89
            SortiN90(i3) = 0
         Next

         For i = 0 To 4
            VetComb1(i) = 0
            VetComb2(i) = 0
            VettComb4(i) = 0
         Next

         NumA = 0
         NumVo = 0
         NumPu = 0
         NumN = 0
         PercCasiPositivi = 0
         MedP = 0

         Application.DoEvents()

         ' Each iteration builds VetComb1, VetComb2 and the output VettComb4 and scores overlaps
         ' with VettComb2 and VettComb3. The count is only an upper bound, since the score limit
         ' or a checkpoint ends the loop.
         For n = 1 To 500000000

            Randomize()
            ' NumC (0 to 4) fixes which VettComb2 or VettComb1 element is added to every number of
            ' this iteration. Alterna is 0 on even iterations, which enables the
            ' extraction-history substitution.
            NumC = RanNum.Next(0, 5)

            Alterna = n Mod 2

            Doppiato = False

            ' VetN90 is reshuffled every 5000 iterations, which changes the offsets the transforms
            ' below add.
            If n Mod 5000 = 0 Then
               Mischia(VetN90, VetN90.Length - 1)
            End If

            ' nn follows the same rule as Passo. A draw of 30 gives 30 / 1.3 = 23.08, stored as
            ' 23, which is a listed prime. Draws of 13 and 12 give 10 and 9, both moved to 11. A
            ' draw of 117 gives 90, which is not listed, so it is drawn again.
            Do

               If nn > 0 Or nn = 0 Then
                  Rnd4 = Int(Rnd() * 117) + 1
                  nn = Rnd4
               End If

               If nn > 1 Then
                  nn = nn / 1.3
                  If nn = 10 Or nn = 9 Then
                     nn = 11
                  End If
                  If nn < 1 Then
                     nn = 1
                  End If
               End If

               Select Case nn
                  Case 1, 2, 3, 5, 7, 11, 13, 17, 19, 23, 29, 31, 37, 41, 43, 47, 53, 59, 61, 67, 71, 73, 79, 83, 89
                     Doppiato = True
               End Select

            Loop While Doppiato = False

            ' nn is shifted by a random 1 to 90 and wrapped once, ending in 1 to 90. It is then
            ' added to every number of all three combinations.
            Randomize()
            Rnd4 = Int(Rnd() * 90) + 1

            nn = nn + Rnd4
            If nn > 90 Then
               nn = nn - 90
            End If

            Dim SommaA As Integer
            ' Builds VetComb1. Each number starts at a random 1 to 90, then gets a random
            ' VettComb1 element, the VettComb2 element at NumC and nn added, each followed by one
            ' wrap, then the coefficient transform. A duplicate steps e90 back. The combination is
            ' redrawn until FDC accepts it and its SomJtComb sum is 10 to 20.
            Do
               For e90 = 0 To 4

                  NumeroGenerato = Int(Rnd() * 90) + 1
                  NumB = RanNum.Next(0, 5)

                  NumeroGenerato = NumeroGenerato + VettComb1(NumB)

                  If NumeroGenerato > 90 Then
                     NumeroGenerato = NumeroGenerato - 90
                  End If

                  'Filtro secco
                  NumeroGenerato = NumeroGenerato + VettComb2(NumC)

                  If NumeroGenerato > 90 Then
                     NumeroGenerato = NumeroGenerato - 90
                  End If

                  'Filtro numero generato da sommatoria base  !!
                  NumeroGenerato = NumeroGenerato + nn

                  If NumeroGenerato > 90 Then
                     NumeroGenerato = NumeroGenerato - 90
                  End If

                  'Filtro duo casuale
                  Rnd4 = Int(Rnd() * 5) + 1

                  KN1 = VettComb1(Rnd4 - 1) + NumeroGenerato
                  If KN1 > 90 Then
                     KN1 = KN1 - 90
                  End If

                  ' This is the Phase 1 transform, but using the coefficient stored for the
                  ' current number. NumeroGenerato must therefore be in 1 to 90 to index VetCoefic
                  ' and VetN90.
                  KN1 = CInt(VetCoefic(NumeroGenerato - 1) * KN1 / 3.141 + VetN90(NumeroGenerato - 1)) / 1.3

                  Do
                     If KN1 > 90 Then
                        KN1 = KN1 - 90
                     End If
                  Loop While KN1 > 90

                  ' Passo and the VetN90 value of the pre-transform number are added, and the
                  ' result is wrapped back into 1 to 90.
                  NumeroGenerato = KN1 + Passo + VetN90(NumeroGenerato - 1)
                  Do
                     If NumeroGenerato > 90 Then
                        NumeroGenerato = NumeroGenerato - 90
                     End If
                  Loop While NumeroGenerato > 90

                  Posiz1 = False
                  For PosC = 0 To 4
                     If VetComb1(PosC) = NumeroGenerato Then
                        e90 = e90 - 1
                        Posiz1 = True
                        Exit For
                     End If
                  Next

                  If Posiz1 = False Then
                     VetComb1(e90) = NumeroGenerato
                  End If

               Next

               VSort(VetComb1, 5)

               SommaA = SomJtComb(VetComb1, 5)

               If SommaA > 20 Or SommaA < 10 Then
                  NumScel = 0
               Else
                  NumScel = 1
               End If
            Loop While FDC(VetComb1) = False Or NumScel = 0

            Dim SommaB As Integer
            ' VetComb2 is built the same way, with VettComb2 and VettComb1 swapped in the first
            ' two offsets.
            Do
               For e91 = 0 To 4

                  NumeroGenerato = Int(Rnd() * 90) + 1
                  NumB = RanNum.Next(0, 5)

                  NumeroGenerato = NumeroGenerato + VettComb2(NumB)

                  If NumeroGenerato > 90 Then
                     NumeroGenerato = NumeroGenerato - 90
                  End If

                  NumeroGenerato = NumeroGenerato + VettComb1(NumC)

                  If NumeroGenerato > 90 Then
                     NumeroGenerato = NumeroGenerato - 90
                  End If

                  NumeroGenerato = NumeroGenerato + nn

                  If NumeroGenerato > 90 Then
                     NumeroGenerato = NumeroGenerato - 90
                  End If

                  Rnd4 = Int(Rnd() * 5) + 1

                  KN2 = VettComb2(Rnd4 - 1) + NumeroGenerato
                  If KN2 > 90 Then
                     KN2 = KN2 - 90
                  End If

                  KN2 = CInt(VetCoefic(NumeroGenerato - 1) * KN2 / 3.141 + VetN90(NumeroGenerato - 1)) / 1.3

                  Do
                     If KN2 > 90 Then
                        KN2 = KN2 - 90
                     End If
                  Loop While KN2 > 90

                  NumeroGenerato = KN2 + Passo + VetN90(NumeroGenerato - 1)
                  Do
                     If NumeroGenerato > 90 Then
                        NumeroGenerato = NumeroGenerato - 90
                     End If
                  Loop While NumeroGenerato > 90

                  Posiz1 = False
                  For PosC2 = 0 To 4
                     If VetComb2(PosC2) = NumeroGenerato Then
                        e91 = e91 - 1
                        Posiz1 = True
                        Exit For
                     End If
                  Next

                  If Posiz1 = False Then
                     VetComb2(e91) = NumeroGenerato
                  End If

               Next

               VSort(VetComb2, 5)

               SommaB = SomJtComb(VetComb2, 5)

               If SommaB > 20 Or SommaB < 10 Then
                  NumScel = 0
               Else
                  NumScel = 1
               End If
            Loop While FDC(VetComb2) = False Or NumScel = 0

            Dim SommaC As Integer
            Dim LimEstr As Integer
            Dim NumEstratto As Short
            Dim Perc As Short
            Dim PosSc As Short
            ' Builds the output VettComb4 with the same transform, starting from VettComb3 and the
            ' VettComb2 element at NumC, then applies the substitutions below. It must also pass
            ' the FcontrParam count, the FnzDC test and FuncPresStat against NscelteStatistiche.
            Do
               ZeroSort = 0

               Dim vp0g(3) As Integer
               Dim vp1g(3) As Integer
               Dim vp2g(3) As Integer
               Dim vp3g(3) As Integer
               Dim vp4g(3) As Integer

               For xrr4 = 0 To 3
                  vp0g(xrr4) = Vpos0g(xrr4)
                  vp1g(xrr4) = Vpos1g(xrr4)
                  vp2g(xrr4) = Vpos2g(xrr4)
                  vp3g(xrr4) = Vpos3g(xrr4)
                  vp4g(xrr4) = Vpos4g(xrr4)
               Next

               For e92 = 0 To 4

                  NumeroGenerato = Int(Rnd() * 90) + 1
                  NumB = RanNum.Next(0, 5)

                  NumeroGenerato = NumeroGenerato + VettComb3(NumB)

                  If NumeroGenerato > 90 Then
                     NumeroGenerato = NumeroGenerato - 90
                  End If

                  NumeroGenerato = NumeroGenerato + VettComb2(NumC)

                  If NumeroGenerato > 90 Then
                     NumeroGenerato = NumeroGenerato - 90
                  End If

                  NumeroGenerato = NumeroGenerato + nn

                  If NumeroGenerato > 90 Then
                     NumeroGenerato = NumeroGenerato - 90
                  End If

                  Rnd4 = Int(Rnd() * 5) + 1

                  KN3 = VettComb3(Rnd4 - 1) + NumeroGenerato
                  If KN3 > 90 Then
                     KN3 = KN3 - 90
                  End If

                  KN3 = CInt(VetCoefic(NumeroGenerato - 1) * KN3 / 3.141 + VetN90(NumeroGenerato - 1)) / 1.3

                  Do
                     If KN3 > 90 Then
                        KN3 = KN3 - 90
                     End If
                  Loop While KN3 > 90

                  NumeroGenerato = KN3 + Passo + VetN90(NumeroGenerato - 1)
                  Do
                     If NumeroGenerato > 90 Then
                        NumeroGenerato = NumeroGenerato - 90
                     End If
                  Loop While NumeroGenerato > 90

                  ' LimEstr is 18 times NupD_Cicli, capped at 100: 2 cycles give 36, and 6 give
                  ' 108, capped to 100. A past number for this position comes from the first
                  ' LimEstr entries of its list. A frequency-list number is redrawn until the two
                  ' differ. A 1-to-100 draw above 50 keeps the past number; otherwise the
                  ' frequency-list number stays.
                  If Alterna = 0 And StatEsiti = 1 Then
                     LimEstr = CInt(18 * NupD_Cicli.Value)
                     If LimEstr > 100 Then
                        LimEstr = 100
                     End If
                     NumEstratto = 0
                     Do
                        Select Case e92
                           Case 0
                              NumEstratto = LstPrimoEstrRuota(Rgen.Next(0, LimEstr))
                           Case 1
                              NumEstratto = LstSecondoEsRuota(Rgen.Next(0, LimEstr))
                           Case 2
                              NumEstratto = LstTerzoEstrRuota(Rgen.Next(0, LimEstr))
                           Case 3
                              NumEstratto = LstQuartoEstRuota(Rgen.Next(0, LimEstr))
                           Case 4
                              NumEstratto = LstQuintoEstRuota(Rgen.Next(0, LimEstr))
                        End Select
                        NumeroGenerato = LstStatEstrazFreq90n(Rgen.Next(0, LstStatEstrazFreq90n.Count))
                     Loop While NumeroGenerato = NumEstratto
                     Perc = Rgen.Next(1, 101)
                     If Perc > 50 Then
                        NumeroGenerato = NumEstratto
                     End If
                  End If

                  ' When preferred numbers exist, a draw from 1 to 9000 above 4000 replaces the
                  ' number with a random element of lstSc, about 5 times in 9. A draw of exactly
                  ' 6000, 7000 or 8000 shuffles lstSc.
                  If lstNumScelti2.Count > 0 Then
                     Rnd4 = Int(Rnd() * 9000) + 1
                     If Rnd4 > 4000 Then
                        PosSc = Rgen.Next(lstNumScelti2.Count)
                        NumeroGenerato = lstSc(PosSc)
                     End If
                     If Rnd4 = 8000 Or Rnd4 = 7000 Or Rnd4 = 6000 Then
                        Mischia(lstSc, lstNumScelti2.Count - 1)
                     End If
                  End If

                  ' A value already in VettComb4 steps e92 back so the slot is drawn again; only
                  ' accepted values reach the vp arrays.
                  Posiz1 = False
                  For PosC3 = 0 To 4
                     If VettComb4(PosC3) = NumeroGenerato Then
                        Posiz1 = True
                        Exit For
                     End If
                  Next

                  If Posiz1 = False Then
                     VettComb4(e92) = NumeroGenerato
                     Select Case e92
                        Case 0
                           vp0g(3) = NumeroGenerato
                        Case 1
                           vp1g(3) = NumeroGenerato
                        Case 2
                           vp2g(3) = NumeroGenerato
                        Case 3
                           vp3g(3) = NumeroGenerato
                        Case 4
                           vp4g(3) = NumeroGenerato
                     End Select
                  Else
                     e92 = e92 - 1
                  End If

               Next

               VSort(VettComb4, 5)

               'Controllo i parametri
               ScartoGen = 0
               For xrr5 = 0 To 4
                  If FcontrParam(VettComb4(xrr5), xrr5) = False Then
                     ScartoGen += 1
                  End If
               Next

               VSort(vp0g, 4)
               VSort(vp1g, 4)
               VSort(vp2g, 4)
               VSort(vp3g, 4)
               VSort(vp4g, 4)

               'Controllo di zeri
               If FnzDC(vp0g) = 90 Then
                  ZeroSort += 1
               End If
               If FnzDC(vp1g) = 90 Then
                  ZeroSort += 1
               End If
               If FnzDC(vp2g) = 90 Then
                  ZeroSort += 1
               End If
               If FnzDC(vp3g) = 90 Then
                  ZeroSort += 1
               End If
               If FnzDC(vp4g) = 90 Then
                  ZeroSort += 1
               End If

               SommaC = SomJtComb(VettComb4, 5)

               If SommaC > 20 Or SommaC < 10 Then
                  NumScel = 0
               Else
                  NumScel = 1
               End If
            Loop While FDC(VettComb4) = False Or ZeroSort > 4 Or NumScel = 0 Or ScartoGen > 3 Or FuncPresStat(VettComb4, NscelteStatistiche) = False

            'Prepara Lista A filtrata
            VetA = 0
            For ig2 = 0 To 4
               For ig3 = 0 To 4
                  If VetComb1(ig2) = VettComb2(ig3) Then
                     VetA += 1
                  End If
               Next
            Next

            'Prepara Lista Ms filtrata
            VetMs = 0
            For ig2 = 0 To 4
               For ig3 = 0 To 4
                  If VetComb2(ig2) = VettComb3(ig3) Then
                     VetMs += 1
                  End If
               Next
            Next

            Dim vetTA As Integer = 0
            vetTA = VetA + VetMs

            ' An iteration is a positive case only when both overlaps are non-zero. NumA adds both
            ' overlaps, NumVo and NumPu add one each, NumN counts the case, and PercCasiPositivi
            ' sums NumC + 1 for a later mean.
            If VetA > 0 And VetMs > 0 And vetTA >= 2 Then
               NumA += vetTA
               NumVo += VetA
               NumPu += VetMs

               NumN += 1
               PercCasiPositivi += NumC + 1
               temp = 0
               min = 0

               ' Stores the output combination as text with a space before each number; for
               ' example, 3, 17, 22, 45, 80 gives " 3 17 22 45 80".
               Scelt = ""
               For ig = 0 To 4
                  Scelt += " " & VettComb4(ig)
               Next
               Me.LstBoxCombRis.Add(Scelt)

               ' The nested ranges yield each subset once in index order: 5 four-number subsets
               ' here, then 10 triples and 10 pairs below. For the example above, the first
               ' four-number subset is " 3 17 22 45".
               For ig3 = 0 To 1
                  For ig4 = ig3 + 1 To 2
                     For Gg = ig4 + 1 To 3
                        For Gg2 = Gg + 1 To 4
                           Quaterne = ""
                           Quaterne = Quaterne & " " & VettComb4(ig3) & " " & VettComb4(ig4) & " " & VettComb4(Gg) & " " & VettComb4(Gg2)
                           Me.LstQuaterne.Add(Quaterne)
                        Next
                     Next
                  Next
               Next

               For ig3 = 0 To 2
                  For ig4 = ig3 + 1 To 3
                     For Gg = ig4 + 1 To 4
                        Terne = ""
                        Terne = Terne & " " & VettComb4(ig3) & " " & VettComb4(ig4) & " " & VettComb4(Gg)
                        Me.LstTerni.Add(Terne)
                     Next
                  Next
               Next

               For ig3 = 0 To 3
                  For ig4 = ig3 + 1 To 4
                     Ambi = ""
                     Ambi = Ambi & " " & VettComb4(ig3) & " " & VettComb4(ig4)
                     Me.LstBoxAmbi.Add(Ambi)
                  Next
               Next

               ' Tallies every output number, plus the VetComb1 numbers absent from VettComb2 and
               ' the VetComb2 numbers absent from VettComb3. Each index is the number minus 1, so
               ' every value must be in 1 to 90.
               For ig5 = 0 To 4
                  Dim P2 As Integer = VettComb4(ig5)
                  SortiN90(P2 - 1) += 1
               Next

               For ig5 = 0 To 4
                  Dim P2 As Integer = VetComb1(ig5)
                  Dim Bol1 As Boolean = False
                  For ig6 = 0 To 4
                     If P2 = VettComb2(ig6) Then
                        Bol1 = True
                     End If
                  Next

                  If Bol1 = False Then
                     SortiN90(P2 - 1) += 1
                  End If
               Next

               For ig5 = 0 To 4
                  Dim P2 As Integer = VetComb2(ig5)
                  Dim Bol1 As Boolean = False
                  For ig6 = 0 To 4
                     If P2 = VettComb3(ig6) Then
                        Bol1 = True
                     End If
                  Next

                  If Bol1 = False Then
                     SortiN90(P2 - 1) += 1
                  End If
               Next

            End If

            ' Checkpoint at iteration LimiteAsAmboOriginal / 100, applied only when Consenso3 is
            ' True and at least one positive case exists. MedP is iterations per positive case,
            ' rounded into an Integer: 400 / 37 = 10.81 gives 11.
            If n = CInt(LimiteAsAmboOriginal / 100) And NumN > 0 And Consenso3 = True Then
               MedP = n / NumN

               Me.lstNumScelti.Clear()
               NumScelt = 0
               NumPo = 0
               NumN2 = 0
               DASVO = 0

               ' Ranks the top NumUpDownPP numbers by SortiN90 count with the same highest-first
               ' selection used for the preferred numbers. DASVO becomes the 1-based rank of
               ' Passo, or stays 0 if Passo is unranked.
               For ig = 1 To CInt(Me.NumUpDownPP.Value)
                  NumScelt = 0
                  NumPo = 0
                  NumN2 = 0

                  For Each N1 As Integer In SortiN90
                     NumPo = NumPo + 1

                     If N1 > NumScelt And Not Me.lstNumScelti.Contains(NumPo) Then
                        NumScelt = N1
                        NumN2 = NumPo
                     End If

                  Next

                  If NumN2 > 0 Then
                     Me.lstNumScelti.Add(NumN2)
                  End If

               Next

               For ig2 = 1 To Me.lstNumScelti.Count
                  If Me.lstNumScelti(ig2 - 1) = Passo Then
                     DASVO = ig2
                  End If
               Next

               ' The run is rejected when positive cases are too rare (MedP above NumMs) or Passo
               ' is not among the ranked numbers. Rejection sets Consenso2 so that Phase 1 runs
               ' again.
               If MedP > NumMs Or Me.lstNumScelti.Contains(Passo) = False Or DASVO > Me.NumUpDownPP.Value Then

                  Consenso2 = True
                  Dim NumDas As Double = 0
                  ' NumDas is the mean of NumC + 1 over the positive cases, so it lies in 1 to 5.
                  NumDas = PercCasiPositivi / NumN
                  Me.LabeldiStato.Text = " % CasiPositivi Bassa "

                  If Ripetizioni < 1 Then
                     Me.LabelAvvisi.Text = " Percentuale Casi positivi bassa, Rigenera e riprova, oppure premi Elaborazione "
                  End If

                  Me.BtnStop.BackColor = Color.GreenYellow
                  Me.TextBoxPasso.Text = Passo
                  Me.TextBoxPasso2.Text = NumDas
                  Me.TextBoxMCP.Text = MedP
                  Me.LbelRPCP.Text = DASVO

                  Application.DoEvents()

                  ' While a chained repetition is in range, its partial lists are dropped and the
                  ' search restarts from the restart point with a new Phase 1; otherwise the
                  ' procedure returns here.
                  If Ripetizioni > 0 And Ripetizioni < MCP + 1 Then
                     LstBoxAmbi.Clear()
                     LstTerni.Clear()
                     LstBoxCombRis.Clear()
                     LstQuaterne.Clear()

                     GoTo 19
                  Else
                     Exit Sub
                  End If

               Else

                  Me.LabelAvvisi.Text = " Attendi sto eseguendo l'elaborazione " & Ripetizioni & " di " & MCP

                  Me.LabeldiStato.Text = " Fase 3 "
                  Application.DoEvents()
               End If
            ElseIf n = CInt(LimiteAsAmboOriginal / 100) And NumN = 0 Then

               ' Reached at the checkpoint iteration when no positive case exists, whatever
               ' Consenso3 holds. It always counts as a rejection and shows a different button
               ' colour.
               Consenso2 = True
               Me.LabeldiStato.Text = " % CasiPositivi Bassa "
               If Ripetizioni < 1 Then
                  Me.LabelAvvisi.Text = " Percentuale Casi positivi bassa, Rigenera e riprova, oppure premi Elaborazione "
               End If
               Me.BtnStop.BackColor = Color.LemonChiffon

               Application.DoEvents()

               If Ripetizioni > 0 And Ripetizioni < MCP + 1 Then
                  LstBoxAmbi.Clear()
                  LstTerni.Clear()
                  LstBoxCombRis.Clear()
                  LstQuaterne.Clear()
                  GoTo 19
               Else
                  Exit Sub
               End If
            End If

            ' Success: the score has passed the limit. NumA only grows together with NumN, so with
            ' a non-negative limit at least one positive case exists and the divisions below are
            ' defined.
            If NumA > LimiteAsAmbo Then
               flag = True
               Me.lstNumScelti.Clear()
               NumScelt = 0
               NumPo = 0
               NumN2 = 0
               DASVO = 0

               ' Final ranking, using the same selection as the checkpoint, to give DASVO for the
               ' results shown.
               For ig = 1 To CInt(Me.NumUpDownPP.Value)
                  NumScelt = 0
                  NumPo = 0
                  NumN2 = 0

                  For Each N1 As Integer In SortiN90
                     NumPo = NumPo + 1

                     If N1 > NumScelt And Not Me.lstNumScelti.Contains(NumPo) Then
                        NumScelt = N1
                        NumN2 = NumPo
                     End If

                  Next

                  If NumN2 > 0 Then
                     Me.lstNumScelti.Add(NumN2)
                  End If

               Next

               For ig2 = 1 To Me.lstNumScelti.Count
                  If Me.lstNumScelti(ig2 - 1) = Passo Then
                     DASVO = ig2
                  End If
               Next

               MedP = n / NumN
               ' PercCasiPositivi becomes the mean of NumC + 1, in 1 to 5.
               PercCasiPositivi /= NumN

               Me.TextBoxPasso.Text = Passo
               Me.TextBoxPasso2.Text = PercCasiPositivi
               Me.TextBoxPunti1.Text = NumVo
               Me.TextBoxPunti2.Text = NumPu
               Me.TextBoxCasiPos.Text = NumN
               Me.TextBoxPuntegTot.Text = NumA
               Me.TextBoxCasiEsam.Text = n
               Me.TextBoxMCP.Text = MedP
               Me.LbelRPCP.Text = DASVO
               ' Passo and MedP of each accepted run are appended, so chained repetitions leave
               ' one entry each.
               LstPassiOk.Add(Passo)
               LstPercCasiPositiviOk.Add(MedP)

               ' With chained repetitions, the first run's lists are copied into the B lists and
               ' later runs append to them, so the B lists hold every run's results.
               If NumUpDownPv.Value > 1 Then
                  If Ripetizioni = 1 Then
                     LstBoxAmbiB = LstBoxAmbi.ToList
                     LstTerniB = LstTerni.ToList
                     LstBoxCombRisB = LstBoxCombRis.ToList
                     LstQuaterneB = LstQuaterne.ToList
                  End If

                  If Ripetizioni > 1 Then
                     For Each vs As String In LstBoxAmbi
                        LstBoxAmbiB.Add(vs)
                     Next

                     For Each vs As String In LstBoxCombRis
                        LstBoxCombRisB.Add(vs)
                     Next

                     For Each vs As String In Me.LstQuaterne
                        LstQuaterneB.Add(vs)
                     Next

                     For Each vs As String In Me.LstTerni
                        LstTerniB.Add(vs)
                     Next
                  End If
               End If

               ' SortiN90Totali keeps the sum over runs. Each ListaNpiuUsciti line shows the
               ' number, this run's count and the running total.
               For x99 = 0 To 89
                  SortiN90Totali(x99) += SortiN90(x99)
               Next

               For x100 = 1 To 90
                  Dim Sted As String = SortiN90(x100 - 1)
                  Sted = "" & x100 & "       " & Sted & "       Totale =   " & SortiN90Totali(x100 - 1)
                  ListaNpiuUsciti.Add(Sted)
               Next

               ' Repetitions count from 1 up to MCP. While Ripetizioni is below MCP it is
               ' incremented, and the search restarts with a new Phase 1 after a one-second pause.
               ' With MCP 3, runs 1, 2 and 3 execute and the merge follows the third.
               ' ListaNpiuUsciti is cleared here, so only the last run's lines remain.
               If Ripetizioni > 0 And Ripetizioni < MCP Then
                  Ripetizioni += 1
                  Me.LabelAvvisi.Text = " Attendi sto eseguendo l'elaborazione " & Ripetizioni & " di " & MCP
                  Consenso2 = True
                  ListaNpiuUsciti.Clear()
                  Application.DoEvents()
                  Threading.Thread.Sleep(1000)
                  GoTo 19
               End If

               ' After the last repetition, the displayed lists are replaced with copies of the
               ' merged B lists.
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

               Me.LabelOraFine.Text = My.Computer.Clock.LocalTime.ToLongTimeString
               ' Resetting Ripetizioni marks the chain of repetitions as finished.
               Ripetizioni = 0
               Me.ButtonPiùSortiti.Visible = True
               ' Leaving the For with flag set also ends the outer Do.
               Exit For

            End If

            ' Only reached while NumA is at most LimiteAsAmbo, because exceeding it leaves the
            ' loop above first.
            ProgressBar1.Value = NumA

661:           Application.DoEvents()

            ' Pausa = 0 holds the search here. The limit is re-read, keeping the old value when
            ' the text is non-numeric, and the bar maximum is updated. The loop then sleeps 250 ms
            ' and jumps back to the DoEvents call above until a button handler changes Pausa.
            If Pausa = 0 Then
               Try
                  LimiteAsAmbo = CInt(Me.TextBoxLimitePT.Text)
               Catch ex As InvalidCastException
               End Try
               ProgressBar1.Maximum = LimiteAsAmbo
               Me.LabeldiStato.Text = " Pausa "
               Me.BtnPausa.Text = ">"

               Application.DoEvents()
               Threading.Thread.Sleep(250)
               GoTo 661
            End If

            ' Stop request, handled the same way as in Phase 1.
            If Pausa = 2 Then
               Pausa = 1
               flag = True
               Me.LabelAvvisi.Text = " Hai fermato la ricerca numerica, seleziona una Ruota."
               Application.DoEvents()
               GoTo 5
            End If
         Next

      Loop While flag = False

      ' Normal completion path. The stop path jumps past these lines straight to the shared
      ' closing block below.
      BtnElabora.Enabled = True

      Me.ButtonVisualizza.Visible = True
      Me.LabelAvvisi.Text = " Ho terminato la ricerca numerica, ok ora puoi Visualizzare i risultati."

5:       Consenso = False
      ' Consenso3 is cleared on both completion and stop, which turns the checkpoint off until
      ' Consenso3 is set True again.
      Consenso3 = False
      ' Restores the data button hidden and disabled at the start, and disables the stop and pause
      ' buttons.
      Me.ButtonDati.Visible = True
      Me.ButtonDati.Enabled = True
      Me.BtnStop.Enabled = False
      Me.BtnPausa.Enabled = False
      Me.LabeldiStato.Text = " Fine Elaborazione "
      Me.LblCount.Text = ":-)"

      Application.DoEvents()

   End Sub

End Class
