' Validates three five-number draws of values from 1 to 90 and stores each in a sorted vector, an
' unsorted copy and per-position vectors. It then derives the form's parameters from fixed
' number-to-class lookup tables. ImmissioneDatiArchivio fills the shared Form1 vectors and then
' calls CercaParametri. CercaParametri computes per-position sums, ratios and tolerance bands,
' colours the result boxes and starts the two StatNumeriSpia routines. FcontrParam later reads the
' VNJ2, VNJ3, Vetpd and Vetmd values that CercaParametri leaves behind, so CercaParametri must run
' first. The shuffling, sorting, seed, circle-figure and presence helpers work only on their
' arguments, apart from VSort, which also uses the class fields temp and min.
Imports System.Math
Imports System.Threading.Thread
Imports system.Drawing.Drawing2D
Imports System.EventArgs
Imports System.GC
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic
Imports System
Imports System.Text
Imports System.Windows.Forms


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' VETTORI COMBINAZIONI Copiati dei quali uno verrà modificato in ordine posizionale 

    Private l As System.Drawing.Font

    ''' <summary>
    ''' Each of the three blocks reads five strings, converts each to an Integer and stops at the
    ''' first bad value with a message. Values from earlier positions or earlier combinations stay
    ''' stored and shown in the text boxes.
    ''' </summary>
    Public Sub ImmissioneDatiArchivio(ByVal comb1() As String, ByVal comb2() As String, ByVal comb3() As String)
        'in input combinazioni sortite nell'Archivio 
        Dim Num, i As Integer
        Num = 0

        For i = 0 To 4
            ' A Nothing entry passes this test and converts to 0, which the next check reports as
            ' the Nothing error. Non-numeric text becomes -1 and so fails the 1..90 range test
            ' instead.
            If comb1(i) Is Nothing OrElse IsNumeric(comb1(i)) Then
                Num = comb1(i)
            Else
                Num = -1
            End If

            If Num = 0 Then
                MsgBox("Errore Nothing, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If

            If Not IsNumeric(Num) Or Num < 1 Or Num > 90 Then
                MsgBox(" Non è un numero valido ", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If

            ' Position i of combination 1 goes into row 0 of the i-th positional vector.
            ' Combinations 2 and 3 use rows 1 and 2.
            Select Case i
                Case 0
                    Vpos0g(0) = Num
                Case 1
                    Vpos1g(0) = Num
                Case 2
                    Vpos2g(0) = Num
                Case 3
                    Vpos3g(0) = Num
                Case 4
                    Vpos4g(0) = Num
            End Select

            ' salvo combinazione nei Vettori
            VettComb1(i) = Num
            ' The x copy keeps the entered order, because VettComb1 itself is sorted ascending
            ' further down.
            VettComb1x(i) = Num
            TextBoxComb1.Text = TextBoxComb1.Text & "  " & VettComb1(i)
        Next i

        Num = 0

        For i = 0 To 4
            If comb2(i) Is Nothing OrElse IsNumeric(comb2(i)) Then
                Num = comb2(i)
            Else
                Num = -1
            End If

            If Num = 0 Then
                MsgBox("Errore Nothing, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If

            If Not IsNumeric(Num) Or Num < 1 Or Num > 90 Then
                MsgBox(" Non è un numero valido ", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If

            Select Case i
                Case 0
                    Vpos0g(1) = Num
                Case 1
                    Vpos1g(1) = Num
                Case 2
                    Vpos2g(1) = Num
                Case 3
                    Vpos3g(1) = Num
                Case 4
                    Vpos4g(1) = Num
            End Select

            ' salvo combinazione nei Vettori
            VettComb2(i) = Num
            VettComb2x(i) = Num ' Per non alterare quello posizionale
            TextBoxComb2.Text = TextBoxComb2.Text & "  " & VettComb2(i)
        Next i

        Num = 0

        For i = 0 To 4
            If comb3(i) Is Nothing OrElse IsNumeric(comb3(i)) Then
                Num = comb3(i)
            Else
                Num = -1
            End If

            If Num = 0 Then
                MsgBox("Errore Nothing, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If

            If Not IsNumeric(Num) Or Num < 1 Or Num > 90 Then
                MsgBox(" Non è un numero valido ", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If

            Select Case i
                Case 0
                    Vpos0g(2) = Num
                Case 1
                    Vpos1g(2) = Num
                Case 2
                    Vpos2g(2) = Num
                Case 3
                    Vpos3g(2) = Num
                Case 4
                    Vpos4g(2) = Num
            End Select

            ' salvo combinazione nei Vettori
            VettComb3(i) = Num
            VettComb3x(i) = Num ' Per non alterare quello posizionale
            TextBoxComb3.Text = TextBoxComb3.Text & "  " & VettComb3(i)
        Next i

        ' Only the main vectors are sorted. CercaParametri applies SommaJ to the sorted values and
        ' SommaJT to the unsorted x copies, so the two results can differ.
        VSort(VettComb1, 5)
        VSort(VettComb2, 5)
        VSort(VettComb3, 5)

        ' Resets the 90 per-number counters, index 0 for number 1 up to index 89 for number 90.
        For i = 0 To 89
            SortiN90Totali(i) = 0
        Next i

        Dim Doppi, Tripli As Short

        Doppi = 0
        Tripli = 0

        For i = 0 To 4

            For j As Integer = 0 To 4

                ' Each (i, j) pair adds at most one even when both tests hold. For example,
                ' 1:{5,…} and 2:{5,…} with 3 holding 5 add one for the pair, not two.
                If VettComb1(i) = VettComb3(j) Or VettComb2(i) = VettComb3(j) Then
                    Tripli = Tripli + 1
                End If

                ' Counts every equal pair between combinations 1 and 2. Five common numbers give
                ' Doppi = 5.
                If VettComb1(i) = VettComb2(j) Then
                    Doppi = Doppi + 1
                End If

            Next j

        Next i

        Lbl_Nr1.Text = Doppi
        Lbl_Nr2.Text = Tripli

        Application.DoEvents()

        ' These flags and the enabled button allow the statistics and later steps only after all
        ' fifteen values passed validation.
        Consenso = True
        Consenso2 = True
        BtnStatistica.Enabled = True
        BtnAvvioCG.BackColor = Color.Gold

        ' Needs the sorted vectors and the x copies filled above. It also reads the current
        ' NumUpDownDif value.
        CercaParametri()

    End Sub

    ''' <summary>
    ''' Lookup that puts every number from 1 to 90 into exactly one class from 1 to 5. Any other
    ''' value matches no Case and returns the Integer default 0, so only inputs within 1..90 give a
    ''' non-zero class.
    ''' </summary>
    Function SommaJT(ByVal NV As Integer) As Integer
        'Combinazione Somma Numeri (Da 1 a 25 )

        Select Case NV

            Case 1, 6, 10, 15, 24, 29, 33, 38, 42, 47, 50, 51, 55, 56, 60, 65, 74, 79, 83, 88
                Return 1

            Case 2, 7, 11, 16, 20, 25, 34, 39, 43, 48, 52, 57, 61, 66, 70, 75, 84, 89
                Return 2

            Case 3, 8, 12, 17, 21, 26, 30, 35, 44, 49, 53, 58, 62, 67, 71, 76, 80, 85
                Return 3

            Case 4, 9, 13, 18, 22, 27, 31, 36, 40, 45, 54, 59, 63, 68, 72, 77, 81, 86, 90
                Return 4

            Case 5, 14, 19, 23, 28, 32, 37, 41, 46, 64, 69, 73, 78, 82, 87
                Return 5

        End Select

    End Function

    ''' <summary>
    ''' Lookup that puts every number from 1 to 90 into one class from 1 to 10, for example 50 and
    ''' 55 into class 10. Values outside 1..90 return 0.
    ''' </summary>
    Function SommaJ(ByVal NV As Integer) As Integer
        'Combinazione Somma Jolly 

        Select Case NV

            Case 1, 6
                Return 1

            Case 2, 7, 11, 16, 61, 66
                Return 2

            Case 3, 8, 12, 17, 21, 26, 62, 67, 71, 76
                Return 3

            Case 4, 9, 13, 18, 22, 27, 31, 36, 63, 68, 72, 77, 81, 86
                Return 4

            Case 5, 14, 19, 23, 28, 32, 37, 41, 46, 64, 69, 73, 78, 82, 87
                Return 5

            Case 10, 15, 24, 29, 33, 38, 42, 47, 51, 56, 60, 65, 74, 79, 83, 88
                Return 6

            Case 20, 25, 34, 39, 43, 48, 52, 57, 70, 75, 84, 89
                Return 7

            Case 30, 35, 44, 49, 53, 58, 80, 85
                Return 8

            Case 40, 45, 54, 59, 90
                Return 9

            Case 50, 55
                Return 10

        End Select

    End Function

    ''' <summary>
    ''' Adds the SommaJT classes of the first LV entries. For example, {1,2,3,4,5} gives 1+2+3+4+5 =
    ''' 15, and five valid numbers always give 5 to 25.
    ''' </summary>
    Function SomJtComb(ByVal VComb() As Integer, ByVal LV As Integer) As Integer
        Dim i As Integer
        Dim SJT(LV - 1) As Integer

        For i = 0 To LV - 1
            SJT(i) = SommaJT(VComb(i))
        Next i

        SomJtComb = 0

        For j As Integer = 0 To LV - 1
            SomJtComb = SomJtComb + SJT(j)
        Next j

        Return SomJtComb

    End Function

    ''' <summary>
    ''' The first half builds the per-position vectors and tolerance bands that FcontrParam reads.
    ''' The second half compares per-combination and per-position class sums and colours the boxes
    ''' to show equal totals.
    ''' </summary>
    Sub CercaParametri()
        Dim PresenzaN As Integer
        Dim Diff As Short

        For i As Integer = 0 To 4
            VNJ1(i) = SommaJ(VettComb1(i))
            VNJ2(i) = SommaJ(VettComb2(i))
            VNJ3(i) = SommaJ(VettComb3(i))
        Next i
        ' Calcolo somma totale Jolly 

        For i As Integer = 0 To 4
            ' Despite the comment above it, this loop sums the three sorted numbers at each
            ' position. For example, 10+25+40 gives 75.
            VetSN(i) = VettComb1(i) + VettComb2(i) + VettComb3(i)
        Next i
        ' Calcolo somma totale Numeri

        For i As Integer = 0 To 4
            ' SommaJ returns at least 1 for every valid number, so each VetSJ entry is at least 3
            ' and the division below never divides by zero.
            VetSJ(i) = VNJ1(i) + VNJ2(i) + VNJ3(i)
        Next i
        ' Calcolo somma totale Jolly

        For i As Integer = 0 To 4
            ' Ratio of the number sum to the class sum at each position. For example, 75 / (SommaJ
            ' 6 + 7 + 9 = 22) is about 3.4.
            VetDif(i) = VetSN(i) / VetSJ(i)
        Next i

        ' Differenza
        Diff = System.Convert.ToInt32(NumUpDownDif.Value)

        For i As Integer = 0 To 4
            ' Vetmd is the upper and Vetpd the lower bound of the band. FcontrParam accepts a
            ' value only strictly between the two.
            Vetmd(i) = VetDif(i) + Diff
        Next i

        For i As Integer = 0 To 4
            Vetpd(i) = VetDif(i) - Diff
        Next i
        ' Fine differrenza

        For i As Integer = 0 To 4
            ' Uses the unsorted copies, so these classes follow the entered order rather than the
            ' sorted order.
            VNJT1(i) = SommaJT(VettComb1x(i))
            VNJT2(i) = SommaJT(VettComb2x(i))
            VNJT3(i) = SommaJT(VettComb3x(i))
        Next i

        Dim SJU1, SJU2, SJU3 As Integer
        SJU1 = 0
        SJU2 = 0
        SJU3 = 0

        'Calcolo somma totale Numeri-Jolly TOTALE
        For i As Integer = 0 To 4
            ' Per-combination totals of five classes from 1 to 5, so each SJU lies between 5 and
            ' 25.
            SJU1 = SJU1 + VNJT1(i)
            SJU2 = SJU2 + VNJT2(i)
            SJU3 = SJU3 + VNJT3(i)
        Next i

        PresenzaN = 0
        PresenzaN = SJU1 + SJU2 + SJU3

        Dim SJC1, SJC2, SJC3, SJC4, SJC5, SomJTT As Integer
        SJC1 = 0
        SJC2 = 0
        SJC3 = 0
        SJC4 = 0
        SJC5 = 0

        ' Per-position totals across the three combinations, each between 3 and 15, so SommaJT
        ' below always finds them in its table.
        SJC1 = VNJT1(0) + VNJT2(0) + VNJT3(0)
        SJC2 = VNJT1(1) + VNJT2(1) + VNJT3(1)
        SJC3 = VNJT1(2) + VNJT2(2) + VNJT3(2)
        SJC4 = VNJT1(3) + VNJT2(3) + VNJT3(3)
        SJC5 = VNJT1(4) + VNJT2(4) + VNJT3(4)

        SomJTT = 0

        'Calcolo somma Numeri-Jolly Tutte le Combinazioni 
        SomJTT = SommaJT(SJC1) + SommaJT(SJC2) + SommaJT(SJC3) + SommaJT(SJC4) + SommaJT(SJC5)

        TextBoxSJ1.BackColor = Color.White
        TextBoxSJ2.BackColor = Color.White
        TextBoxSJ3.BackColor = Color.White

        TextBoxSJ1.Text = SJU1
        TextBoxSJ2.Text = SJU2
        TextBoxSJ3.Text = SJU3
        TextBoxSJRis.Text = SomJTT
        TextBoxSJTot.Text = PresenzaN

        ' The result box turns green when SomJTT equals at least one combination total.
        If SomJTT = SJU1 Or SomJTT = SJU2 Or SomJTT = SJU3 Then
            TextBoxSJRis.BackColor = Color.GreenYellow
        Else
            TextBoxSJRis.BackColor = Color.White
        End If

        If SomJTT = SJU2 Then
            TextBoxSJ2.BackColor = Color.Gold
        Else
            TextBoxSJ2.BackColor = Color.White
        End If

        If SomJTT = SJU1 Then
            TextBoxSJ1.BackColor = Color.Gold
        Else
            TextBoxSJ1.BackColor = Color.White
        End If

        If SomJTT = SJU3 Then
            TextBoxSJ3.BackColor = Color.Gold
        Else
            TextBoxSJ3.BackColor = Color.White
        End If

        ' These pair checks come after the single matches and only set Gold, so two equal
        ' combination totals are highlighted even when neither equals SomJTT.
        If SJU1 = SJU2 Then
            TextBoxSJ1.BackColor = Color.Gold
            TextBoxSJ2.BackColor = Color.Gold
        End If

        If SJU1 = SJU3 Then
            TextBoxSJ1.BackColor = Color.Gold
            TextBoxSJ3.BackColor = Color.Gold
        End If

        If SJU3 = SJU2 Then
            TextBoxSJ3.BackColor = Color.Gold
            TextBoxSJ2.BackColor = Color.Gold
        End If

        LabelAvvisi.Text = " Bene ora puoi proseguire con l'Elaborazione "
        LabeldiStato.Text = " Pronto a Elaborare "
        BtnElabora.Enabled = True
        ' Resets the run counters that the later processing starts from.
        Pausa = 1 'Iniziali
        Ripetizioni = 0

        Dim DStg As String = TextBoxDataEstrazione.Text
        Dim RNum As String = Label3Ruota.Text
        iManuale = False
        ' Both routines receive the sorted vectors, so they see combination 3, and combination 2,
        ' in ascending order.
        StatNumeriSpia(VettComb3, RNum, DStg)

        Application.DoEvents()
        StatNumeriSpia2(VettComb3, VettComb2, RNum, DStg)

    End Sub

    ''' <summary>
    ''' Selection sort, ascending, over the first LV elements only. For example, {30,5,12} becomes
    ''' {5,30,12} after the first pass and {5,12,30} after the second. It uses the class fields temp
    ''' and min, not locals, and always returns True.
    ''' </summary>
    Function VSort(ByRef VTestS() As Integer, ByVal LV As Integer) As Boolean

        Dim i, j As Integer

        temp = 0
        min = 0

        For i = 0 To LV - 2
            For j = i To (LV - 1)
                If j = i Then
                    temp = VTestS(j)
                    min = j
                ElseIf VTestS(j) < temp Then
                    temp = VTestS(j)
                    min = j
                End If
            Next j
            ' Exchanges the smallest remaining value with position i. When min equals i this
            ' writes the same value back.
            VTestS(min) = VTestS(i)
            VTestS(i) = temp
        Next i

        Return 1

    End Function

    ''' <summary>
    ''' Shuffles Lista in place. It reads indexes 0 through n, so the list needs at least n+1
    ''' elements. The number of rounds comes from one Random and the positions from a second one.
    ''' </summary>
    Friend Sub MischiaLista(ByRef Lista As List(Of Integer), ByVal n As Integer)
        '-----------------------------------------------------------------

        Dim v2 As Short
        Dim Pos1, i, nr_ciclo As Integer
        Dim Pos2, j As Object

        v2 = 1

        'Generatore di parametri (numero di random per mischiare)
        Dim Generatore As System.Random = New System.Random(CType(DateTime.Now.Millisecond + SemeRnd(), Integer))
        ' Random.Next excludes the upper bound, so the number of rounds is between 30 and 90.
        nr_ciclo = Generatore.Next(30, 91)

        'Generatore di parametri (numero di random per mischiare)
        Dim Casuale As System.Random = New System.Random(CType(SemeRnd(), Integer))

        For i = 1 To nr_ciclo

            Pos1 = 0
            Pos1 = Pos1 + Casuale.Next(0, n * 2)

            Do
                ' Folds a draw from [0, 2n) into 1..n and redraws on 0. With n = 10, a draw of 17
                ' becomes 7.
                If Pos1 > n Then Pos1 = Pos1 - n
                If Pos1 = 0 Then Pos1 = Pos1 + Casuale.Next(0, n * 2)
            Loop While Pos1 = 0 Or Pos1 > n

            If v2 = 1 Then
                For j = 0 To Pos1
                    ' The draw range grows with Pos1 and j. The loop below subtracts n until the
                    ' value is at most n, so Pos2 is always a valid index from 0 to n. For
                    ' example, with n = 10 a draw of 19 becomes 9.
                    Pos2 = Casuale.Next(0, n + Pos1 + j)

                    Do
                        If Pos2 > n Then
                            Pos2 = Pos2 - n
                        End If
                    Loop While Pos2 > n

                    If j <> Pos2 Then

                        swap(Lista(j), Lista(Pos2))
                    End If

                Next j
                ' Rounds alternate between a forward pass over 0..Pos1 and a backward pass over n
                ' down to Pos1.
                v2 = 2
            ElseIf v2 = 2 Then
                For j = n To Pos1 Step -1
                    Pos2 = Casuale.Next(0, n + Pos1 + j)

                    Do
                        If Pos2 > n Then Pos2 = Pos2 - n
                    Loop While Pos2 > n

                    If j <> Pos2 Then
                        swap(Lista(j), Lista(Pos2))
                    End If

                Next j
                v2 = 1
            End If

        Next i

    End Sub

    ''' <summary>
    ''' Same alternating shuffle as MischiaLista, applied to an array, which also needs at least n+1
    ''' elements.
    ''' </summary>
    Friend Sub Mischia(ByRef V() As Integer, ByVal n As Integer)
        '-----------------------------------------------------------------

        Dim v2 As Short
        Dim Pos1, i, nr_ciclo As Integer
        Dim Pos2, j As Object

        v2 = 1

        'Generatore di parametri (numero di random per mischiare)
        Dim Generatore As System.Random = New System.Random(CType(DateTime.Now.Millisecond + SemeRnd(), Integer))
        ' Number of rounds from 30 to 90. The array positions come from the separate Casuale
        ' generator seeded only by SemeRnd.
        nr_ciclo = Generatore.Next(30, 91)

        'Generatore di parametri (numero di random per mischiare)
        Dim Casuale As System.Random = New System.Random(CType(SemeRnd(), Integer))

        For i = 1 To nr_ciclo

            Pos1 = 0
            Pos1 = Pos1 + Casuale.Next(0, n * 2)

            Do
                If Pos1 > n Then Pos1 = Pos1 - n
                If Pos1 = 0 Then Pos1 = Pos1 + Casuale.Next(0, n * 2)
            Loop While Pos1 = 0 Or Pos1 > n

            If v2 = 1 Then
                ' Forward pass: each index from 0 to Pos1 is exchanged with a random index from 0
                ' to n, unless both are the same.
                For j = 0 To Pos1
                    Pos2 = Casuale.Next(0, n + Pos1 + j)

                    Do
                        If Pos2 > n Then
                            Pos2 = Pos2 - n
                        End If
                    Loop While Pos2 > n

                    If j <> Pos2 Then
                        swap(V(j), V(Pos2))
                    End If

                Next j
                v2 = 2
            ElseIf v2 = 2 Then
                ' Backward pass over the upper part of the array, from n down to Pos1.
                For j = n To Pos1 Step -1
                    Pos2 = Casuale.Next(0, n + Pos1 + j)

                    Do
                        If Pos2 > n Then Pos2 = Pos2 - n
                    Loop While Pos2 > n

                    If j <> Pos2 Then
                        swap(V(j), V(Pos2))
                    End If

                Next j
                v2 = 1
            End If

        Next i

    End Sub

    ''' <summary>
    ''' Seed from the tick count and the current millisecond. The Long arithmetic avoids overflow,
    ''' and the Mod keeps the result's magnitude below Integer.MaxValue - 1000, so adding up to 999
    ''' milliseconds in the callers still fits the Integer conversion.
    ''' </summary>
    Friend Function SemeRnd() As Long
        ' calcolo di numeri semi causali 
        ' Restituisce numeri casuali in relazzione al tempo di esecuzione

        Return (CLng(My.Computer.Clock.TickCount) * 9 + DateTime.Now.Millisecond * 1753719) Mod (Integer.MaxValue - 1000)

    End Function

    ''' <summary>
    ''' Exchanges two values through Object parameters passed ByRef, which the shuffles use for both
    ''' list items and array elements.
    ''' </summary>
    Friend Sub swap(ByRef v1 As Object, ByRef v2 As Object)
        ' Scambio delle variabili
        ' ------------------------

        Dim temp As Object

        temp = v1
        v1 = v2
        v2 = temp

    End Sub

    ''' <summary>
    ''' Measures the five gaps around a circle of 90 numbers: four between neighbours plus the gap
    ''' from the last number back to the first. Any gap above 45 is replaced by its complement 90 -
    ''' gap. The result is True only when the gaps add up to exactly 90.
    ''' </summary>
    Function FDC(ByVal VTstDC() As Integer) As Boolean
        'Cerca Figure Geometrica
        'Ritorna il valore True se abbiamo la Figura del cerchio

        Dim k1, k2, k3, k4, k5, tst As Integer
        k1 = 0
        k2 = 0
        k3 = 0
        k4 = 0
        k5 = 0

        k1 = VTstDC(4) - VTstDC(0)
        If k1 > 45 Then
            k1 = 90 - k1
        End If

        k2 = VTstDC(1) - VTstDC(0)
        If k2 > 45 Then
            k2 = 90 - k2
        End If

        k3 = VTstDC(2) - VTstDC(1)
        If k3 > 45 Then
            k3 = 90 - k3
        End If

        k4 = VTstDC(3) - VTstDC(2)
        If k4 > 45 Then
            k4 = 90 - k4
        End If

        k5 = VTstDC(4) - VTstDC(3)
        If k5 > 45 Then
            k5 = 90 - k5
        End If

        tst = 0
        ' Example: {1,19,37,55,73} gives 72 folded to 18, plus four gaps of 18, so 90 and True.
        ' {1,2,3,4,5} gives 4+1+1+1+1 = 8 and False.
        tst = k1 + k2 + k3 + k4 + k5 ' Se = 90

        If tst = 90 Then 'tutte le Differenze sono presenti
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Checks whether a candidate number, together with combinations 2 and 3 at position ni, keeps
    ''' the number-to-class ratio inside the band CercaParametri stored in Vetpd and Vetmd.
    ''' </summary>
    Function FcontrParam(ByVal NVet As Integer, ByVal ni As Integer) As Boolean
        'NVet Numero da verificare Somma Jolly (Presenze)
        'ni Indice di Riferimento 

        Dim VNTest As Integer
        VNTest = 0
        Dim SJN As Integer
        SJN = 0

        ' Same class table as SommaJ. A value outside 1..90 leaves SJN at 0, and the divisor stays
        ' at least 2.
        Select Case NVet

            Case 1, 6
                SJN = 1
            Case 2, 7, 11, 16, 61, 66
                SJN = 2
            Case 3, 8, 12, 17, 21, 26, 62, 67, 71, 76
                SJN = 3
            Case 4, 9, 13, 18, 22, 27, 31, 36, 63, 68, 72, 77, 81, 86
                SJN = 4
            Case 5, 14, 19, 23, 28, 32, 37, 41, 46, 64, 69, 73, 78, 82, 87
                SJN = 5
            Case 10, 15, 24, 29, 33, 38, 42, 47, 51, 56, 60, 65, 74, 79, 83, 88
                SJN = 6
            Case 20, 25, 34, 39, 43, 48, 52, 57, 70, 75, 84, 89
                SJN = 7
            Case 30, 35, 44, 49, 53, 58, 80, 85
                SJN = 8
            Case 40, 45, 54, 59, 90
                SJN = 9
            Case 50, 55
                SJN = 10

        End Select

        'TOT Presenze / TOT Somma Jolly
        VNTest = ((VettComb2(ni) + VettComb3(ni) + NVet) / (VNJ2(ni) + VNJ3(ni) + SJN))

        If VNTest > Vetpd(ni) And VNTest < Vetmd(ni) Then
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Counts how many of the five VetArr values occur in the list. A number listed twice counts
    ''' twice.
    ''' </summary>
    Friend Function FuncPresStat(ByVal VetArr() As Integer, ByRef ListaNumScel As List(Of Integer)) As Boolean

        Dim n As Integer
        n = 0

        For k As Integer = 0 To 4

            For j As Integer = 0 To (ListaNumScel.Count - 1)

                If VetArr(k) = ListaNumScel(j) Then
                    n = n + 1
                End If

            Next j

        Next k

        'Da 1 a 90
        If n > 3 Then 'Se sono presenti più di 3 numeri : Figura semplice dell'insieme da quelli sortiti
            Return 1
        End If

        Return 0

    End Function

End Class
