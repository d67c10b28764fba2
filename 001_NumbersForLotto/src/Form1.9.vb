' Computes per-number statistics for the 90 Lotto numbers on one wheel up to a chosen draw, and
' handles the form buttons that show, rank, save and print them. Each statistic routine first
' locates an anchor record by wheel and date in the parallel archive lists (RuoteArchivio,
' DataArchivio and the five PrimoEstr to QuintoEstr columns, all indexed alike). It then zeroes
' its 90-slot array and scans that wheel's draws forward or backward from the anchor. The
' frequency index reads two of those arrays, so it must run after both window routines, as
' BtnStatistica_Click orders them. Printing shares the Reader field between the button handler,
' which opens it, and the page handler, which reads and closes it.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "   Dichiarazione di Variabili "

#End Region

    ''' <summary>
    ''' Scores each number by how it follows draws containing the spy numbers. For every wheel draw
    ''' up to the anchor that shares at least one number with Vnspia, the five numbers of each of
    ''' the next NupdwnNS.Value draws of the wheel get weight + NumModuli + 100 / N. The weight
    ''' doubles from 10 to 160 with the hit count, NumModuli counts matching draws so far, and N is
    ''' the draw's distance. Example: 2 hits, third matching draw, fourth draw after gives 20 + 3 +
    ''' 25 = 48.
    ''' </summary>
    Public Sub StatNumeriSpia(ByVal Vnspia As Integer(), ByVal Ruota As String, ByVal DtaEstr As String)

        Dim EstrazioneTrovata, X, Y As Integer
        Dim A As Integer = 0
        EstrazioneTrovata = 0

#Region "  Trovo l'Estrazione sul file "
        ' With an empty archive there is no anchor, and returning here leaves Num90StatNspia as it
        ' was, not zeroed.
        If RuoteArchivio.Count = 0 Then
            Exit Sub
        End If

        ' The loop keeps overwriting A, so the anchor is the last record matching both wheel and
        ' date; if none matches, A stays 0 and only record 0 is scanned.
        For Each c As String In RuoteArchivio
            EstrazioneTrovata += 1
            If c = Ruota And DtaEstr = DataArchivio(EstrazioneTrovata - 1) Then
                A = EstrazioneTrovata - 1
            End If
        Next
#End Region

        Dim i, k, NumModuli, NumSpie As Integer
        Dim NumSpia As Integer
        Dim Vettore() As Integer

#Region " Carica a zero lo Storico NumSpia "
        ' Slots 0 to 89 hold numbers 1 to 90, which is why scores are written at NumSpia - 1.
        i = 0
        Do While i <= 89
            Num90StatNspia(i) = 0
            i += 1
        Loop

#End Region

        ReDim Vettore(4)
        ' NumModuli grows with each matching draw in archive order, so later matches add a
        ' slightly larger bonus to every score they produce.
        NumModuli = 0
        For k = 0 To A
#Region " Confronto N.Spia con i dodici numeri "
            If RuoteArchivio.Item(k) = Ruota Then
                Vettore(0) = CInt(PrimoEstr.Item(k))
                Vettore(1) = CInt(SecondoEstr.Item(k))
                Vettore(2) = CInt(TerzoEstr.Item(k))
                Vettore(3) = CInt(QuartoEstr.Item(k))
                Vettore(4) = CInt(QuintoEstr.Item(k))
                NumSpie = 0
                ' Counts every pair of equal values between the draw and the first five spy
                ' entries, so Vnspia needs at least five elements; a duplicated spy value can push
                ' the count past 5, which no Case below handles, so such a draw adds nothing.
                X = 0
                Do
                    Y = 0
                    Do
                        If Vettore(X) = Vnspia(Y) Then
                            NumSpie += 1
                        End If
                        Y += 1
                    Loop Until Y > 4
                    X += 1
                Loop Until X > 4

                If NumSpie > 0 Then
                    NumModuli += 1

                    Dim N As Integer = 0
                    ' Follows only later records before the anchor itself (A - 1 is the last),
                    ' skipping other wheels; Y is reused here because the hit count is already
                    ' fixed.
                    For Y = k + 1 To A - 1

                        If RuoteArchivio.Item(Y) = Ruota Then
                            Vettore(0) = CInt(PrimoEstr.Item(Y))
                            Vettore(1) = CInt(SecondoEstr.Item(Y))
                            Vettore(2) = CInt(TerzoEstr.Item(Y))
                            Vettore(3) = CInt(QuartoEstr.Item(Y))
                            Vettore(4) = CInt(QuintoEstr.Item(Y))
                            '============================================================

                            N += 1

                            For x = 0 To 4
                                NumSpia = Vettore(x)

                                ' Weights are 10, 20, 40, 80 and 160 for 1 to 5 hits; 100 / N
                                ' favours near draws, so N = 1 adds 100 and N = 4 adds 25.
                                Select Case NumSpie
                                    Case 1
                                        Num90StatNspia(NumSpia - 1) += 10 + NumModuli + 100 / N
                                    Case 2
                                        Num90StatNspia(NumSpia - 1) += 20 + NumModuli + 100 / N
                                    Case 3
                                        Num90StatNspia(NumSpia - 1) += 40 + NumModuli + 100 / N
                                    Case 4
                                        Num90StatNspia(NumSpia - 1) += 80 + NumModuli + 100 / N
                                    Case 5
                                        Num90StatNspia(NumSpia - 1) += 160 + NumModuli + 100 / N

                                End Select
                            Next
                        End If
                        ' Stops after NupdwnNS.Value draws of this wheel have been scored; the
                        ' test runs on every record, including those of other wheels.
                        If N = NupdwnNS.Value Then
                            Exit For
                        End If

                    Next
                End If
            End If
#End Region

        Next

    End Sub

    ''' <summary>
    ''' Computes each number's delay by walking the wheel's draws from the first record up to the
    ''' anchor. A number's counter resets to 0 when drawn and grows by 1 otherwise, so it ends as
    ''' the count of wheel draws since its last appearance. For example it is 0 if drawn at the
    ''' anchor, 3 if last seen three draws before it, or the total number of wheel draws if never
    ''' seen.
    ''' </summary>
    Public Sub StatRitardi(ByVal Ruota As String, ByVal DtaEstr As String)

        Dim EstrazioneTrovata, X, Y As Integer
        Dim A As Integer = 0
        EstrazioneTrovata = 0

#Region "  Trovo l'Estrazione sul file "

        ' Same last-match anchor search as in StatNumeriSpia, but here there is no early return
        ' for an empty archive.
        For Each c As String In RuoteArchivio
            EstrazioneTrovata += 1
            If c = Ruota And DtaEstr = DataArchivio(EstrazioneTrovata - 1) Then
                A = EstrazioneTrovata - 1
            End If
        Next
#End Region

        Dim i, k As Integer
        Dim Trovato As Boolean
        Dim NumSpia As Integer
        Dim Vettore() As Integer

#Region " Carica a zero lo Storico Ritardi "
        i = 0
        Do While i <= 89
            Ritardi90Numeri(i) = 0
            i += 1
        Loop

#End Region

        ReDim Vettore(4)
        NumSpia = 0
        ' The walk must go forward so that each draw's resets come before the increments of later
        ' draws.
        For k = 0 To A
#Region "  ===Carica il vettore con i Numeri della Estrazione dei Dodici Numeri ==="
            If RuoteArchivio.Item(k) = Ruota Then
                Vettore(0) = CInt(PrimoEstr.Item(k))
                Vettore(1) = CInt(SecondoEstr.Item(k))
                Vettore(2) = CInt(TerzoEstr.Item(k))
                Vettore(3) = CInt(QuartoEstr.Item(k))
                Vettore(4) = CInt(QuintoEstr.Item(k))

                Trovato = False
                ' Trovato is cleared after each number so that one number's hit does not carry
                ' over to the next.
                For x = 1 To 90
                    For y = 0 To 4
                        If Vettore(y) = x Then
                            Trovato = True
                        End If
                    Next
                    If Trovato Then
                        Ritardi90Numeri(x - 1) = 0
                        Trovato = False
                    Else
                        Ritardi90Numeri(x - 1) += 1
                    End If
                Next x
            End If
#End Region
        Next k
    End Sub

    ''' <summary>
    ''' Counts how often each number appeared in the last 12 draws of the wheel, walking backward
    ''' from the anchor (included) and stopping once 12 have been counted; with fewer than 12
    ''' available, all of them are counted.
    ''' </summary>
    Public Sub StatFrequenze(ByVal Ruota As String, ByVal DtaEstr As String)

        Dim EstrazioneTrovata, X, Y As Integer
        Dim A As Integer = 0
        EstrazioneTrovata = 0

#Region "  Trovo l'Estrazione sul file "

        For Each c As String In RuoteArchivio
            EstrazioneTrovata += 1
            If c = Ruota And DtaEstr = DataArchivio(EstrazioneTrovata - 1) Then
                A = EstrazioneTrovata - 1
            End If
        Next
#End Region

        Dim i, k, Modulo As Integer
        Dim Trovato As Boolean
        Dim NumSpia As Integer
        Dim Vettore() As Integer

#Region " Carica a zero lo Storico Frequenze "
        i = 0
        Do While i <= 89
            Frequenza90Numeri(i) = 0
            i += 1
        Loop

#End Region

        ReDim Vettore(4)
        NumSpia = 0
        Modulo = 0
        ' Going backward from the anchor makes the window cover the most recent draws.
        For k = A To 0 Step -1

#Region "  =====Carica il vettore con i Numeri della Estrazione dei Dodici Numeri ====="

            If RuoteArchivio.Item(k) = Ruota Then
                Vettore(0) = CInt(PrimoEstr.Item(k))
                Vettore(1) = CInt(SecondoEstr.Item(k))
                Vettore(2) = CInt(TerzoEstr.Item(k))
                Vettore(3) = CInt(QuartoEstr.Item(k))
                Vettore(4) = CInt(QuintoEstr.Item(k))

                ' Modulo counts only this wheel's draws, so records of other wheels neither fill
                ' the window nor stop the scan.
                Modulo += 1

                Trovato = False
                For x = 1 To 90
                    For y = 0 To 4
                        If Vettore(y) = x Then
                            Trovato = True
                        End If
                    Next

                    If Trovato Then
                        Frequenza90Numeri(x - 1) += 1
                        Trovato = False
                    End If
                Next x

            End If
            ' Checked on every record, but it can only become true right after a matching draw.
            If Modulo = 12 Then
                Exit For
            End If
#End Region
        Next k
    End Sub

    ''' <summary>
    ''' Does the same backward count as StatFrequenze over 12 * 90 = 1080 wheel draws, which is 60
    ''' cycles of 18, matching the divisor 60 in IndiceFrequenza90n. It also appends every drawn
    ''' number to LstStatEstrazFreq90n, ascending within each draw and newest draw first.
    ''' </summary>
    Public Sub FunStatFreq90n60C(ByVal Ruota As String, ByVal DtaEstr As String)

        Dim EstrazioneTrovata, X, Y As Integer
        Dim A As Integer = 0
        EstrazioneTrovata = 0

#Region "  Trovo l'Estrazione sul file "

        For Each c As String In RuoteArchivio
            EstrazioneTrovata += 1
            If c = Ruota And DtaEstr = DataArchivio(EstrazioneTrovata - 1) Then
                A = EstrazioneTrovata - 1
            End If
        Next
#End Region

        Dim i, k, Modulo As Integer
        Dim Trovato As Boolean
        Dim NumSpia As Integer
        Dim Vettore() As Integer

#Region " Carica a zero lo Storico Frequenze "
        i = 0
        Do While i <= 89
            Frequenza90Numeri60cicli(i) = 0
            i += 1
        Loop
        ' The list is rebuilt on each call, so it holds only this window's numbers.
        LstStatEstrazFreq90n.Clear()
#End Region

        ReDim Vettore(4)
        NumSpia = 0
        Modulo = 0
        For k = A To 0 Step -1

#Region "  =====Carica il vettore con i Numeri della Estrazione dei Dodici Numeri ====="

            If RuoteArchivio.Item(k) = Ruota Then
                Vettore(0) = CInt(PrimoEstr.Item(k))
                Vettore(1) = CInt(SecondoEstr.Item(k))
                Vettore(2) = CInt(TerzoEstr.Item(k))
                Vettore(3) = CInt(QuartoEstr.Item(k))
                Vettore(4) = CInt(QuintoEstr.Item(k))

                Modulo += 1

                Trovato = False
                For x = 1 To 90
                    For y = 0 To 4
                        If Vettore(y) = x Then
                            Trovato = True
                            ' Added inside the inner loop, so a value appearing twice in a draw is
                            ' listed twice while its frequency still rises only once.
                            LstStatEstrazFreq90n.Add(Vettore(y))
                        End If

                    Next

                    If Trovato Then
                        Frequenza90Numeri60cicli(x - 1) += 1
                        Trovato = False
                    End If
                Next x

            End If
            If Modulo = (12 * 90) Then
                Exit For
            End If
#End Region

        Next k
    End Sub

    ''' <summary>
    ''' Counts appearances per number in the recent window ending at the anchor into
    ''' Frequenza90NumeriUlt4cicli, which IndiceFrequenza90n divides by 4.
    ''' </summary>
    Public Sub FunStatFreq90nUlt3C(ByVal Ruota As String, ByVal DtaEstr As String)

        Dim EstrazioneTrovata, X, Y As Integer
        Dim A As Integer = 0
        EstrazioneTrovata = 0

#Region "  Trovo l'Estrazione sul file "

        For Each c As String In RuoteArchivio
            EstrazioneTrovata += 1
            If c = Ruota And DtaEstr = DataArchivio(EstrazioneTrovata - 1) Then
                A = EstrazioneTrovata - 1
            End If
        Next
#End Region

        Dim i, k, Modulo As Integer
        Dim Trovato As Boolean
        Dim NumSpia As Integer
        Dim Vettore() As Integer

#Region " Carica a zero lo Storico Frequenze "
        i = 0
        Do While i <= 89
            Frequenza90NumeriUlt4cicli(i) = 0
            i += 1
        Loop

#End Region

        ReDim Vettore(4)
        NumSpia = 0
        Modulo = 0
        For k = A To 0 Step -1

#Region "  =====Carica il vettore con i Numeri della Estrazione dei Dodici Numeri ====="

            If RuoteArchivio.Item(k) = Ruota Then
                Vettore(0) = CInt(PrimoEstr.Item(k))
                Vettore(1) = CInt(SecondoEstr.Item(k))
                Vettore(2) = CInt(TerzoEstr.Item(k))
                Vettore(3) = CInt(QuartoEstr.Item(k))
                Vettore(4) = CInt(QuintoEstr.Item(k))

                Modulo += 1

                Trovato = False
                For x = 1 To 90
                    For y = 0 To 4
                        If Vettore(y) = x Then
                            Trovato = True
                        End If
                    Next

                    If Trovato Then
                        Frequenza90NumeriUlt4cicli(x - 1) += 1
                        Trovato = False
                    End If
                Next x

            End If
            ' The recent window is 4 cycles of 18 draws of the wheel, counting back from A.
            If Modulo = (4 * 18) Then
                Exit For
            End If
#End Region

        Next k
    End Sub

    ''' <summary>
    ''' Compares recent and long-run rates per cycle: for each number, the 4-cycle count divided by
    ''' 4 minus the 60-cycle count divided by 60. A positive index means the number is appearing
    ''' more often than its long-run average. Example: 3 hits in the last 4 cycles and 30 in 60
    ''' cycles give 0.75 - 0.5 = 0.25.
    ''' </summary>
    Public Sub IndiceFrequenza90n()
        Dim IndFreqU4cicliF60ciclix90, IndF60ciclix, IndFreqU4ciclix As Double
        Dim j As Integer = 0
        Do
            IndF60ciclix = Frequenza90Numeri60cicli(j) / 60  ' Indice delle Frequenze in 60 cicli
            IndFreqU4ciclix = Frequenza90NumeriUlt4cicli(j) / 4 ' Indice delle Frequenze in Ultimi 4 cicli
            IndFreqU4cicliF60ciclix90 = IndFreqU4ciclix - IndF60ciclix ' Indice di Interesse
            ArrayIndiceFrequenze90n(j) = IndFreqU4cicliF60ciclix90  ' Array Indice di Interesse
            j += 1
        Loop Until j > 89
    End Sub


    ''' <summary>
    ''' Recomputes every statistic for the wheel and date shown on the form, then lists one line per
    ''' number in Form3. Call order matters only for the last step, which reads the arrays filled by
    ''' the two calls before it.
    ''' </summary>
    Private Sub BtnStatistica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStatistica.Click
        Dim DtaEstr As String
        Dim Ruota As String

        DtaEstr = TextBoxDataEstrazione.Text
        Ruota = Label3Ruota.Text

        StatFrequenze(Ruota, DtaEstr)
        StatRitardi(Ruota, DtaEstr)
        StatNumeriSpia(VettComb3, Ruota, DtaEstr)
        FunStatFreq90n60C(Ruota, DtaEstr)
        FunStatFreq90nUlt3C(Ruota, DtaEstr)
        IndiceFrequenza90n()

        If BtnStatistica.Enabled = True Then
            Dim stringa As String
            Form3.ListBoxN90.Items.Clear()
            Dim n As Integer = 1
            Do
                ' The spy score becomes the start of the line. The other columns come from arrays
                ' filled above, except SortiN90Totali, which this handler only reads.
                stringa = Num90StatNspia(n - 1)
                stringa = n & "     PuntNspia " & stringa & "       SortiElab =   " & SortiN90Totali(n - 1) & "      Ritardo =   " & Ritardi90Numeri(n - 1) & "     FrUltime12 =   " & Frequenza90Numeri(n - 1) & "      F60cicli =   " & Frequenza90Numeri60cicli(n - 1) & "      U4cicli =   " & Frequenza90NumeriUlt4cicli(n - 1) & "      IndFreq = " & ArrayIndiceFrequenze90n(n - 1)
                Form3.ListBoxN90.Items.Add(stringa)
                Form3.Text = " Lista Statistica dei 90 numeri,( numeri spia, Ritardi, Frequenze).     .::. by Zefiro .::."
                Form3.Show()
                n += 1
            Loop Until n > 90
        End If

    End Sub

    ''' <summary>
    ''' Moves to the previous draw date. It finds the last record whose date equals the text box,
    ''' then steps back to the nearest record with a different date and passes its index to
    ''' InserisciData. Index 0 is never matched, so an unknown date, or one found only at record 0,
    ''' leaves the view unchanged.
    ''' </summary>
    Private Sub BtnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIndietro.Click
        Dim L, I, Estrazione As Integer
        Dim data As String
        data = TextBoxDataEstrazione.Text
        For L = DataArchivio.Count - 1 To 1 Step -1
            If data = DataArchivio.Item(L) Then
                Estrazione = L
                Exit For
            End If
        Next
        If Estrazione = 0 Then
            Exit Sub
        End If

        ' Starting at the found record, records sharing its date are skipped; if every earlier one
        ' shares it, Estrazione keeps the found index.
        For I = Estrazione To 1 Step -1
            If data = DataArchivio.Item(I) Then
                Continue For
            End If
            Estrazione = I
            Exit For
        Next
        InserisciData(Estrazione)

    End Sub

    ''' <summary>
    ''' Moves to the next draw date. Because the search finds the last record of the current date,
    ''' the forward scan skips that record and lands on the one right after it; at the end of the
    ''' archive Estrazione stays on the current record.
    ''' </summary>
    Private Sub BtnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAvanti.Click
        Dim L, I, Estrazione As Integer
        Dim data As String
        data = TextBoxDataEstrazione.Text
        For L = DataArchivio.Count - 1 To 1 Step -1
            If data = DataArchivio.Item(L) Then
                Estrazione = L
                Exit For
            End If
        Next
        If Estrazione = 0 Then
            Exit Sub
        End If

        For I = Estrazione To DataArchivio.Count - 1
            If data = DataArchivio.Item(I) Then
                Continue For
            End If
            Estrazione = I
            Exit For
        Next
        InserisciData(Estrazione)
    End Sub

    ''' <summary>
    ''' Swaps which of the two areas is visible; BtnCG_Click does the reverse.
    ''' </summary>
    Private Sub BtnPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPro.Click
        GroupBox1.Visible = False
        Panelx.Visible = True
    End Sub

    Private Sub BtnCG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCG.Click
        GroupBox1.Visible = True
        Panelx.Visible = False
    End Sub

    ''' <summary>
    ''' Recomputes spy scores and writes a report of the NupdowNum.Value best-scoring numbers for
    ''' the wheel into RichTB_Esiti. Each pass picks the highest score not yet in lstNumScelti2. The
    ''' strict &gt; means ties go to the lower number, and a score of 0 or less is never picked, so
    ''' the list can come out shorter than asked.
    ''' </summary>
    Private Sub BtnAvvioCG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAvvioCG.Click

#Region "Yeeeahhhhhh"

        Dim L, maxX, MigliorNum As Integer
        Dim Ruota, DtaEstr, NomeRuota As String
        DtaEstr = TextBoxDataEstrazione.Text
        Ruota = Label3Ruota.Text

        StatNumeriSpia(VettComb3, Ruota, DtaEstr)

        lstNumScelti2.Clear()

        NomeRuota = RitornaNomeRuota(Ruota)
        maxX = 0
        L = 0
        MigliorNum = 0

        RichTB_Esiti.Text &= vbNewLine & vbNewLine
        ' Plain assignment here starts the report afresh, replacing whatever the box held.
        RichTB_Esiti.Text = "          Programma Numbers_for_Lotto_v.1.0.3.15 per il gioco del Lotto, by Zefiro "
        RichTB_Esiti.Text &= vbNewLine
        RichTB_Esiti.Text &= vbNewLine
        RichTB_Esiti.Text &= vbNewLine
        RichTB_Esiti.Text = RichTB_Esiti.Text & "  Oggi in data : " & My.Computer.Clock.LocalTime.ToLongDateString() & "  alle Ore  " & My.Computer.Clock.LocalTime.ToLongTimeString()
        RichTB_Esiti.Text &= vbNewLine & vbNewLine

        RichTB_Esiti.Text = RichTB_Esiti.Text & "  Per la Ruota di________ " & NomeRuota & " ___________ "
        RichTB_Esiti.Text &= vbNewLine & vbNewLine
        RichTB_Esiti.Text = RichTB_Esiti.Text & "  Dall'ultima estrazione del____  " & DtaEstr & " ____"
        RichTB_Esiti.Text &= vbNewLine & vbNewLine
        RichTB_Esiti.Text = RichTB_Esiti.Text & "  In base alla statistica dei numeri spia ecco i primi dieci numeri :"
        RichTB_Esiti.Text &= vbNewLine & vbNewLine

        ' If the text box still holds this placeholder, no draw has been selected, so no ranking
        ' is made.
        If (DtaEstr = "Anno/Mese/Giorno") Then
            RichTB_Esiti.Text = RichTB_Esiti.Text & " Non hai scelto la Ruota !  ========>>>>>>> "
        Else

            ' ********************************************
            ' *** Dieci Numeri
            ' ********************************************
            Dim Nscel As Integer
            For Nscel = 1 To NupdowNum.Value
                '*** inizio primo giro ***

                maxX = 0
                L = 0
                MigliorNum = 0

                ' L is the 1-based number matching the current slot; each slot's value is
                ' converted to Integer for the comparison.
                For Each X As Integer In Num90StatNspia

                    L += 1
                    If X > maxX And Not (lstNumScelti2.Contains(L)) Then
                        maxX = X
                        MigliorNum = L
                    End If

                Next
                '**** lista numeri scelti ****
                If (MigliorNum > 0) Then
                    lstNumScelti2.Add(MigliorNum)


                    RichTB_Esiti.Text = RichTB_Esiti.Text & "  " & MigliorNum


                End If


                ' Starts a new paragraph after every fifth pass, up to the 45th; passes that
                ' picked nothing still count.
                If Nscel = 5 Or Nscel = 10 Or Nscel = 15 Or Nscel = 20 Or Nscel = 25 Or Nscel = 30 Or Nscel = 35 Or Nscel = 40 Or Nscel = 45 Then
                    RichTB_Esiti.Text &= vbNewLine & vbNewLine
                End If

                ' *** fine primo giro ***
            Next

            RichTB_Esiti.Text &= vbNewLine & vbNewLine
        End If
#End Region ' *** Fine

        ' Changes the button colour after each run; nothing in this handler sets it back.
        BtnAvvioCG.BackColor = Color.DarkGray

    End Sub

    Private Sub BtnCancellaRTB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancellaRTB.Click
        ' Replaces the whole report with a single header line showing the current local date and
        ' time.
        RichTB_Esiti.Text = "  Numbersforlotto  " & My.Computer.Clock.LocalTime.ToLongDateString() & "   Ore  " & My.Computer.Clock.LocalTime.ToLongTimeString()
    End Sub

    Private Sub BtnSalvaRTB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalvaRTB.Click
        Dim SaveMyData As New SaveFileDialog
        SaveMyData.Filter = "File di testo|*.txt"
        If SaveMyData.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' StreamWriter overwrites an existing file, and WriteLine adds a trailing line break.
            Dim Scrittore As New StreamWriter(SaveMyData.FileName)
            Scrittore.WriteLine(RichTB_Esiti.Text)
            Scrittore.Close()

        End If
    End Sub



    ''' <summary>
    ''' Prints a text file the user chooses, not the box contents. The file is opened into the
    ''' shared Reader, and PrintFile_PrintPage reads and closes it page by page. If the print dialog
    ''' is cancelled, the reader is closed here instead.
    ''' </summary>
    Private Sub BtnStampaRTB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStampaRTB.Click
        Dim PrintDialog1 As New PrintDialog
        Dim OpenFileDialog2 As New OpenFileDialog()
        Dim pd As New System.Drawing.Printing.PrintDocument

        '***** Setup the printdialog *****
        With PrintDialog1
            .AllowPrintToFile = False
            .AllowSelection = True
            .AllowSomePages = False
            .Document = pd
        End With

        OpenFileDialog2.Filter = "File di testo|*.txt"
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reader = New StreamReader(OpenFileDialog2.FileName)
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                pd.PrinterSettings = PrintDialog1.PrinterSettings
                ' The handler is attached to this new PrintDocument, so it fires only for this
                ' print job.
                AddHandler pd.PrintPage, AddressOf PrintFile_PrintPage
                pd.DocumentName = IO.Path.GetFileName(OpenFileDialog2.FileName)
                pd.Print()

            Else
                Reader.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws the next lines from Reader onto one page and asks for another page while lines remain,
    ''' closing the reader after the last one.
    ''' </summary>
    Private Sub PrintFile_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'Use regular pixels for measurements
        e.Graphics.PageUnit = GraphicsUnit.Pixel
        ' Static keeps one font for all pages and later jobs instead of creating one per page.
        Static Fnt As New Font("Times New Roman", 9)
        Dim FontHeight As Single = Fnt.GetHeight(e.Graphics)
        ' Dividing the margin height by the line height gives the page capacity, rounded to Short.
        ' Since count starts at 1 and the loop stops when it reaches this value, a page holds one
        ' line fewer, for example 59 lines when the capacity is 60.
        Dim LinesPerPage As Short = e.MarginBounds.Height / FontHeight
        Dim line As String
        Dim count As Short, YPos As Short

        count = 1
        'Set the start position of the printing to the page margins
        YPos = e.MarginBounds.Top
        e.Graphics.RenderingOrigin = New System.Drawing.Point(e.MarginBounds.Left, e.MarginBounds.Top)
        'Start printing at 1 and print until the end of the page
        'Printing stops any further printing on the page is done by the printing control          
        Do
            'Read line from the file
            line = Reader.ReadLine
            'Draw the string 
            e.Graphics.DrawString(line, Fnt, Brushes.Black, e.MarginBounds.Left, YPos)
            'Increase the YPosition by the font height for the next line
            YPos += FontHeight
            count += 1
        Loop While count < LinesPerPage And Not Reader.EndOfStream
        'If more lines exist, print another page
        e.HasMorePages = Not Reader.EndOfStream

        ' The reader is closed once the file is exhausted, so each print job needs a fresh reader
        ' from BtnStampaRTB_Click.
        If (Reader.EndOfStream = True) Then
            Reader.Close()
            Reader.Dispose()
        End If

    End Sub

End Class
