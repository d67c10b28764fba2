' Computes per-number statistics for the 90 lotto numbers on one wheel from the shared draw
' archive, each working up to a chosen draw found by wheel name and date. Archive rows are
' parallel collections (wheel, date, five drawn values), and the code treats higher indexes as
' later draws. Each method first takes the last row matching both wheel and date, falling back to
' row 0 when none matches. Results go into shared 90-slot arrays indexed by number minus one:
' spy-number scores, delays, and frequencies over 12, 45 and a user-set count of draws.
' IndiceFrequenza90n combines the three frequency arrays, and fIndiceConvenienza combines those
' with delays and spy scores, so the routines feeding them must run first for the same wheel and
' date.
Option Explicit On
Option Infer Off

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'TeoriaNumeriSpia
    'variabili streaming
    'Lista archivio estrazioni
    'Lista statistica frequenza 90 numeri su N estrazioni

    'teoria numeri spia/calcolo affidabilita
    Public Sub StatNumeriSpia(ByVal Vnspia() As Integer, ByVal Ruota As String, ByVal DtaEstr As String)
        ' Ends as the last row whose wheel and date both match; if none matches it stays 0 and the
        ' scan below covers only row 0.
        Dim IndRuota As Integer = 0
        Dim PtrR As Integer = 0
        ' Without this exit the scan from 0 To IndRuota would read row 0 of an empty list.
        If RuoteArchivio.Count = 0 Then Exit Sub

        For Each RuotaScelta As String In RuoteArchivio
            PtrR += 1
            'ok trovata data e ruota IndRuota
            If RuotaScelta = Ruota And DtaEstr = DataArchivio(PtrR - 1) Then IndRuota = PtrR - 1
        Next
        'azzero array
        For cnta As Integer = 0 To 89
            Num90StatNspia(cnta) = 0
        Next
        Dim cnt As Integer = 0
        ' cnt runs 0..Value before its increment, so the loop makes NupdwnNS.Value + 1 passes. The
        ' body never reads cnt and the array is not reset between passes, so each pass adds the
        ' same amounts and the totals end up scaled by Value + 1.
        While cnt <= NupdwnNS.Value
            cnt += 1
            Dim VEstraz(4) As Integer
            'carico dati archivio
            Dim EstrGiuste As Integer = 0
            ' Walks the wheel's draws forward from the oldest row up to the chosen one.
            For ptr As Integer = 0 To IndRuota
                If RuoteArchivio(ptr) = Ruota Then

                    VEstraz(0) = PrimoEstr(ptr)
                    VEstraz(1) = SecondoEstr(ptr)
                    VEstraz(2) = TerzoEstr(ptr)
                    VEstraz(3) = QuartoEstr(ptr)
                    VEstraz(4) = QuintoEstr(ptr)

                    ' CicloExtraz counts every equal (drawn, spy) pair, which is the number of spy
                    ' numbers in this draw when neither set repeats a value; Vnspia needs at least
                    ' five elements.
                    Dim CicloExtraz As Integer = 0
                    Dim Ciclo As Integer = 0
                    Do
                        Dim loExst As Integer = 0
                        Do
                            If VEstraz(Ciclo) = Vnspia(loExst) Then
                                CicloExtraz += 1
                            End If
                            loExst += 1
                        Loop While loExst <= 4
                        Ciclo += 1
                    Loop While Ciclo <= 4
                    ' A draw qualifies only with at least two spy numbers, so Case 1 below is
                    ' never reached here. EstrGiuste counts qualifying draws so far in this pass,
                    ' so later hits weigh more.
                    If CicloExtraz > 1 Then
                        EstrGiuste += 1
                        Dim ContaEstr As Integer = 0
                        ' Scores the following draws of the same wheel, stopping before the chosen
                        ' row or after NupdwnNS.Value draws.
                        For ptr2 As Integer = ptr + 1 To IndRuota - 1
                            If RuoteArchivio(ptr2) = Ruota Then
                                VEstraz(0) = PrimoEstr(ptr2)
                                VEstraz(1) = SecondoEstr(ptr2)
                                VEstraz(2) = TerzoEstr(ptr2)
                                VEstraz(3) = QuartoEstr(ptr2)
                                VEstraz(4) = QuintoEstr(ptr2)
                                ContaEstr += 1
                                For Ciclo2 As Integer = 0 To 4
                                    ' Each of the five following values gets multiplier ×
                                    ' EstrGiuste + EstrGiuste / ContaEstr, with multipliers 2, 3,
                                    ' 4, 8, 16 for 1 to 5 matches; e.g. 3 matches, third
                                    ' qualifying draw, second following draw: 4*3 + 3/2 = 13.5.
                                    ' Values outside 1..90 would index outside the array.
                                    Select Case CicloExtraz
                                        Case Is = 1
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 2 * EstrGiuste + (EstrGiuste / ContaEstr)
                                        Case Is = 2
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 3 * EstrGiuste + (EstrGiuste / ContaEstr)
                                        Case Is = 3
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 4 * EstrGiuste + (EstrGiuste / ContaEstr)
                                        Case Is = 4
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 8 * EstrGiuste + (EstrGiuste / ContaEstr)
                                        Case Is = 5
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 16 * EstrGiuste + (EstrGiuste / ContaEstr)
                                    End Select
                                Next
                            End If
                            ' Tested on every row, but ContaEstr only grows on wheel rows, so the
                            ' limit counts only this wheel's draws.
                            If ContaEstr = NupdwnNS.Value Then Exit For
                        Next
                    End If
                End If
            Next
        End While
        'adatto le percentuali
        For c1 As Integer = 0 To 89
            ' Final scaling by 4; StatNumeriSpia2 halves its totals instead.
            Num90StatNspia(c1) = Num90StatNspia(c1) * 4
        Next
    End Sub

    ''' <summary>
    ''' Like StatNumeriSpia, but a draw qualifies when it shares at least one number with Vnspia and
    ''' the nearest earlier draw of the wheel shares at least one with Vnspia2, and the weights for
    ''' both match counts are added.
    ''' </summary>
    Public Sub StatNumeriSpia2(ByVal Vnspia() As Integer, ByVal Vnspia2() As Integer, ByVal Ruota As String, ByVal DtaEstr As String)
        Dim IndRuota As Integer = 0
        Dim PtrR As Integer = 0
        If RuoteArchivio.Count = 0 Then Exit Sub

        For Each RuotaScelta As String In RuoteArchivio
            PtrR += 1
            'ok trovata data e ruota IndRuota
            If RuotaScelta = Ruota And DtaEstr = DataArchivio(PtrR - 1) Then IndRuota = PtrR - 1
        Next
        ' The loop body is empty, so Num90StatNspia is not reset and these scores add to whatever
        ' it already holds, such as the results of StatNumeriSpia.
        For cnta As Integer = 0 To 89

        Next
        Dim cnt As Integer = 0
        ' NupdwnNS.Value + 1 identical passes, as in StatNumeriSpia.
        While cnt <= NupdwnNS.Value
            cnt += 1
            Dim VEstraz(4) As Integer
            'carico dati archivio
            Dim EstrGiuste As Integer = 0
            ' Starts at row 11, so rows 0 to 10 are never tested as hits; with IndRuota below 11
            ' nothing is added.
            For ptr As Integer = 11 To IndRuota
                If RuoteArchivio(ptr) = Ruota Then

                    VEstraz(0) = PrimoEstr(ptr)
                    VEstraz(1) = SecondoEstr(ptr)
                    VEstraz(2) = TerzoEstr(ptr)
                    VEstraz(3) = QuartoEstr(ptr)
                    VEstraz(4) = QuintoEstr(ptr)
                    'controlla giuste
                    Dim CicloExtraz As Integer = 0
                    Dim Ciclo As Integer = 0
                    Do
                        Dim loExst As Integer = 0
                        Do
                            If VEstraz(Ciclo) = Vnspia(loExst) Then
                                CicloExtraz += 1
                            End If
                            loExst += 1
                        Loop While loExst <= 4
                        Ciclo += 1
                    Loop While Ciclo <= 4
                    ''scorre a partire da indice ptr fino a zero per trovare numeri spia2  successivi
                    Dim VNumSp2(4) As Integer
                    Dim ContaQuelliUguali2 As Integer = 0
                    Dim Scorri As Integer
                    ' Steps back to the nearest earlier row of the same wheel, compares it with
                    ' Vnspia2 and stops after that one row; with no earlier wheel row the count
                    ' stays 0 and the draw is skipped.
                    For Scorri = ptr - 1 To 0 Step -1
                        If RuoteArchivio(Scorri) = Ruota Then

                            VNumSp2(0) = PrimoEstr(Scorri)
                            VNumSp2(1) = SecondoEstr(Scorri)
                            VNumSp2(2) = TerzoEstr(Scorri)
                            VNumSp2(3) = QuartoEstr(Scorri)
                            VNumSp2(4) = QuintoEstr(Scorri)

                            Dim CicloSp2 As Integer = 0
                            Do
                                Dim SpK As Integer = 0
                                Do
                                    If VNumSp2(CicloSp2) = Vnspia2(SpK) Then
                                        ContaQuelliUguali2 += 1
                                    End If
                                    SpK += 1
                                Loop While SpK <= 4
                                CicloSp2 += 1
                            Loop While CicloSp2 <= 4
                            'esce dal ciclo dopo primo check
                            Exit For
                        End If
                    Next
                    ' One shared number on each side is enough here, unlike the two needed in
                    ' StatNumeriSpia.
                    If CicloExtraz > 0 And ContaQuelliUguali2 > 0 Then
                        EstrGiuste += 1
                        Dim ContaEstr As Integer = 0
                        For ptr2 As Integer = ptr + 1 To IndRuota - 1
                            If RuoteArchivio(ptr2) = Ruota Then
                                VEstraz(0) = PrimoEstr(ptr2)
                                VEstraz(1) = SecondoEstr(ptr2)
                                VEstraz(2) = TerzoEstr(ptr2)
                                VEstraz(3) = QuartoEstr(ptr2)
                                VEstraz(4) = QuintoEstr(ptr2)
                                ContaEstr += 1
                                For Ciclo2 As Integer = 0 To 4
                                    ' Each following value gets the weight for CicloExtraz and
                                    ' then the weight for ContaQuelliUguali2; e.g. 1 and 2 matches
                                    ' with EstrGiuste 1 and ContaEstr 1 give (2+1) + (3+1) = 7.
                                    ' Counts above 5, possible only with repeated values, add
                                    ' nothing.
                                    Select Case CicloExtraz
                                        Case Is = 1
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 2 * EstrGiuste + (EstrGiuste / ContaEstr)

                                        Case Is = 2
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 3 * EstrGiuste + (EstrGiuste / ContaEstr)

                                        Case Is = 3
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 4 * EstrGiuste + (EstrGiuste / ContaEstr)

                                        Case Is = 4
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 8 * EstrGiuste + (EstrGiuste / ContaEstr)

                                        Case Is = 5
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 16 * EstrGiuste + (EstrGiuste / ContaEstr)

                                    End Select
                                    Select Case ContaQuelliUguali2
                                        Case Is = 1
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 2 * EstrGiuste + (EstrGiuste / ContaEstr)

                                        Case Is = 2
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 3 * EstrGiuste + (EstrGiuste / ContaEstr)

                                        Case Is = 3
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 4 * EstrGiuste + (EstrGiuste / ContaEstr)

                                        Case Is = 4
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 8 * EstrGiuste + (EstrGiuste / ContaEstr)

                                        Case Is = 5
                                            Num90StatNspia(VEstraz(Ciclo2) - 1) += 16 * EstrGiuste + (EstrGiuste / ContaEstr)

                                    End Select
                                Next
                            End If
                            If ContaEstr = NupdwnNS.Value Then Exit For
                        Next
                    End If
                End If
            Next

        End While
        'adatto le percentuali
        For c1 As Integer = 0 To 89
            ' Halves the totals, including any values carried in from before this call.
            Num90StatNspia(c1) /= 2
        Next


    End Sub

    ''' <summary>
    ''' Computes each number's delay: how many of the wheel's draws, up to and including the chosen
    ''' one, have passed since it last appeared.
    ''' </summary>
    Public Sub StatRitardi(ByVal Ruota As String, ByVal DtaEstr As String)
        Dim IndRuota As Integer = 0
        Dim PtrR As Integer = 0
        For Each RuotaScelta As String In RuoteArchivio
            PtrR += 1
            'ok trovata data e ruota IndRuota
            If RuotaScelta = Ruota And DtaEstr = DataArchivio(PtrR - 1) Then IndRuota = PtrR - 1
        Next
        'azzero array
        For cnta As Integer = 0 To 89
            Ritardi90Numeri(cnta) = 0
        Next
        Dim ritardNum(4) As Integer
        Dim CntRit As Integer = 0
        'carico dati archivio sino a IndRuota trovato
        For ptr As Integer = 0 To IndRuota
            If RuoteArchivio(ptr) = Ruota Then
                'recupero la combinazione
                ritardNum(0) = PrimoEstr(ptr)
                ritardNum(1) = SecondoEstr(ptr)
                ritardNum(2) = TerzoEstr(ptr)
                ritardNum(3) = QuartoEstr(ptr)
                ritardNum(4) = QuintoEstr(ptr)
                'cerco il numero in archivio esistente
                Dim NumOK As Boolean = False
                ' NumOK marks whether Numero is among the five values; it is cleared after use so
                ' the next Numero starts false.
                For Numero As Integer = 1 To 90
                    Dim Ciclo As Integer = 0
                    Do
                        If ritardNum(Ciclo) = Numero Then
                            NumOK = True
                        End If
                        Ciclo += 1
                    Loop While Ciclo <= 4
                    If NumOK = True Then
                        'lo azzero il ritardo
                        Ritardi90Numeri(Numero - 1) = 0
                        NumOK = False
                    Else
                        'lo aumento  arrivati in fondo il ritardo corrisponde ai colpi
                        Ritardi90Numeri(Numero - 1) += 1
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Counts how many of the wheel's last 12 draws, ending with the chosen one, contain each
    ''' number.
    ''' </summary>
    Public Sub StatFrequenze(ByVal Ruota As String, ByVal DtaEstr As String)

        Dim IndRuota As Integer = 0
        Dim PtrR As Integer = 0
        For Each RuotaScelta As String In RuoteArchivio
            PtrR += 1
            'ok trovata data e ruota IndRuota
            If RuotaScelta = Ruota And DtaEstr = DataArchivio(PtrR - 1) Then IndRuota = PtrR - 1
        Next
        'azzero array
        For cnta As Integer = 0 To 89
            Frequenza90Numeri(cnta) = 0
        Next
        Dim ritardNum(4) As Integer
        Dim CntRit As Integer = 0
        Dim PtrR2 As Integer = 0
        'carico dati archivio sino a IndRuota trovato
        For ptr As Integer = IndRuota To 0 Step -1
            If RuoteArchivio(ptr) = Ruota Then
                'recupero la combinazione
                ritardNum(0) = PrimoEstr(ptr)
                ritardNum(1) = SecondoEstr(ptr)
                ritardNum(2) = TerzoEstr(ptr)
                ritardNum(3) = QuartoEstr(ptr)
                ritardNum(4) = QuintoEstr(ptr)
                PtrR2 += 1
                'cerco il numero in archivio esistente
                Dim NumOK As Boolean = False
                For Numero As Integer = 1 To 90
                    Dim Ciclo As Integer = 0
                    Do
                        If ritardNum(Ciclo) = Numero Then
                            NumOK = True
                        End If
                        Ciclo += 1
                    Loop While Ciclo <= 4
                    ' A number adds at most one per draw, even if repeated among the five values.
                    If NumOK = True Then
                        'aumento la frequenza
                        Frequenza90Numeri(Numero - 1) += 1
                        NumOK = False
                    End If
                Next
            End If
            ' PtrR2 only grows on wheel rows, so 12 wheel draws are counted when the archive has
            ' that many, fewer otherwise.
            If PtrR2 = 12 Then Exit For
        Next
    End Sub

    ''' <summary>
    ''' Counts frequencies over the wheel's last NupD_Cicli × 18 draws and fills lists with those
    ''' draws' values, all together and per draw position.
    ''' </summary>
    Public Sub FunStatFreq90n100C(ByVal Ruota As String, ByVal DtaEstr As String)

        ' E.g. 5 gives 90 draws. With 0 the limit below is never met, since PtrR2 is already 1
        ' when first tested, and all earlier draws are counted.
        Dim NEstCiclo As Integer = Convert.ToInt32(NupD_Cicli.Value) * 18
        Dim IndRuota As Integer = 0
        Dim PtrR As Integer = 0
        For Each RuotaScelta As String In RuoteArchivio
            PtrR += 1
            'ok trovata data e ruota IndRuota
            If RuotaScelta = Ruota And DtaEstr = DataArchivio(PtrR - 1) Then IndRuota = PtrR - 1
        Next
        'azzero array
        For cnta As Integer = 0 To 89
            Frequenza90Numeri90cicli(cnta) = 0
        Next
        ' Cleared so the lists hold only the draws of this call.
        LstStatEstrazFreq90n.Clear()
        LstPrimoEstrRuota.Clear()
        LstSecondoEsRuota.Clear()
        LstTerzoEstrRuota.Clear()
        LstQuartoEstRuota.Clear()
        LstQuintoEstRuota.Clear()
        Dim ritardNum(4) As Integer
        Dim CntRit As Integer = 0
        Dim PtrR2 As Integer = 0
        'carico dati archivio sino a IndRuota trovato
        For ptr As Integer = IndRuota To 0 Step -1
            If RuoteArchivio(ptr) = Ruota Then
                'recupero la combinazione
                ritardNum(0) = PrimoEstr(ptr)
                ritardNum(1) = SecondoEstr(ptr)
                ritardNum(2) = TerzoEstr(ptr)
                ritardNum(3) = QuartoEstr(ptr)
                ritardNum(4) = QuintoEstr(ptr)
                PtrR2 += 1
                'cerco il numero in archivio esistente
                Dim NumOK As Boolean = False
                ' Numero runs 1 to 90, so one draw's values enter LstStatEstrazFreq90n in
                ' ascending order, not drawing order, with draws newest first; each position list
                ' gets the value found at that position.
                For Numero As Integer = 1 To 90
                    Dim Ciclo As Integer = 0
                    Do
                        If ritardNum(Ciclo) = Numero Then
                            NumOK = True
                            LstStatEstrazFreq90n.Add(ritardNum(Ciclo))
                            Select Case Ciclo
                                Case 0
                                    LstPrimoEstrRuota.Add(ritardNum(Ciclo))
                                Case 1
                                    LstSecondoEsRuota.Add(ritardNum(Ciclo))
                                Case 2
                                    LstTerzoEstrRuota.Add(ritardNum(Ciclo))
                                Case 3
                                    LstQuartoEstRuota.Add(ritardNum(Ciclo))
                                Case 4
                                    LstQuintoEstRuota.Add(ritardNum(Ciclo))
                            End Select
                        End If
                        Ciclo += 1
                    Loop While Ciclo <= 4
                    If NumOK = True Then
                        'aumento la frequenza
                        Frequenza90Numeri90cicli(Numero - 1) += 1
                        NumOK = False
                    End If
                Next
            End If
            If PtrR2 = NEstCiclo Then Exit For
        Next
        ' The number of draws actually counted, below NEstCiclo when the archive holds fewer draws
        ' of the wheel.
        EstrazioniContate = PtrR2
    End Sub

    ''' <summary>
    ''' Same counting as StatFrequenze, over the wheel's last 45 draws.
    ''' </summary>
    Public Sub FunStatFreq90nUlt2C(ByVal Ruota As String, ByVal DtaEstr As String)
        Dim IndRuota As Integer = 0
        Dim PtrR As Integer = 0
        For Each RuotaScelta As String In RuoteArchivio
            PtrR += 1
            'ok trovata data e ruota IndRuota
            If RuotaScelta = Ruota And DtaEstr = DataArchivio(PtrR - 1) Then IndRuota = PtrR - 1
        Next
        'azzero array
        For cnta As Integer = 0 To 89
            Frequenza90NumeriUlt2cicli(cnta) = 0
        Next
        Dim ritardNum(4) As Integer
        Dim CntRit As Integer = 0
        Dim PtrR2 As Integer = 0
        'carico dati archivio sino a IndRuota trovato
        For ptr As Integer = IndRuota To 0 Step -1
            If RuoteArchivio(ptr) = Ruota Then
                'recupero la combinazione
                ritardNum(0) = PrimoEstr(ptr)
                ritardNum(1) = SecondoEstr(ptr)
                ritardNum(2) = TerzoEstr(ptr)
                ritardNum(3) = QuartoEstr(ptr)
                ritardNum(4) = QuintoEstr(ptr)
                PtrR2 += 1
                'cerco il numero in archivio esistente
                Dim NumOK As Boolean = False
                For Numero As Integer = 1 To 90
                    Dim Ciclo As Integer = 0
                    Do
                        If ritardNum(Ciclo) = Numero Then
                            NumOK = True
                        End If
                        Ciclo += 1
                    Loop While Ciclo <= 4
                    If NumOK = True Then
                        'aumento la frequenza
                        Frequenza90NumeriUlt2cicli(Numero - 1) += 1
                        NumOK = False
                    End If
                Next
            End If
            If PtrR2 = 45 Then Exit For
        Next
    End Sub

    ''' <summary>
    ''' Combines the 12-draw, 45-draw and cycle-window frequencies into one score per number, so
    ''' StatFrequenze, FunStatFreq90nUlt2C and FunStatFreq90n100C must run first; nEstr is a draw
    ''' count turned into cycles of 18.
    ''' </summary>
    Public Sub IndiceFrequenza90n(ByVal nEstr As Integer)
        Dim IndFreq100cN As Double
        Dim IndFreq90n As Double
        Dim IndFreqFin As Double
        ' CInt rounds to nearest with halves to even: 90 gives 5, 100 gives 6, and 9 or less gives
        ' 0, which makes the Double division by NEstCiclo below yield Infinity or NaN.
        Dim NEstCiclo As Integer = CInt(nEstr / 18)
        For cnt As Integer = 0 To 89
            Dim TotFreq As Short = CShort(Frequenza90Numeri(cnt))
            Dim IndTotFreq As Double = 0
            ' Bonus from the 12-draw count: 1 gives 0.6, 2 gives 0.9, 3 gives 0.8, 7 or more gives
            ' 0.4; 0 and 4 to 6 get nothing.
            Select Case TotFreq
                Case 1
                    IndTotFreq = 0.6
                Case 2
                    IndTotFreq = 0.9
                Case 3
                    IndTotFreq = 0.8
                Case Is >= 7
                    IndTotFreq = 0.4
            End Select
            Dim IndiceTFPP As Double = 0
            ' Only for numbers in the 12-draw window and seen more than twice in 45 draws; e.g.
            ' TotFreq 2, 45-draw count 4, cycle count 7, NEstCiclo 5 gives (200/5 + 7 - 5)/100 =
            ' 0.42.
            If TotFreq > 0 And Frequenza90NumeriUlt2cicli(cnt) > 2 Then
                IndiceTFPP = ((TotFreq * 100) / (Frequenza90NumeriUlt2cicli(cnt) + 1)) + (Frequenza90Numeri90cicli(cnt) - NEstCiclo)
                IndiceTFPP /= 100
            End If
            Dim Ck As Double = Frequenza90Numeri90cicli(cnt)
            Dim Ck2 As Double = Frequenza90NumeriUlt2cicli(cnt)
            ' Compares the 45-draw count over 4 with the cycle count per cycle; the example gives
            ' 4/4 - 7/5 = -0.4.
            IndFreq100cN = Ck / NEstCiclo
            IndFreq90n = Ck2 / 4
            IndFreqFin = IndFreq90n - IndFreq100cN
            ' The example qualifies (bonus 0.9, count 4), raising IndiceTFPP to 0.49.
            If IndTotFreq > 0 And Ck2 > 3 Then
                IndiceTFPP += 0.07
            End If
            ' Example total: -0.4 + 0.93 + 0.9 + 0.49 = 1.92.
            ArrayIndiceFrequenze90n(cnt) = IndFreqFin + 0.93 + IndTotFreq + IndiceTFPP
        Next
    End Sub

    ''' <summary>
    ''' Scores the number at zero-based index nbr (0..89) from the delay, frequency-index, spy and
    ''' frequency arrays, so StatRitardi, IndiceFrequenza90n and a spy routine must run first.
    ''' </summary>
    Public Function fIndiceConvenienza(ByVal nbr As Integer) As Double
        ' A delay of 5 gives IntEdge 2.
        Dim IntEdge As Double = (Ritardi90Numeri(nbr) + 1) / 3
        Dim indFreq As Double = ArrayIndiceFrequenze90n(nbr)
        Dim indNspiaMED As Double = Num90StatNspia(nbr)
        Dim Ck As Double = Frequenza90Numeri90cicli(nbr) / 100
        Dim Ck2 As Double = 1 + (Frequenza90NumeriUlt2cicli(nbr) / 10)
        ' Overall indFreq × (IntEdge + 1) / 1.3 × spy score / 1500 × cycle count / 100 × (1 +
        ' 45-draw count / 10); e.g. indFreq 1.92, IntEdge 2, spy 300, counts 7 and 4: 5.76 / 1.3 =
        ' 4.4308, × 300 / 1500 = 0.8862, × 0.07 = 0.0620, × 1.4 ≈ 0.0868. Any zero factor, such as
        ' no appearances in the cycle window or a zero spy score, gives 0.
        Dim MedInd As Double = (IntEdge * indFreq)
        MedInd += indFreq
        MedInd /= 1.3
        MedInd *= indNspiaMED
        MedInd /= 1500
        MedInd *= Ck
        MedInd *= Ck2
        Return MedInd
    End Function

End Class
