' Loads three five-number draws from archive strings into the form's shared arrays, checks that
' each number lies in 1 to 90, sorts them and counts the values the draws share, then derives
' per-column and per-row sum parameters and shows them before starting the spy-number statistics.
' ImmissioneDatiArchivio must finish before CercaParametri, which reads the sorted VettComb arrays
' and the entry-order VettCombNx arrays. CercaParametri fills VNJ2, VNJ3, Vetpd and Vetmd, which
' FcontrParam later reads. The remaining routines are lookup tables, a selection sort,
' clock-seeded shuffles and filters over five-number combinations.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private l As System.Drawing.Font

#Region "Immissione Combinazioni da Caricare provenienti dall'archivio"

    ''' <summary>
    ''' Each array needs at least five entries, read in order. The first invalid value shows a
    ''' message and leaves the Sub. Numbers stored or appended to the text boxes before that point
    ''' stay in place, and the arrays are left unsorted.
    ''' </summary>
    Sub ImmissioneDatiArchivio(ByVal comb1 As String(), ByVal comb2 As String(), ByVal comb3 As String())

        Dim i As Integer
        Dim x As Integer
        Dim Nr1, Nr2 As Short
        Dim NRet As Integer
        'Elaborazione delle tre Cartelle
        NRet = 0
        For i = 0 To 4
            ' Text that is not numeric becomes -1, which the range check below rejects. Zero is
            ' reported separately from the range check.
            NRet = -1
            ' Assigning Nothing to the Integer gives 0, so a missing entry is caught by the zero
            ' test below. Numeric text such as "12" becomes 12.
            If comb1(i) Is Nothing OrElse IsNumeric(comb1(i)) Then NRet = comb1(i)
            If NRet = 0 Then
                MsgBox("Errore Nothing, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If
            ' NRet is already an Integer, so the range test does the rejecting. For example, -1
            ' from text that is not numeric fails, and so does 91.
            If Not IsNumeric(NRet) Or NRet < 1 Or NRet > 90 Then
                MsgBox(" Non è un numero valido ", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If
            ' The column index i picks the position array, and row 0 marks the first draw. The
            ' second and third loops write rows 1 and 2.
            Select Case i
                Case 0
                    Vpos0g(0) = NRet
                Case 1
                    Vpos1g(0) = NRet
                Case 2
                    Vpos2g(0) = NRet
                Case 3
                    Vpos3g(0) = NRet
                Case 4
                    Vpos4g(0) = NRet
            End Select
            ' VettComb1 is sorted later, while VettComb1x keeps the order of entry for the JT sums
            ' in CercaParametri.
            VettComb1(i) = NRet
            VettComb1x(i) = NRet
            ' The box is not cleared here, so each call appends to any text already in it.
            TextBoxComb1.Text = TextBoxComb1.Text & "  " & CStr(VettComb1(i))
        Next
        NRet = 0
        ' This loop and the one for the third draw repeat the first loop's checks and storage for
        ' the other draws.
        For x = 0 To 4
            NRet = -1
            If comb2(x) Is Nothing OrElse IsNumeric(comb2(x)) Then NRet = comb2(x)
            If NRet = 0 Then
                MsgBox("Errore Nothing, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If
            If Not IsNumeric(NRet) Or NRet < 1 Or NRet > 90 Then
                MsgBox(" Non è un numero valido ", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If
            Select Case x
                Case 0
                    Vpos0g(1) = NRet
                Case 1
                    Vpos1g(1) = NRet
                Case 2
                    Vpos2g(1) = NRet
                Case 3
                    Vpos3g(1) = NRet
                Case 4
                    Vpos4g(1) = NRet
            End Select
            VettComb2(x) = NRet
            VettComb2x(x) = NRet
            TextBoxComb2.Text = TextBoxComb2.Text & "  " & CStr(VettComb2(x))
        Next
        NRet = 0
        For x = 0 To 4
            NRet = -1
            If comb3(x) Is Nothing OrElse IsNumeric(comb3(x)) Then NRet = comb3(x)
            If NRet = 0 Then
                MsgBox("Errore Nothing, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If
            If Not IsNumeric(NRet) Or NRet < 1 Or NRet > 90 Then
                MsgBox(" Non è un numero valido ", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If
            Select Case x
                Case 0
                    Vpos0g(2) = NRet
                Case 1
                    Vpos1g(2) = NRet
                Case 2
                    Vpos2g(2) = NRet
                Case 3
                    Vpos3g(2) = NRet
                Case 4
                    Vpos4g(2) = NRet
            End Select
            VettComb3(x) = NRet
            VettComb3x(x) = NRet
            TextBoxComb3.Text = TextBoxComb3.Text & "  " & CStr(VettComb3(x))
        Next
        ' Sorting happens only after all fifteen numbers have passed, because every failure leaves
        ' the Sub earlier.
        VSort(VettComb1, 5)
        VSort(VettComb2, 5)
        VSort(VettComb3, 5)
        'Inizializza i vett di frequenza assoluti
        For NRet = 0 To 90 - 1
            ' NRet is reused here as a plain counter that clears indices 0 through 89.
            SortiN90Totali(NRet) = 0
        Next

        Nr1 = 0
        Nr2 = 0
        ' Nr1 counts pairs (x, i) where a draw-1 value equals a draw-2 value. Nr2 counts pairs
        ' where the draw-1 or the draw-2 value at x equals a draw-3 value. Because of the Or, a
        ' pair where both match adds only 1.
        For x = 0 To 4
            For i = 0 To 4
                If VettComb1(x) = VettComb3(i) Or VettComb2(x) = VettComb3(i) Then
                    Nr2 = CShort(Nr2 + 1)  'Numeri simpatici Back
                End If
                If VettComb1(x) = VettComb2(i) Then
                    Nr1 = CShort(Nr1 + 1)  'Numeri Simpatici
                End If
            Next
        Next
        Lbl_Nr1.Text = CStr(Nr1)
        Lbl_Nr2.Text = CStr(Nr2)

        ' Lets the form repaint the new text and labels before the longer work below.
        System.Windows.Forms.Application.DoEvents()

        ' Both flags become True only after a complete, valid load.
        Consenso = True
        Consenso2 = True

        BtnStatistica.Enabled = True  'abilita possibilita' di fare la statistica desiderata.....
        BtnAvvioCG.BackColor = Color.Gold  'Evidenzia bottone....

        ' Needs the sorted arrays and the entry-order arrays filled above.
        CercaParametri()

    End Sub

#End Region

#Region "Funzione Restituisce il numero associato di Jt somma completa"


    ''' <summary>
    ''' Maps a number to a class from 1 to 5 through a fixed table. The five lists together cover
    ''' every value from 1 to 90 exactly once. Any other input, such as 0 or 91, matches no case and
    ''' returns the Integer default of 0. For example, 29 gives 1 and 90 gives 4.
    ''' </summary>
    Function SommaJT(ByVal NV As Integer) As Integer

        Select Case NV
            Case 1, 6, 10, 15, 24, 29, 33, 38, 42, 47, 50, 51, 55, 56, 60, 65, 74, 79, 83, 88
                SommaJT = 1
                Exit Function
            Case 2, 7, 11, 16, 20, 25, 34, 39, 43, 48, 52, 57, 61, 66, 70, 75, 84, 89
                SommaJT = 2
                Exit Function
            Case 3, 8, 12, 17, 21, 26, 30, 35, 44, 49, 53, 58, 62, 67, 71, 76, 80, 85
                SommaJT = 3
                Exit Function
            Case 4, 9, 13, 18, 22, 27, 31, 36, 40, 45, 54, 59, 63, 68, 72, 77, 81, 86, 90
                SommaJT = 4
                Exit Function
            Case 5, 14, 19, 23, 28, 32, 37, 41, 46, 64, 69, 73, 78, 82, 87
                SommaJT = 5
                Exit Function
        End Select
        Exit Function

    End Function

#End Region

#Region "Funzione Restituisce il numero associato di jt somma Normale"


    ''' <summary>
    ''' Maps a number to a class from 1 to 10, and unlisted inputs return 0. For example, 1 gives 1,
    ''' 50 gives 10 and 30 gives 8. FcontrParam repeats this same table inline, so any change here
    ''' must be mirrored there.
    ''' </summary>
    Function SommaJ(ByVal NV As Integer) As Integer

        Select Case NV
            Case 1, 6
                SommaJ = 1
                Exit Function
            Case 2, 7, 11, 16, 61, 66
                SommaJ = 2
                Exit Function
            Case 3, 8, 12, 17, 21, 26, 62, 67, 71, 76
                SommaJ = 3
                Exit Function
            Case 4, 9, 13, 18, 22, 27, 31, 36, 63, 68, 72, 77, 81, 86
                SommaJ = 4
                Exit Function
            Case 5, 14, 19, 23, 28, 32, 37, 41, 46, 64, 69, 73, 78, 82, 87
                SommaJ = 5
                Exit Function
            Case 10, 15, 24, 29, 33, 38, 42, 47, 51, 56, 60, 65, 74, 79, 83, 88
                SommaJ = 6
                Exit Function
            Case 20, 25, 34, 39, 43, 48, 52, 57, 70, 75, 84, 89
                SommaJ = 7
                Exit Function
            Case 30, 35, 44, 49, 53, 58, 80, 85
                SommaJ = 8
                Exit Function
            Case 40, 45, 54, 59, 90
                SommaJ = 9
                Exit Function
            Case 50, 55
                SommaJ = 10
                Exit Function
        End Select
        Exit Function

    End Function

#End Region

#Region "Funzione Restituisce la somma Jt associata alle combinazioni"

    ''' <summary>
    ''' Sums SommaJT over the first LV entries, so VComb must hold at least LV items. With LV = 0
    ''' the array is empty and the result is 0. For example, {1, 2, 3, 4, 5} gives 1+2+3+4+5 = 15.
    ''' </summary>
    Function SomJtComb(ByVal VComb As Integer(), ByVal LV As Integer) As Integer

        Dim i As Int32
        Dim VJT(LV - 1) As Integer

        For i = 0 To LV - 1
            VJT(i) = SommaJT(VComb(i))
        Next

        SomJtComb = 0
        For i = 0 To LV - 1
            SomJtComb = SomJtComb + VJT(i)
        Next
    End Function

#End Region

#Region "Ricerca Automatica dei parametri di Inferenza e Consenso sui risultati.."

    ''' <summary>
    ''' The column parameters use the sorted draws. The JT sums use the entry-order copies, so the
    ''' row sums pair the i-th numbers as they were typed in.
    ''' </summary>
    Sub CercaParametri()

        Dim DataEstri, Ruota As String
        Dim NUpDDif As Int16
        Dim SNJ11, SNJ12, SNJ13 As Int32
        Dim SNJ14, SNJ15 As Int32
        Dim SNJ23, SNJ24, SNJ25 As Int32
        Dim SJRisultante As Int32
        Dim i As Int32

        'Inizializza i vettori
        For i = 0 To 4
            VNJ1(i) = SommaJ(VettComb1(i))
            VNJ2(i) = SommaJ(VettComb2(i))
            VNJ3(i) = SommaJ(VettComb3(i))
        Next
        For i = 0 To 4
            VetSN(i) = VettComb1(i) + VettComb2(i) + VettComb3(i)
        Next
        For i = 0 To 4
            VetSJ(i) = VNJ1(i) + VNJ2(i) + VNJ3(i)
        Next
        For i = 0 To 4
            ' Each SommaJ result is at least 1 for a valid number, so the divisor is at least 3.
            ' For example, a column holding 10, 20 and 30 gives 60 / (6+7+8) = 60/21, about 2.857.
            VetDif(i) = VetSN(i) / VetSJ(i)
        Next
        ' The spinner value d builds a band around each ratio: Vetmd is the ratio plus d and Vetpd
        ' is the ratio minus d. With 2.857 and d = 1, the band runs from 1.857 to 3.857, and
        ' FcontrParam accepts only values strictly inside it.
        NUpDDif = Convert.ToInt32(NumUpDownDif.Value)
        For i = 0 To 4
            Vetmd(i) = VetDif(i) + NUpDDif
        Next
        For i = 0 To 4
            Vetpd(i) = VetDif(i) - NUpDDif
        Next

        ' The per-draw totals below do not depend on order, but the row sums further down do.
        For i = 0 To 4
            VNJT1(i) = SommaJT(VettComb1x(i))
            VNJT2(i) = SommaJT(VettComb2x(i))
            VNJT3(i) = SommaJT(VettComb3x(i))
        Next

        SNJ11 = 0
        SNJ12 = 0
        SNJ13 = 0

        For i = 0 To 4
            SNJ11 = SNJ11 + VNJT1(i)
            SNJ12 = SNJ12 + VNJT2(i)
            SNJ13 = SNJ13 + VNJT3(i)
        Next

        Dim TotDCGJT As Int32
        TotDCGJT = 0
        TotDCGJT = SNJ11 + SNJ12 + SNJ13

        SNJ23 = 0
        SNJ24 = 0
        SNJ25 = 0
        SNJ14 = 0
        SNJ15 = 0
        'Somme JT Orizzontali
        SNJ23 = VNJT1(0) + VNJT2(0) + VNJT3(0)
        SNJ24 = VNJT1(1) + VNJT2(1) + VNJT3(1)
        SNJ25 = VNJT1(2) + VNJT2(2) + VNJT3(2)
        SNJ14 = VNJT1(3) + VNJT2(3) + VNJT3(3)
        SNJ15 = VNJT1(4) + VNJT2(4) + VNJT3(4)
        SJRisultante = 0
        ' Each row sum runs from 3 to 15 and is mapped again through SommaJT, so SJRisultante runs
        ' from 5 to 25. If all fifteen JT values are 1, every row sums to 3, each maps to 3, and
        ' the total is 15.
        SJRisultante = SommaJT(SNJ23) + SommaJT(SNJ24) + SommaJT(SNJ25) + SommaJT(SNJ14) + SommaJT(SNJ15)

        'Visualizza diversi Parametri nella Form Avvio Classe
        'RESET vari
        TextBoxSJ1.BackColor = Color.White
        TextBoxSJ2.BackColor = Color.White
        TextBoxSJ3.BackColor = Color.White
        'mostra e evidenzia..........
        TextBoxSJ1.Text = SNJ11
        TextBoxSJ2.Text = SNJ12
        TextBoxSJ3.Text = SNJ13
        TextBoxSJRis.Text = SJRisultante
        TextBoxSJTot.Text = TotDCGJT
        ' The result box turns green when SJRisultante equals the total of any one draw. The
        ' checks that follow turn the matching draw boxes gold.
        If SJRisultante = SNJ11 Or SJRisultante = SNJ12 Or SJRisultante = SNJ13 Then
            TextBoxSJRis.BackColor = Color.GreenYellow
        Else
            TextBoxSJRis.BackColor = Color.White
        End If
        If SJRisultante = SNJ12 Then
            TextBoxSJ2.BackColor = Color.Gold
        Else
            TextBoxSJ2.BackColor = Color.White
        End If
        If SJRisultante = SNJ11 Then
            TextBoxSJ1.BackColor = Color.Gold
        Else
            TextBoxSJ1.BackColor = Color.White
        End If
        If SJRisultante = SNJ13 Then
            TextBoxSJ3.BackColor = Color.Gold
        Else
            TextBoxSJ3.BackColor = Color.White
        End If
        ' These checks run after the ones against SJRisultante, so a pair of equal draw totals turns
        ' gold even when the Else branch above reset it to white.
        If SNJ11 = SNJ12 Then
            TextBoxSJ1.BackColor = Color.Gold
            TextBoxSJ2.BackColor = Color.Gold
        End If
        If SNJ11 = SNJ13 Then
            TextBoxSJ1.BackColor = Color.Gold
            TextBoxSJ3.BackColor = Color.Gold
        End If
        If SNJ13 = SNJ12 Then
            TextBoxSJ3.BackColor = Color.Gold
            TextBoxSJ2.BackColor = Color.Gold
        End If
        ' Elabora is enabled only after the parameters above have been computed and shown.
        LabelAvvisi.Text = " Bene ora puoi proseguire con l'Elaborazione "
        LabeldiStato.Text = " Pronto a Elaborare "
        BtnElabora.Enabled = True  'Abilita il bottone Elabora....

        Pausa = 1
        Ripetizioni = 0

        DataEstri = TextBoxDataEstrazione.Text
        Ruota = Label3Ruota.Text
        iManuale = False
        ' iManuale is cleared before the statistics run. The sorted third draw is passed alone
        ' first, then together with the sorted second draw.
        StatNumeriSpia(VettComb3, Ruota, DataEstri)
        System.Windows.Forms.Application.DoEvents()
        StatNumeriSpia2(VettComb3, VettComb2, Ruota, DataEstri)
    End Sub

#End Region


    ''' <summary>
    ''' Sorts the first LV entries ascending in place, using selection sort. temp and min are shared
    ''' fields, not locals, so their values are overwritten on each call. If LV is below 2, the
    ''' outer loop does not run. For example, {30, 10, 20} becomes {10, 30, 20} after the first pass
    ''' and {10, 20, 30} after the second. The function always returns True.
    ''' </summary>
    Public Function VSort(ByRef VTestS() As Integer, ByVal LV As Integer) As Boolean

        temp = 0
        min = 0
        For i As Integer = 0 To LV - 2
            For j As Integer = i To LV - 1
                If j = i Then
                    temp = VTestS(j)
                    min = j
                ElseIf VTestS(j) < temp Then
                    temp = VTestS(j)
                    min = j
                End If
            Next
            VTestS(min) = VTestS(i)
            VTestS(i) = temp
        Next
        Return True  'esito Good

    End Function


    ''' <summary>
    ''' Runs 30 to 90 passes, since Next(30, 91) excludes 91, and each pass picks a random Nr from 1
    ''' to n. Passes alternate between swapping positions 0..Nr forward and n..Nr backward with
    ''' random partners from 0 to n. Because index n is used, L must hold at least n+1 items. Writes
    ''' through L(x1) go back into the list after swap returns.
    ''' </summary>
    Friend Sub MischiaLista(ByRef L As List(Of Integer), ByVal n As Integer)

        Dim x1 As Object
        Dim x2 As Object

        Dim SRnd2 As Random
        Dim Sum1 As Short = 1
        Dim NCicliSRnd2 As Integer
        Dim Nr As Integer

        NCicliSRnd2 = New Random(CType(System.DateTime.Now.Millisecond + SemeRnd(), Integer)).Next(30, 91)
        SRnd2 = New Random(CType(SemeRnd(), Integer))
        For i As Integer = 1 To NCicliSRnd2
            Nr = 0
            ' Next(0, 2n) gives 0 to 2n-1, and the loop then folds the value into 1..n. With n =
            ' 90, a draw of 150 becomes 60, and a draw of 0 is drawn again.
            Nr = Nr + SRnd2.Next(0, n * 2)
            Do  'Eviteremo il parametro d'uscita 0
                If Nr > n Then
                    Nr = Nr - CInt(n)
                End If
                If Nr = 0 Then
                    Nr = Nr + SRnd2.Next(0, n * 2)
                End If
            Loop While Nr = 0 Or Nr > n
            Select Case Sum1
                Case 1
                    For x1 = 0 To Nr
                        ' The upper bound grows with Nr and x1, and the inner loop subtracts n
                        ' until x2 is at most n. With n = 89, Nr = 5 and x1 = 3, a draw of 95
                        ' becomes 6.
                        x2 = SRnd2.Next(0, CType(n + Nr + x1, Integer))
                        Do
                            If x2 > n Then
                                x2 = x2 - n
                            End If
                        Loop While x2 > n
                        If x1 <> x2 Then
                            swap(L(x1), L(x2))
                        End If
                    Next
                    Sum1 = 2
                Case 2
                    For x1 = n To (Nr) Step -1
                        x2 = SRnd2.Next(0, CType(n + Nr + x1, Integer))
                        Do
                            If x2 > n Then
                                x2 = x2 - n
                            End If
                        Loop While x2 > n
                        If x1 <> x2 Then
                            swap(L(x1), L(x2))
                        End If
                    Next
                    Sum1 = 1
            End Select
        Next

    End Sub


    ''' <summary>
    ''' Uses the same algorithm as MischiaLista but on an array, so V needs at least n+1 elements. A
    ''' change to either shuffle should be mirrored in the other.
    ''' </summary>
    Friend Sub Mischia(ByRef V As Integer(), ByVal n As Integer)

        Dim x1 As Object
        Dim x2 As Object

        Dim SRnd2 As Random
        Dim Sum1 As Short = 1
        Dim NCicliSRnd2 As Integer
        Dim Nr As Integer

        NCicliSRnd2 = New Random(CType(System.DateTime.Now.Millisecond + SemeRnd(), Integer)).Next(30, 91)
        SRnd2 = New Random(CType(SemeRnd(), Integer))
        For i As Integer = 1 To NCicliSRnd2
            Nr = 0
            Nr = Nr + SRnd2.Next(0, n * 2)
            Do  'Eviteremo il parametro d'uscita 0
                If Nr > n Then
                    Nr = Nr - CInt(n)
                End If
                If Nr = 0 Then
                    Nr = Nr + SRnd2.Next(0, n * 2)
                End If
            Loop While Nr = 0 Or Nr > n
            Select Case Sum1
                Case 1
                    For x1 = 0 To Nr
                        x2 = SRnd2.Next(0, CType(n + Nr + x1, Integer))
                        Do
                            If x2 > n Then
                                x2 = x2 - n
                            End If
                        Loop While x2 > n
                        If x1 <> x2 Then
                            swap(V(CInt(x1)), V(CInt(x2)))
                        End If
                    Next
                    Sum1 = 2
                Case 2
                    For x1 = n To (Nr) Step -1
                        x2 = SRnd2.Next(0, CType(n + Nr + x1, Integer))
                        Do
                            If x2 > n Then
                                x2 = x2 - n
                            End If
                        Loop While x2 > n
                        If x1 <> x2 Then
                            swap(V(CInt(x1)), V(CInt(x2)))
                        End If
                    Next
                    Sum1 = 1
            End Select
        Next

    End Sub


    Friend Function SemeRnd() As Long
        ' The Mod keeps the seed within plus or minus 2,000,000,000. Even after adding up to 999
        ' milliseconds in the shuffles, the CType to Integer cannot overflow.
        Return (CLng(My.Computer.Clock.TickCount) * 9 + System.DateTime.Now.Millisecond * 1753719) Mod 2000000000
    End Function

    ''' <summary>
    ''' The ByRef Object parameters box the caller's values and convert them back on return, so the
    ''' routine can swap Integer elements of arrays and lists alike.
    ''' </summary>
    Friend Sub swap(ByRef v1 As Object, ByRef v2 As Object)
        Dim tmp As Object = v1
        v1 = v2
        v2 = tmp
    End Sub


    ''' <summary>
    ''' Expects five values sorted ascending. The span from first to last and each consecutive gap
    ''' are folded to at most 45, measuring distance on a circle of 90. The result is True only when
    ''' the five distances total exactly 90. For example, 1, 19, 37, 55, 73 gives 18 five times,
    ''' which is 90, so True. By contrast, 1, 2, 3, 4, 5 gives 4+1+1+1+1 = 8, so False.
    ''' </summary>
    Function FDC(ByVal VTstDC() As Integer) As Boolean

        Dim vv1 As Integer = 0
        Dim vv2 As Integer = 0
        Dim vv3 As Integer = 0
        Dim vv4 As Integer = 0
        Dim vv5 As Integer = 0
        Dim totlv As Integer = 0

        'funzione Filtro Consenso sui 5 Numeri della Cartella....

        vv1 = VTstDC(4) - VTstDC(0)
        If vv1 > 45 Then vv1 = 90 - vv1
        vv2 = VTstDC(1) - VTstDC(0)
        If vv2 > 45 Then vv2 = 90 - vv2
        vv3 = VTstDC(2) - VTstDC(1)
        If vv3 > 45 Then vv3 = 90 - vv3
        vv4 = VTstDC(3) - VTstDC(2)
        If vv4 > 45 Then vv4 = 90 - vv4
        vv5 = VTstDC(4) - VTstDC(3)
        If vv5 > 45 Then vv5 = 90 - vv5
        totlv = vv1 + vv2 + vv3 + vv4 + vv5
        If totlv = 90 Then
            Return True
        End If

        Return False  'False solo se non si verifica la condizione.... 

    End Function

    ''' <summary>
    ''' Tests candidate NVet for column ni by rebuilding that column's ratio with NVet in place of
    ''' the first draw's number. The ratio is then checked against the band that CercaParametri
    ''' stored, so CercaParametri must run first.
    ''' </summary>
    Function FcontrParam(ByVal NVet As Integer, ByVal ni As Integer) As Boolean

        Dim JmtzVari As Integer
        Dim RigaJmtz0 As Integer

        RigaJmtz0 = 0
        JmtzVari = 0

        Select Case NVet  ' ****  Attenzione Variare il resto della funzione nel caso....
            Case 1, 6
                RigaJmtz0 = 1
                Exit Select
            Case 2, 7, 11, 16, 61, 66
                RigaJmtz0 = 2
                Exit Select
            Case 3, 8, 12, 17, 21, 26, 62, 67, 71, 76
                RigaJmtz0 = 3
                Exit Select
            Case 4, 9, 13, 18, 22, 27, 31, 36, 63, 68, 72, 77, 81, 86
                RigaJmtz0 = 4
                Exit Select
            Case 5, 14, 19, 23, 28, 32, 37, 41, 46, 64, 69, 73, 78, 82, 87
                RigaJmtz0 = 5
                Exit Select
            Case 10, 15, 24, 29, 33, 38, 42, 47, 51, 56, 60, 65, 74, 79, 83, 88
                RigaJmtz0 = 6
                Exit Select
            Case 20, 25, 34, 39, 43, 48, 52, 57, 70, 75, 84, 89
                RigaJmtz0 = 7
                Exit Select
            Case 30, 35, 44, 49, 53, 58, 80, 85
                RigaJmtz0 = 8
                Exit Select
            Case 40, 45, 54, 59, 90
                RigaJmtz0 = 9
                Exit Select
            Case 50, 55
                RigaJmtz0 = 10
                Exit Select
        End Select


        ' The Double quotient is rounded when stored in the Integer. A candidate 10 with 20 and 30
        ' gives 60/21, about 2.857, which becomes 3. That falls inside a band from 1.857 to 3.857,
        ' so the function returns True. A candidate outside the table leaves RigaJmtz0 at 0.
        JmtzVari = CInt(VettComb2(ni) + VettComb3(ni) + NVet) / (VNJ2(ni) + VNJ3(ni) + RigaJmtz0)

        If (JmtzVari > Vetpd(ni)) And (JmtzVari < Vetmd(ni)) Then
            Return True
        End If

        Return False  'False solo se non si verifica la condizione....

    End Function


    ''' <summary>
    ''' Counts how many times the first five entries of VetArr appear in the list, and duplicate
    ''' list values are counted again. The function returns True only for four or more hits. The
    ''' list is only read.
    ''' </summary>
    Friend Function FuncPresStat(ByVal VetArr() As Integer, ByRef ListaNumScel As List(Of Integer)) As Boolean
        'Controlla eventuali Numeri Presenti della Sequenza di riferimento nell'array in uso...
        Dim nrPres As Integer = 0 'Contiene il n° di possibile presenza....

        For i As Integer = 0 To 4
            For j As Integer = 0 To ListaNumScel.Count - 1
                If VetArr(i) = ListaNumScel(j) Then
                    nrPres = nrPres + 1
                End If
            Next
        Next
        If nrPres > 3 Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
