Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub ImmissioneDati()
        'This is the first Subroutine call
        Dim IStPreSpia As Short = 0
        Dim IStCorSpia As Short = 0
        Dim INumInput As Integer = 0
        Dim Indice1 As Integer = 0
        'open the first combination
        Do
            ' Val reads only a leading number, so "12abc" gives 12 and text with no leading number
            ' gives 0, which aborts below. A decimal entry is rounded when stored in the Integer.
            INumInput = Val(InputBox("Inserire Numero in posizione " & Indice1 + 1 & " della prima combinazione :", " Inserimento manuale ", ""))
            ' Check that the input box should not show up empty and you do not have to cancel/exit the box ...

            'Empty input: error
            If INumInput = 0 Then
                MsgBox("Devi inserire un numero da 1 a 90, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                'exit from the subroutine
                Exit Sub
            End If

            If IsNumeric(INumInput) = False Or INumInput < 1 Or INumInput > 90 Then
                ' Stepping back cancels the increment at the end of the loop, so the same position
                ' is asked again.
                Indice1 -= 1
                MsgBox("Devi inserire un numero da 1 a 90 ", MsgBoxStyle.Information, "Parametro errato")

            Else
                '___________________________________________
                'fill the new vectors /  to know and sort array
                Select Case Indice1
                    ' Vpos0g to Vpos4g each hold one position across the three draws. Index 0 is
                    ' draw 1, index 1 is draw 2 and index 2 is draw 3, all in entry order before
                    ' sorting.
                    Case 0
                        Vpos0g(0) = INumInput
                    Case 1
                        Vpos1g(0) = INumInput
                    Case 2
                        Vpos2g(0) = INumInput
                    Case 3
                        Vpos3g(0) = INumInput
                    Case 4
                        Vpos4g(0) = INumInput

                End Select
                ' a plot / commods of the local procedure for this array
                VettComb1(Indice1) = INumInput

                VettComb1x(Indice1) = INumInput

                TextBoxComb1.Text = TextBoxComb1.Text & "  " & VettComb1(Indice1)
            End If
            Indice1 += 1
        Loop Until Indice1 >= 5 '0 - 4
        '_____________________________________________________
        INumInput = 0
        Dim Indice2 As Integer = 0

        'open the second combination
        Do
            INumInput = Val(InputBox("Inserire Numero in posizione " & Indice2 + 1 & " della seconda combinazione :", " Inserimento manuale ", ""))

            ' Check that the input box should not show up empty and you do not have to cancel/exit the box ...
            'Empty input: error
            If INumInput = 0 Then
                MsgBox("Devi inserire un numero da 1 a 90, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                'exit from the subroutine
                Exit Sub
            End If
            'Check the number entered: error
            If IsNumeric(INumInput) = False Or INumInput < 1 Or INumInput > 90 Then
                Indice2 -= 1
                MsgBox("Devi inserire un numero da 1 a 90 ", MsgBoxStyle.Information, "Parametro errato")

            Else
                '___________________________________________________________
                'fill the new vectors / commods the input numbers
                Select Case Indice2
                    Case 0
                        Vpos0g(1) = INumInput
                    Case 1
                        Vpos1g(1) = INumInput
                    Case 2
                        Vpos2g(1) = INumInput
                    Case 3
                        Vpos3g(1) = INumInput
                    Case 4
                        Vpos4g(1) = INumInput
                End Select

                VettComb2(Indice2) = INumInput

                VettComb2x(Indice2) = INumInput

                TextBoxComb2.Text = TextBoxComb2.Text & "  " & VettComb2(Indice2)
            End If
            Indice2 += 1
        Loop Until Indice2 >= 5 '0 - 4
        ' _______________________________________________________
        INumInput = 0
        Dim Indice3 As Integer = 0
        'open the trird combination
        Do
            INumInput = Val(InputBox("Inserire Numero in posizione " & Indice3 + 1 & " della terza combinazione :", " Inserimento manuale ", ""))
            ' Check that the input box should not show up empty and you do not have to cancel/exit the box ...

            'Empty input: error
            If INumInput = 0 Then
                MsgBox("Devi inserire un numero da 1 a 90, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                'exit from the subroutine
                Exit Sub
            End If
            'Check the number entered: error
            If IsNumeric(INumInput) = False Or INumInput < 1 Or INumInput > 90 Then
                Indice3 -= 1
                MsgBox("Devi inserire un numero da 1 a 90 ", MsgBoxStyle.Information, "Parametro errato")

            Else
                '___________________________________________________
                'fill the new vectors
                Select Case Indice3
                    Case 0
                        Vpos0g(2) = INumInput
                    Case 1
                        Vpos1g(2) = INumInput
                    Case 2
                        Vpos2g(2) = INumInput
                    Case 3
                        Vpos3g(2) = INumInput
                    Case 4
                        Vpos4g(2) = INumInput
                End Select

                VettComb3(Indice3) = INumInput

                VettComb3x(Indice3) = INumInput

                TextBoxComb3.Text = TextBoxComb3.Text & "  " & VettComb3(Indice3)
            End If
            Indice3 += 1
        Loop Until Indice3 >= 5 '0 - 4
        '_____________________________________________________
        VSort(VettComb1, 5)
        VSort(VettComb2, 5)
        VSort(VettComb3, 5)

        Dim r1 As Integer

        'delete values
        For r1 = 0 To 89
            ' Clears all 90 entries, indices 0 to 89, before the new draws are used.
            SortiN90Totali(r1) = 0

        Next

        IStPreSpia = 0
        IStCorSpia = 0

        Dim I, L As Integer
        'Check the 3 ambos presence1 and 2 then 3 ....
        For I = 0 To 4
            For L = 0 To 4

                ' Counts matches of draw 3 against draw 1 or draw 2. When both equal the same
                ' VettComb3(L) in one step, Or counts it once. A number repeated within a draw
                ' counts each time.
                If VettComb1(I) = VettComb3(L) Or VettComb2(I) = VettComb3(L) Then
                    IStCorSpia += 1
                End If

                ' Counts equal pairs between draws 1 and 2. With distinct numbers in each draw,
                ' this is how many numbers they share, 0 to 5.
                If VettComb1(I) = VettComb2(L) Then
                    IStPreSpia += 1
                End If

            Next

        Next

        Lbl_Nr1.Text = IStPreSpia
        Lbl_Nr2.Text = IStCorSpia


        ' ShowDialog blocks until Dialog1 closes, so CercaParametri runs only afterwards.
        Dialog1.ShowDialog()

        Application.DoEvents()


        Consenso = 1
        Consenso2 = 1


        CercaParametri()


    End Sub


    ''' <summary>
    ''' Archive counterpart of ImmissioneDati. Each array needs at least five entries, read in order
    ''' as positions 1 to 5. An out-of-range value aborts instead of asking again. This path skips
    ''' Dialog1 and enables BtnStatistica.
    ''' </summary>
    Public Sub ImmissioneDatiArchivio(ByVal comb1() As String, ByVal comb2() As String, ByVal comb3() As String)
        'This is the second Subroutine call
        Dim IStPreSpia As Short = 0
        Dim IStCorSpia As Short = 0

        Dim INumInput As Integer = 0
        Dim Indice1 As Integer = 0

        Do
            ' The string is converted to Integer on assignment. Text that cannot be converted
            ' raises an exception here, before the checks below.
            INumInput = comb1(Indice1)

            'Empty input: error
            If INumInput = 0 Then
                MsgBox("Errore Nothing, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                'exit from the subroutine
                Exit Sub
            End If

            If IsNumeric(INumInput) = False Or INumInput < 1 Or INumInput > 90 Then

                MsgBox(" Non è un numero valido ", MsgBoxStyle.Information, "Parametro errato")
                'exit from the subroutine
                Exit Sub

            Else

                '___________________________________________________
                'fill the new vectors /  Sort array
                Select Case Indice1
                    Case 0
                        Vpos0g(0) = INumInput
                    Case 1
                        Vpos1g(0) = INumInput
                    Case 2
                        Vpos2g(0) = INumInput
                    Case 3
                        Vpos3g(0) = INumInput
                    Case 4
                        Vpos4g(0) = INumInput

                End Select
                ' a plot / commods of the local procedure for this array
                VettComb1(Indice1) = INumInput

                VettComb1x(Indice1) = INumInput

                TextBoxComb1.Text = TextBoxComb1.Text & "  " & VettComb1(Indice1)
            End If
            Indice1 += 1
        Loop Until Indice1 >= 5 ' 0 - 4
        '_______________________________________________________
        'The second combination
        INumInput = 0
        Dim Indice2 As Integer = 0

        Do
            INumInput = comb2(Indice2)


            'Empty input: error
            If INumInput = 0 Then
                MsgBox("Errore Nothing, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                'exit from the subroutine
                Exit Sub
            End If

            If IsNumeric(INumInput) = False Or INumInput < 1 Or INumInput > 90 Then

                MsgBox(" Non è un numero valido ", MsgBoxStyle.Information, "Parametro errato")
                'exit from the subroutine
                Exit Sub

            Else

                'fill the new vectors / commods the input number
                Select Case Indice2
                    Case 0
                        Vpos0g(1) = INumInput
                    Case 1
                        Vpos1g(1) = INumInput
                    Case 2
                        Vpos2g(1) = INumInput
                    Case 3
                        Vpos3g(1) = INumInput
                    Case 4
                        Vpos4g(1) = INumInput
                End Select


                VettComb2(Indice2) = INumInput

                VettComb2x(Indice2) = INumInput


                TextBoxComb2.Text = TextBoxComb2.Text & "  " & VettComb2(Indice2)
            End If
            Indice2 += 1
        Loop Until Indice2 >= 5 ' 0 - 4
        ' _______________________________________________________
        'The third combination
        INumInput = 0
        Dim Indice3 As Integer = 0
        Do
            INumInput = comb3(Indice3)


            'Empty input: error
            If INumInput = 0 Then
                MsgBox("Errore Nothing, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                'exit from the subroutine
                Exit Sub
            End If

            If IsNumeric(INumInput) = False Or INumInput < 1 Or INumInput > 90 Then

                MsgBox(" Non è un numero valido ", MsgBoxStyle.Information, "Parametro errato")
                'exit from the subroutine
                Exit Sub

            Else

                'fill the new vectors
                Select Case Indice3
                    Case 0
                        Vpos0g(2) = INumInput
                    Case 1
                        Vpos1g(2) = INumInput
                    Case 2
                        Vpos2g(2) = INumInput
                    Case 3
                        Vpos3g(2) = INumInput
                    Case 4
                        Vpos4g(2) = INumInput
                End Select

                VettComb3(Indice3) = INumInput

                VettComb3x(Indice3) = INumInput


                TextBoxComb3.Text = TextBoxComb3.Text & "  " & VettComb3(Indice3)
            End If
            Indice3 += 1
        Loop Until Indice3 >= 5 ' 0 - 4


        'Now I have to Sort the combinations to get a correct calculation ..
        VSort(VettComb1, 5)
        VSort(VettComb2, 5)
        VSort(VettComb3, 5)

        '__________________________________________________________
        Dim r1 As Integer
        'delete the values.
        For r1 = 0 To 89
            SortiN90Totali(r1) = 0

        Next

        IStPreSpia = 0
        IStCorSpia = 0

        Dim I, L As Integer
        'check the 3 ambos presence1 presence2 for the investments.
        For I = 0 To 4

            For L = 0 To 4

                If VettComb1(I) = VettComb3(L) Or VettComb2(I) = VettComb3(L) Then
                    IStCorSpia += 1
                End If

                If VettComb1(I) = VettComb2(L) Then
                    IStPreSpia += 1
                End If

            Next

        Next


        Lbl_Nr1.Text = IStPreSpia
        Lbl_Nr2.Text = IStCorSpia

        Application.DoEvents()


        Consenso = 1
        Consenso2 = 1

        BtnStatistica.Enabled = True
        BtnAvvioCG.BackColor = Color.Gold

        CercaParametri()

    End Sub

    ''' <summary>
    ''' Maps each number 1 to 90 to a value 1 to 5, and every one of the 90 is listed once. Any
    ''' other value returns the default 0. For example, 29 gives 1 and 11 gives 2.
    ''' </summary>
    Public Function SommaJT(ByVal NV As Integer) As Integer
        'The sum of the collar better than that only 1 Digit..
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
    ''' Maps each number 1 to 90 to a value 1 to 10, each listed once. Outside that range it returns
    ''' 0. For example, 10 gives 6 and 50 gives 10.
    ''' </summary>
    Public Function SommaJ(ByVal NV As Integer) As Integer
        'get the roll with 2 digit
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
    ''' Totals SommaJT over the first LV items of VComb, so LV must not exceed its length. Example:
    ''' 1, 2, 3 gives 1 + 2 + 3 = 6.
    ''' </summary>
    Public Function SomJtComb(ByVal VComb() As Integer, ByVal LV As Integer) As Integer
        ' get the tree sum from collar of the 2 digit

        Dim TNJT(LV - 1) As Integer

        Dim kk, K As Integer
        For kk = 0 To LV - 1

            TNJT(kk) = SommaJT(VComb(kk))

        Next

        SomJtComb = 0
        For K = 0 To LV - 1

            SomJtComb += TNJT(K)

        Next K

    End Function

    Public Sub CercaParametri()
        ' this Sub have big Part .... 
        ' here we have all components that we need for drowing our investments 
        'SM   = Sum of the three numbers (ambos)
        'SJ   = From my point of view here I have to get the Sum .. of the 3 digit (ambos)
        'SJT  = From my point of view here I have to get the Sum .. of the 2 digit (ambos, terns, quaterns)

        'Vet_Sn Vetsn(4 to 0) Sum of the tree input numbers.
        'Vet_Sj Vetsj(4 to 0) Sum of 3 digit.
        'Dif Vetdif(4 to 0) Variation 1 digit (Rule)


        '---------------------------------------------------------------------------
        'Calculation Sums: Sn (three numbers), Sj (3 roughly), and the quotient of the two
        '3 digits
        Dim EstrazioneSpia As String
        Dim RuotaSpia As String
        Dim Vdif As Short
        Dim iv, isn, isj, difv0, k As Integer
        Dim ksj As Integer
        Dim TSJ1, TSJ2, TSJ3, TNJT4, TNJT5, TNJT6 As Integer


        For iv = 0 To 4
            VNJ1(iv) = SommaJ(VettComb1(iv))

            VNJ2(iv) = SommaJ(VettComb2(iv))

            VNJ3(iv) = SommaJ(VettComb3(iv))


        Next

        ' 3numbers  sum from the 3 combinations for each roll-_____________ VetSn
        For isn = 0 To 4
            VetSN(isn) = VettComb1(isn) + VettComb2(isn) + VettComb3(isn)

        Next

        ' 3 digits sum from the 3 combinations for each roll _____________ VetSj
        For isj = 0 To 4

            ' SommaJ is at least 1 for every valid number, so VetSJ is 3 to 30 and never zero in
            ' the division below.
            VetSJ(isj) = VNJ1(isj) + VNJ2(isj) + VNJ3(isj)

        Next

        'The quotient of the two sums Sn and Sj __________________________Dif  VetDif()
        For difv0 = 0 To 4
            ' "/" is floating-point division. Example: 10, 20, 30 at one position give SN 60 and
            ' SJ 6 + 7 + 8 = 21, about 2.857.
            VetDif(difv0) = (VetSN(difv0) / VetSJ(difv0))

        Next

        Vdif = Convert.ToInt32(NumUpDownDif.Value)
        '____________________________________________________20170717
        For k = 0 To 4
            ' Vetmd and Vetpd are VetDif shifted up and down by the NumUpDownDif amount.
            Vetmd(k) = VetDif(k) + Vdif
        Next
        '
        For k = 0 To 4
            Vetpd(k) = VetDif(k) - Vdif
        Next
        '____________________________________________________20170717

        'here I have to calculate the digits for get the SJT
        For iv = 0 To 4
            ' The x arrays keep entry order. The per-position totals TSJ1 to TNJT5 therefore
            ' depend on the typing order, while NTJ1 to NTJ3 do not.
            VNJT1(iv) = SommaJT(VettComb1x(iv))

            VNJT2(iv) = SommaJT(VettComb2x(iv))

            VNJT3(iv) = SommaJT(VettComb3x(iv))
        Next

        Dim NTJ1, NTJ2, NTJ3 As Integer

        NTJ1 = 0
        NTJ2 = 0
        NTJ3 = 0


        For iv = 0 To 4
            NTJ1 += VNJT1(iv)

            NTJ2 += VNJT2(iv)

            NTJ3 += VNJT3(iv)
        Next

        ksj = 0
        ' Each NTJ is 5 to 25, so ksj is 15 to 75.
        ksj = NTJ1 + NTJ2 + NTJ3
        TSJ1 = 0
        TSJ2 = 0
        TSJ3 = 0
        TNJT4 = 0
        TNJT5 = 0


        ' Each position total adds three values of 1 to 5, giving 3 to 15, all covered by SommaJT.
        ' TNJT6 is then 5 to 25, the same range as the NTJ totals it is compared with.
        TSJ1 = VNJT1(0) + VNJT2(0) + VNJT3(0)

        TSJ2 = VNJT1(1) + VNJT2(1) + VNJT3(1)

        TSJ3 = VNJT1(2) + VNJT2(2) + VNJT3(2)

        TNJT4 = VNJT1(3) + VNJT2(3) + VNJT3(3)

        TNJT5 = VNJT1(4) + VNJT2(4) + VNJT3(4)

        'Calculate the Sum SJT
        TNJT6 = 0
        TNJT6 = SommaJT(TSJ1) + SommaJT(TSJ2) + SommaJT(TSJ3) + SommaJT(TNJT4) + SommaJT(TNJT5)

        TextBoxSJ1.BackColor = Color.White
        TextBoxSJ2.BackColor = Color.White
        TextBoxSJ3.BackColor = Color.White

        TextBoxSJ1.Text = NTJ1
        TextBoxSJ2.Text = NTJ2
        TextBoxSJ3.Text = NTJ3

        TextBoxSJRis.Text = TNJT6
        TextBoxSJTot.Text = ksj

        If TNJT6 = NTJ1 Or TNJT6 = NTJ2 Or TNJT6 = NTJ3 Then

            TextBoxSJRis.BackColor = Color.GreenYellow
        Else
            TextBoxSJRis.BackColor = Color.White
        End If

        ' This check must come before the pairwise ones. It may reset TextBoxSJ2 to white, and a
        ' later pairwise match can still turn it gold.
        If TNJT6 = NTJ2 Then

            TextBoxSJ2.BackColor = Color.Gold

        Else
            TextBoxSJ2.BackColor = Color.White

        End If

        If NTJ1 = NTJ2 Then

            TextBoxSJ1.BackColor = Color.Gold

            TextBoxSJ2.BackColor = Color.Gold

        End If

        If NTJ1 = NTJ3 Then

            TextBoxSJ1.BackColor = Color.Gold

            TextBoxSJ3.BackColor = Color.Gold

        End If

        If NTJ3 = NTJ2 Then

            TextBoxSJ3.BackColor = Color.Gold

            TextBoxSJ2.BackColor = Color.Gold


        End If

        LabelAvvisi.Text = " Bene ora puoi proseguire con l'Elaborazione "
        LabeldiStato.Text = " Pronto a Elaborare "
        BtnElabora.Enabled = True
        Pausa = 1

        Ripetizioni = 0

        ' get the text
        EstrazioneSpia = TextBoxDataEstrazione.Text
        ' get the roll from the label
        RuotaSpia = Label3Ruota.Text

        iManuale = False

        '         use the last combination for the Statistic
        StatNumeriSpia(VettComb3, RuotaSpia, EstrazioneSpia)

    End Sub
    ''' <summary>
    ''' Ascending selection sort, in place, on the first LV elements. Arrays are reference types, so
    ''' sorting the ByVal parameter reorders the caller's array. temp and min are form-level fields,
    ''' not locals. With LV below 2 nothing moves. Always returns True.
    ''' </summary>
    Public Function VSort(ByVal VTestS() As Integer, ByVal LV As Integer) As Boolean
        'a sort function for the one-dimensional arrays
        temp = 0
        min = 0

        Dim u, v As Integer
        For u = 0 To LV - 2

            For v = u To LV - 1

                If v = u Then

                    temp = VTestS(v)
                    min = v


                ElseIf VTestS(v) < temp Then


                    temp = VTestS(v)
                    min = v

                End If


            Next v

            VTestS(min) = VTestS(u)
            VTestS(u) = temp

        Next u


        Return True


    End Function
    ''' <summary>
    ''' Shuffles L in place with alternating forward and backward passes. n is the highest index
    ''' swapped, not the count, so L needs at least n + 1 items. n must be at least 1: with 0 every
    ''' draw below is 0 and the redraw loop never ends.
    ''' </summary>
    Public Sub MischiaLista(ByRef L As List(Of Integer), ByVal n As Integer)

        Dim ci As Object, tsw, CiH As Integer
        Dim CiH1 As Integer
        Dim Crnd As Random
        Dim CSw As Short = 1
        'get an Seme
        CiH1 = New Random(DateTime.Now.Millisecond).Next(30, 90)
        ' This second generator drives every draw. The first one only picks the pass count.
        Crnd = New Random(SemeRnd)

        For CiH = 1 To CiH1
            'random
            tsw = 0
            tsw += Crnd.Next(0, n * 2)

            ' Brings tsw into 1..n. A draw of 0..2n-1 that is above n loses n once, and a 0 is
            ' redrawn. For example, with n = 10 a draw of 17 becomes 7.
            Do
                If tsw > n Then

                    tsw -= n

                End If
                If tsw = 0 Then

                    tsw += Crnd.Next(0, n * 2)

                End If
            Loop Until tsw <> 0 And tsw <= n


            ' CSw alternates the passes: a forward sweep from 0 up to tsw, then a backward sweep
            ' from n down to tsw.
            If CSw = 1 Then


                For ci = 0 To tsw
                    'swap
                    Dim al As Object


                    al = Crnd.Next(0, n) + tsw + ci


                    ' al starts at 1 or more, and each step above n removes n, so it always ends
                    ' in 1..n. Index 0 is only ever moved as ci.
                    Do

                        If al > n Then

                            al = al - n
                        End If

                    Loop Until al <= n

                    If ci <> al Then


                        ' The list indexer is a property. VB copies a property passed ByRef back
                        ' after the call, and that copy-back is what writes the exchanged values
                        ' into L.
                        swap(L(ci), L(al))
                    End If


                Next ci

                CSw = 2

            ElseIf CSw = 2 Then


                For ci = n To tsw Step -1
                    'swap
                    Dim al As Object

                    ' get the random from the ...
                    'the array.
                    'call the sub swap for exchange the value
                    al = Crnd.Next(0, n) + tsw + ci


                    Do

                        If al > n Then

                            al = al - n

                        End If
                        'get the only one if more of one its ok else get one.
                    Loop Until al <= n

                    If ci <> al Then


                        swap(L(ci), L(al))


                    End If

                Next ci

                CSw = 1

            End If
        Next CiH

    End Sub

    ''' <summary>
    ''' Same shuffle as MischiaLista, on an array. Indices 0 to n are swapped, so V needs n + 1
    ''' elements, and n must be at least 1.
    ''' </summary>
    Public Sub Mischia(ByRef V() As Integer, ByVal n As Integer)
        'The ramdon setup and sw setup
        Dim ci As Object, tsw, CiH As Integer
        Dim CiH1 As Integer
        Dim Crnd As Random
        Dim CSw As Short = 1
        'get an Seme
        CiH1 = New Random(DateTime.Now.Millisecond).Next(30, 90)
        Crnd = New Random(SemeRnd)

        For CiH = 1 To CiH1
            'random from the length of the array /2 increase by a factor of two for criue the setup
            tsw = 0
            tsw += Crnd.Next(0, n * 2)
            'imposed condition
            Do
                If tsw > n Then

                    tsw -= n

                End If
                If tsw = 0 Then

                    tsw += Crnd.Next(0, n * 2)

                End If
            Loop Until tsw <> 0 And tsw <= n


            If CSw = 1 Then

                For ci = 0 To tsw
                    'for the CSw=1 the value increasing and 
                    'swap logical part
                    Dim al As Object
                    ' get the random from the ...
                    'the array.
                    'call the sub swap for exchange the value
                    al = Crnd.Next(0, n) + tsw + ci

                    Do

                        If al > n Then

                            al = al - n
                        End If

                    Loop Until al <= n

                    If ci <> al Then


                        swap(V(ci), V(al))
                    End If


                Next ci
                'change value
                CSw = 2

            ElseIf CSw = 2 Then


                For ci = n To tsw Step -1
                    'like before ..
                    Dim al As Object

                    ' get the random from the ...
                    'the array.
                    'call the sub swap for exchange the value
                    al = Crnd.Next(0, n) + tsw + ci


                    Do

                        If al > n Then

                            al = al - n

                        End If
                        'is only one if are two is the last values
                    Loop Until al <= n

                    If ci <> al Then


                        swap(V(ci), V(al))


                    End If

                Next ci
                'change the value
                CSw = 1

            End If
        Next CiH

    End Sub


    Public Function SemeRnd() As Long
        ' Mod Integer.MaxValue keeps the Long result within Integer range so it can seed Random.
        Return (CLng(My.Computer.Clock.TickCount) * 9 + CLng(Date.Now.Millisecond) * 1753719) Mod Integer.MaxValue
    End Function

    Public Sub swap(ByRef v1 As Object, ByRef v2 As Object)
        'the exchange function 
        Dim tmpVal As Object
        tmpVal = v1
        v1 = v2
        v2 = tmpVal

    End Sub
    ''' <summary>
    ''' Expects five numbers sorted ascending. h1 is the span from first to last, and h2 to h5 are
    ''' the gaps between neighbours. Any distance above 45 is folded to 90 minus it. Returns True
    ''' only when the five distances total exactly 90. Example: 1, 19, 37, 55, 73 gives four gaps of
    ''' 18 and a span of 72 folded to 18, total 90, so True. Example: 1, 2, 3, 4, 5 gives 4 + 1 + 1
    ''' + 1 + 1 = 8, so False.
    ''' </summary>
    Public Function FDC(ByVal VTstDC() As Integer) As Boolean
        '
        'Principle difference from centre
        'tests Concentric,the number differing from 45 each other
        Dim h1, h2, h3, h4, h5, S As Integer

        h1 = 0
        h1 = VTstDC(4) - VTstDC(0)
        'say Concentric
        If h1 > 45 Then

            h1 = 90 - h1

        End If

        h2 = 0
        h2 = VTstDC(1) - VTstDC(0)
        'Concentric
        If h2 > 45 Then

            h2 = 90 - h2

        End If

        h3 = 0
        h3 = VTstDC(2) - VTstDC(1)
        'concentric
        If h3 > 45 Then

            h3 = 90 - h3

        End If

        h4 = 0
        h4 = VTstDC(3) - VTstDC(2)
        'Concentric
        If h4 > 45 Then

            h4 = 90 - h4

        End If

        h5 = 0
        h5 = VTstDC(4) - VTstDC(3)
        'Concentric
        If h5 > 45 Then

            h5 = 90 - h5

        End If

        S = 0
        S = h1 + h2 + h3 + h4 + h5
        ' the sum is 90
        If S = 90 Then

            Return True

        Else

            Return False

        End If

    End Function

End Class
