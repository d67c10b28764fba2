' Event handlers and analysis routines for the main form of a lottery statistics tool. The
' statistics button refreshes shared per-number arrays and lists them in
' TabStatistiche.ListViewStat, colouring cells against fixed limits and 90-number averages. The
' Indietro and Avanti buttons step through draw dates, repeating faster while held. The Click and
' Go button writes a report of the numbers with the highest Num90StatNspia values into TB_Esiti.
' Unless CbxMetX is checked, it then runs Ultime7, which fills ArrayAmbiPU with the 30 most
' repeated pairs on the chosen wheel and reorders them by how many draws have passed since each
' last came out.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub BtnStatistica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStatistica.Click

        Dim Data = TextBoxDataEstrazione.Text
        Dim Ruota = Label3Ruota.Text

        Dim indiceConvMedio As Double = 0
        Dim indiceConvMedioX As Double
        Dim Num90StatNspiaMedia As Double = 0
        Dim Num90StatNspiaMediaX As Double
        Dim SortiN90TotaliMedia As Double = 0
        Dim SortiN90TotaliMediaX As Double


        ' These calls run on every click, even when the button is disabled, and they fill the
        ' zero-based arrays read below, where slot I - 1 holds number I.
        StatFrequenze(Ruota, Data)
        StatRitardi(Ruota, Data)
        StatNumeriSpia2(VettComb3, VettComb2, Ruota, Data)
        FunStatFreq90n100C(Ruota, Data)
        FunStatFreq90nUlt2C(Ruota, Data)
        IndiceFrequenza90n(EstrazioniContate)

        If BtnStatistica.Enabled = True Then

            ' ListViewStat is emptied first, so Items(I - 1) below points at the row just added.
            TabStatistiche.ListBoxN90.Items.Clear()
            TabStatistiche.ListViewStat.Items.Clear()
            TabStatistiche.ToolTipInfo.Active = False
            TabStatistiche.Text = " Lista Statistica dei 90 numeri,( numeri spia, Ritardi, Frequenze).     .::. by Esempio .::.     Ruota di:  " & RitornaNomeRuota(Ruota)

            ' Sums the 90 values of three arrays so the averages computed next can serve as
            ' colouring thresholds.
            For I = 1 To 90
                indiceConvMedio = indiceConvMedio + fIndiceConvenienza(I - 1)
                Num90StatNspiaMedia = Num90StatNspiaMedia + Num90StatNspia(I - 1)
                SortiN90TotaliMedia = SortiN90TotaliMedia + SortiN90Totali(I - 1)
            Next

            indiceConvMedio = indiceConvMedio / 90
            ' The high limit for the convenience index is 1.5 times its average; for example, an
            ' average of 10 gives 15.
            indiceConvMedioX = indiceConvMedio + indiceConvMedio / 2
            Num90StatNspiaMedia = Num90StatNspiaMedia / 90
            ' These two limits are the average plus the average divided by 3.47, about 1.288 times
            ' it; for example, an average of 10 gives about 12.88.
            Num90StatNspiaMediaX = Num90StatNspiaMedia + Num90StatNspiaMedia / 3.47
            SortiN90TotaliMedia = SortiN90TotaliMedia / 90
            SortiN90TotaliMediaX = SortiN90TotaliMedia + SortiN90TotaliMedia / 3.47

            For I As Integer = 1 To 90

                ' Sub-item columns are 0 number, 1 Num90StatNspia, 2 SortiN90Totali, 3
                ' Ritardi90Numeri, 4 Frequenza90Numeri, 5 Frequenza90Numeri90cicli, 6
                ' Frequenza90NumeriUlt2cicli, 7 ArrayIndiceFrequenze90n and 8 fIndiceConvenienza,
                ' the last two passed through RitornamiStringa with 5.
                Dim items As New ListViewItem(New String() {I, Num90StatNspia(I - 1), SortiN90Totali(I - 1), Ritardi90Numeri(I - 1), Frequenza90Numeri(I - 1), Frequenza90Numeri90cicli(I - 1), Frequenza90NumeriUlt2cicli(I - 1), RitornamiStringa(ArrayIndiceFrequenze90n(I - 1), 5), RitornamiStringa(fIndiceConvenienza(I - 1), 5)})

                TabStatistiche.ListViewStat.Items.Add(items)

                If Ritardi90Numeri(I - 1) > 25 Then
                    ' UseItemStyleForSubItems must be False for a sub-item BackColor to show; each
                    ' rule sets it before colouring.
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(3).BackColor = Color.Yellow
                End If
                If ArrayIndiceFrequenze90n(I - 1) >= 1.25 Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(7).BackColor = Color.YellowGreen
                End If
                ' This runs after the 1.25 rule, so a value of 1.8 ends Salmon rather than
                ' YellowGreen; keep this order when adding bands.
                If ArrayIndiceFrequenze90n(I - 1) >= 1.75 Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(7).BackColor = Color.Salmon
                End If

                ' And binds tighter than Or, so this reads as (delay >= 23 and index >= 1.21) or
                ' index > 1.75.
                If Ritardi90Numeri(I - 1) >= 23 And ArrayIndiceFrequenze90n(I - 1) >= 1.21 _
                    Or ArrayIndiceFrequenze90n(I - 1) > 1.75 Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(0).BackColor = Color.YellowGreen
                End If

                ' Several rules write sub-item 0, and the last one that matches sets the final
                ' colour, so reordering them changes the result.
                If ArrayIndiceFrequenze90n(I - 1) >= 1.29 And Frequenza90Numeri(I - 1) > 0 Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(0).BackColor = Color.YellowGreen
                End If

                If ArrayIndiceFrequenze90n(I - 1) > 1.47 And Frequenza90Numeri(I - 1) = 0 And Ritardi90Numeri(I - 1) >= 12 Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(0).BackColor = Color.Turquoise
                End If

                If ArrayIndiceFrequenze90n(I - 1) > 1.1 And Frequenza90Numeri(I - 1) = 0 And Ritardi90Numeri(I - 1) >= 30 Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(0).BackColor = Color.Turquoise
                End If

                If ArrayIndiceFrequenze90n(I - 1) < 0 Or Ritardi90Numeri(I - 1) >= 40 Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(0).BackColor = Color.SpringGreen
                End If

                If fIndiceConvenienza(I - 1) > indiceConvMedio Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(8).BackColor = Color.YellowGreen
                End If

                ' Salmon here needs at least 1.5 times the average and overrides the YellowGreen
                ' set just above for values over the plain average.
                If fIndiceConvenienza(I - 1) >= indiceConvMedioX Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(8).BackColor = Color.Salmon
                End If

                If Num90StatNspia(I - 1) >= Num90StatNspiaMediaX Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(1).BackColor = Color.Pink
                End If

                If SortiN90Totali(I - 1) >= SortiN90TotaliMediaX Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(2).BackColor = Color.Pink
                End If

                If Frequenza90NumeriUlt2cicli(I - 1) > 3 Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(6).BackColor = Color.Pink
                End If

                If Frequenza90Numeri(I - 1) > 1 Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(4).BackColor = Color.Pink
                End If

                If Frequenza90Numeri90cicli(I - 1) > 105 Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(5).BackColor = Color.Pink
                End If

                ' Over 115 gives Orange, which replaces the Pink from the over-105 rule; the
                ' frequency column follows the same pattern with Pink over 1 and YellowGreen over
                ' 2.
                If Frequenza90Numeri90cicli(I - 1) > 115 Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(5).BackColor = Color.Orange
                End If

                If Frequenza90Numeri(I - 1) > 2 Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(4).BackColor = Color.YellowGreen
                End If

                ' Reads back the colour given to sub-item 8, so this must stay after the
                ' convenience rules; it overrides every earlier colour on sub-item 0.
                If TabStatistiche.ListViewStat.Items(I - 1).SubItems(8).BackColor = Color.Salmon Then
                    TabStatistiche.ListViewStat.Items(I - 1).UseItemStyleForSubItems = False
                    TabStatistiche.ListViewStat.Items(I - 1).SubItems(0).BackColor = Color.Yellow
                End If

            Next
            TabStatistiche.ListViewStat.Visible = True
            TabStatistiche.Show()
        End If


    End Sub

    Private Sub BtnIndietro_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnIndietro.MouseDown
        ' The first Tick comes 1500 ms after the press; the click itself already stepped once
        ' through DBindietro.
        TimerDataI.Interval = 1500
        TimerDataI.Enabled = True

        ' Only this first step on press runs InizializzaV and AzzeraArchivioVirtuale; the repeated
        ' steps from the timer call DBindietro alone.
        DBindietro()
        InizializzaV()
        AzzeraArchivioVirtuale()

    End Sub

    Private Sub BtnIndietro_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnIndietro.MouseUp
        TimerDataI.Enabled = False
        Application.DoEvents()
    End Sub

    Private Sub BtnIndietro_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnIndietro.MouseMove
        ' Stops repeating once the pointer is dragged outside the button, even though it is still
        ' pressed.
        If e.X < 0 Or e.Y < 0 Or e.X > BtnIndietro.Width Or e.Y > BtnIndietro.Height Then
            TimerDataI.Enabled = False
        End If
        Application.DoEvents()
    End Sub

    Private Sub BtnAvanti_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnAvanti.MouseDown
        TimerDataA.Interval = 1500
        TimerDataA.Enabled = True

        DBavanti()
        InizializzaV()
        AzzeraArchivioVirtuale()
    End Sub

    Private Sub BtnAvanti_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnAvanti.MouseUp
        TimerDataA.Enabled = False
        Application.DoEvents()
    End Sub

    Private Sub BtnAvanti_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnAvanti.MouseMove
        If e.X < 0 Or e.Y < 0 Or e.X > BtnAvanti.Width Or e.Y > BtnAvanti.Height Then
            TimerDataA.Enabled = False
        End If
        Application.DoEvents()
    End Sub

    Private Sub TimerDataI_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerDataI.Tick
        ' Each tick cuts the delay by 100 ms until it reaches 500: 1500, 1400, and so on down to
        ' 600, then 500, which stays.
        If TimerDataI.Interval > 500 Then
            TimerDataI.Interval -= 100
        End If
        DBindietro()
    End Sub

    Private Sub TimerDataA_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerDataA.Tick
        ' Same speed-up as the Indietro timer: 1500 ms down to a floor of 500 ms in steps of 100.
        If TimerDataA.Interval > 500 Then
            TimerDataA.Interval -= 100
        End If
        DBavanti()
    End Sub

    Private Sub BtnPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPro.Click
        ' Pro and Click and Go show opposite controls: one shows Panelx, the other GroupBox1.
        GroupBox1.Visible = False
        Panelx.Visible = True
        TLabelStato.Text = " Stato:  Attivato - Pro "
    End Sub

    Private Sub BtnCG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCG.Click
        GroupBox1.Visible = True
        Panelx.Visible = False
        TLabelStato.Text = " Stato:  Attivato - Click and Go "
    End Sub

    ''' <summary>
    ''' FunAmbiFreqPiùInRitardoRuota reads ArrayAmbiPU as filled by FunTrovaAmbiFreqRuota, so the
    ''' first two calls must keep this order; DoEvents lets the form repaint between the steps.
    ''' </summary>
    Friend Sub Ultime7(ByVal Ruota As String, ByVal DataEstraz As String)
        FunTrovaAmbiFreqRuota(Ruota, DataEstraz)
        Application.DoEvents()
        FunAmbiFreqPiùInRitardoRuota(Ruota, DataEstraz)
        Application.DoEvents()
        FunAmbiProbabiliRuota(Ruota, DataEstraz)
        Application.DoEvents()
    End Sub

    Private Sub BtnAvvioCG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAvvioCG.Click


        Dim Data = TextBoxDataEstrazione.Text
        Dim Ruota = Label3Ruota.Text


        Mtdo = "Click and Go"

        ' The dictionary is set up only when it holds fewer than 90 entries, so later runs reuse
        ' it.
        If DictNspiaTot7es.Count < 90 Then InizializzaDictionary()

        '''' attiviamo sub per statistica numeri spia di Archivio reale

        StatNumeriSpia(VettComb3, Ruota, Data)
        Application.DoEvents()

        '''' attiviamo sub per Archivio virtuale e statistica numeri spia aggiornata a dati effettivi
        StatNumeriSpia2(VettComb3, VettComb2, Ruota, Data)


        lstNumScelti2.Clear()


        Dim NomeRuota = RitornaNomeRuota(Ruota)


        Dim indxMaxNum, maxNum, contaBox, TutNumSpiaVirt As Integer
        indxMaxNum = 0 : maxNum = 0 : contaBox = 0


        TB_Esiti.Text &= vbCrLf & vbCrLf
        TB_Esiti.Text = "          Programma Numbers_for_Lotto_" & NumeroVersione & " per il gioco del Lotto, by Esempio "
        TB_Esiti.Text &= vbCrLf
        TB_Esiti.Text &= vbCrLf
        TB_Esiti.Text &= vbCrLf
        TB_Esiti.Text = TB_Esiti.Text & "  Oggi in data : " & My.Computer.Clock.LocalTime.ToLongDateString & "  alle Ore  " & My.Computer.Clock.LocalTime.ToLongTimeString()

        TB_Esiti.Text &= vbCrLf
        TB_Esiti.Text &= vbCrLf

        TB_Esiti.Text &= "  Per la Ruota di________ " & NomeRuota & " ___________ "
        TB_Esiti.Text &= vbCrLf
        TB_Esiti.Text &= vbCrLf
        TB_Esiti.Text &= "  Dall'ultima estrazione del____  " & Data & " ____"
        TB_Esiti.Text &= vbCrLf
        TB_Esiti.Text &= vbCrLf
        TB_Esiti.Text &= "  Ricerca in base alla statistica dei numeri spia, ecco una lunghetta dei primi " & NupdowNum.Value & " numeri :"
        TB_Esiti.Text &= vbCrLf
        TB_Esiti.Text &= vbCrLf

        ' The early exit comes after both StatNumeriSpia calls and the header text, but before
        ' Disabilita, so no Abilita call is needed on this path.
        If Data = "Anno/Mese/Giorno" Or NomeRuota = "" Then
            TB_Esiti.Text &= " Non hai ancora scelto la Ruota !  ========>>>>>>> "
            Exit Sub
        End If
        ' Picks up to NupdowNum.Value numbers, each time the one with the largest Num90StatNspia
        ' value not yet in lstNumScelti2.
        For I = 1 To CInt(NupdowNum.Value)
            indxMaxNum = 0
            maxNum = 0
            contaBox = 0

            ' contaBox runs from 1, so it equals the lottery number of the current slot.
            For Each NumSpia In Num90StatNspia

                TutNumSpiaVirt = NumSpia
                contaBox += 1

                ' The test is strictly greater than a start of 0, so numbers with a zero value are
                ' never chosen, and ties go to the lowest number; for example, values 4, 7, 7 for
                ' numbers 1 to 3 choose 2, then 3, then 1.
                If TutNumSpiaVirt > maxNum And lstNumScelti2.Contains(contaBox) = False Then
                    maxNum = TutNumSpiaVirt
                    indxMaxNum = contaBox
                End If
            Next


            ' When no positive value is left, nothing is added, so the list can hold fewer numbers
            ' than requested.
            If indxMaxNum > 0 Then
                lstNumScelti2.Add(indxMaxNum)
                TB_Esiti.Text = TB_Esiti.Text & "  " & CInt(indxMaxNum)

            End If

            ' Starts a new paragraph after every fifth number, up to the 45th.
            If I = 5 Or I = 10 Or I = 15 Or I = 20 Or I = 25 Or I = 30 Or I = 35 Or I = 40 Or I = 45 Then
                TB_Esiti.Text &= vbCrLf
                TB_Esiti.Text &= vbCrLf
            End If

        Next
        TB_Esiti.Text &= vbCrLf
        Application.DoEvents()

        ' Disabilita and Abilita take the clicked button's text and bracket the rest of the run.
        Disabilita(sender.text, "")
        Application.DoEvents()
        If CbxMetX.Checked = False Then Ultime7(Ruota, Data)
        Application.DoEvents()

        If ArrayCinqPU2(0) <> "" Then
            TB_Esiti.Text &= vbCrLf
            TB_Esiti.Text &= vbCrLf
            TB_Esiti.Text = TB_Esiti.Text & "  LeMigliori cinquine: " & vbCrLf & vbCrLf
            For Each arr In ArrayCinqPU2
                If arr IsNot Nothing Then TB_Esiti.Text = TB_Esiti.Text & "     " & arr & vbCrLf & vbCrLf
            Next
        End If


        'visualizza i migliori numeri
        If VirtNum90StatNspia(0) <> 0 Then
            ' The extra blank lines are added only when the five-number section above was skipped,
            ' so the sections stay apart either way.
            If ArrayCinqPU2(0) = "" Then
                TB_Esiti.Text &= vbCrLf
                TB_Esiti.Text &= vbCrLf
            End If
            VisualizzaMiglioriN(VirtNum90StatNspia)
        End If

        BtnRisultati.Visible = True
        BtnMetodoX.Visible = False
        BtnAvvioCG.BackColor = Color.DarkGray

        Abilita(sender.text, "")

    End Sub

    Public Sub FunTrovaAmbiFreqRuota(ByVal Ruota As Object, ByVal DataEstraz As Object)

        ' With an empty archive the method returns and ArrayAmbiPU keeps its previous contents.
        If RuoteArchivio.Count = 0 Then
            Exit Sub
        End If

        Dim cont, I, j, k, l, cont0 As Integer

        Dim EstrStr, RuotaX, AmbX2 As String

        Dim arr() As Integer

        cont0 = 0

        LstBoxAmbi.Clear()

        cont = 0

        ' Records the last index whose wheel and date both match; with no match cont0 stays 0 and
        ' only the first record is scanned.
        For Each ruot In RuoteArchivio
            cont = cont + 1
            If ruot = Ruota And DataEstraz = DataArchivio(cont - 1) Then
                cont0 = cont - 1
            End If
        Next


        ProgressBar1.Maximum = cont0

        ReDim arr(4)

        For i = 0 To cont0
            If RuoteArchivio(i) = Ruota Then
                arr(0) = PrimoEstr(i)
                arr(1) = SecondoEstr(i)
                arr(2) = TerzoEstr(i)
                arr(3) = QuartoEstr(i)
                arr(4) = QuintoEstr(i)
                VSort(arr, 5)
                ' The nested loops form all 10 pairs of the five numbers (4 + 3 + 2 + 1), taking
                ' each pair in the order arr(k), arr(j).
                For k = 0 To 3
                    For j = k + 1 To 4

                        EstrStr = "" ' forza EstrStr a Nessunvalore

                        Dim StrArray(4) As String
                        StrArray(0) = EstrStr
                        StrArray(1) = " "
                        StrArray(2) = arr(k)
                        StrArray(3) = " "
                        StrArray(4) = arr(j)

                        ' Each pair string begins with a space: 7 and 45 give " 7 45".
                        ' FunAmbiFreqPiùInRitardoRuota builds its strings the same way and
                        ' compares them to these exactly.
                        EstrStr = String.Concat(StrArray)

                        LstBoxAmbi.Add(EstrStr)
                    Next
                Next
            End If

            ProgressBar1.Value = i

        Next

        ' Sorting puts equal pair strings next to each other, so the runs counted below match the
        ' number of times each pair occurred.
        LstBoxAmbi.Sort()

        RuotaX = "" '
        AmbX2 = "" '

        l = 0 ' Integer
        k = 30
        I = 0
        cont0 = 0 ' Integer

        ' Thirty rounds, each storing the most repeated remaining pair in ArrayAmbiPU(I - 1); k
        ' only drives the countdown shown in LblCount.
        Do
            ProgressBar1.Maximum = LstBoxAmbi.Count - 2
            LblCount.Text = CStr(k)
            Application.DoEvents()
            I += 1
            cont0 = 0 ' forza cont a 0
            l = 0 ' forza l a 0
            For j = 0 To LstBoxAmbi.Count - 2
                RuotaX = LstBoxAmbi(j)
                ' l counts adjacent equal pairs, so a string found 4 times reaches l = 3; on ties
                ' the strict test keeps the earlier string in sorted order. Blanked strings are
                ' skipped so they never form a run.
                If RuotaX <> "" And RuotaX = LstBoxAmbi(j + 1) Then
                    l += 1
                Else
                    l = 0
                End If
                If l > cont0 Then
                    cont0 = l
                    ' If no string repeats in a round, this slot is not written and keeps its
                    ' previous content.
                    ArrayAmbiPU(I - 1) = RuotaX
                    AmbX2 = RuotaX
                End If

                ProgressBar1.Value = j

            Next

            Select Case I ' Controllo 
                Case > 0
                    ' Blanks every copy of the pair just chosen so the next round finds the next
                    ' most repeated one.
                    For j = 0 To LstBoxAmbi.Count - 1
                        If LstBoxAmbi(j) = AmbX2 Then LstBoxAmbi(j) = ""
                    Next

            End Select

            k -= 1

        Loop Until I >= 30

        LblCount.Text = ""


    End Sub

    Public Sub FunAmbiFreqPiùInRitardoRuota(ByVal Ruota As Object, ByVal DataEstraz As Object)
        If RuoteArchivio.Count = 0 Then
            Exit Sub
        End If
        Dim cont, I, j, k, cont0, PosAmb As Integer

        Dim EstrStr, isMax As String

        Dim arr() As Integer

        Dim trovato As Boolean

        ' Delays are reset first because each is built by counting from zero over the scan below.
        For j = 0 To ArrayAmbiPURitardi.Length - 1
            ArrayAmbiPURitardi(j) = 0
        Next

        cont0 = 0 ' CInt
        cont = 0


        EstrStr = ""
        For Each ruot In RuoteArchivio
            cont = cont + 1

            If ruot = Ruota And DataEstraz = DataArchivio(cont - 1) Then
                cont0 = cont - 1
            End If
        Next


        ProgressBar1.Maximum = cont0

        ReDim arr(4)

        ' For each tracked pair, every draw on the chosen wheel either resets its count to 0 when
        ' the pair occurs or adds 1, so the final count is the number of wheel draws since it last
        ' came out, up to and including the chosen date.
        For I = 0 To cont0

            If RuoteArchivio(I) = Ruota Then
                arr(0) = CInt(PrimoEstr(I))
                arr(1) = CInt(SecondoEstr(I))
                arr(2) = CInt(TerzoEstr(I))
                arr(3) = CInt(QuartoEstr(I))
                arr(4) = CInt(QuintoEstr(I))
                VSort(arr, 5)
                For PosAmb = 0 To ArrayAmbiPU.Length - 1
                    trovato = False
                    For j = 0 To 3
                        For k = j + 1 To 4
                            EstrStr = "" ' forza EstrStr a Nessun valore
                            Dim StrArray(4) As String
                            StrArray(0) = EstrStr
                            StrArray(1) = " "
                            StrArray(2) = arr(j)
                            StrArray(3) = " "
                            StrArray(4) = arr(k)

                            EstrStr = String.Concat(StrArray)

                            ' Matches only when the string equals an ArrayAmbiPU entry exactly, in
                            ' the same spacing and order produced in FunTrovaAmbiFreqRuota.
                            If EstrStr = ArrayAmbiPU(PosAmb) Then
                                ArrayAmbiPURitardi(PosAmb) = 0
                                trovato = True
                            End If

                        Next
                    Next
                    If Not trovato Then ArrayAmbiPURitardi(PosAmb) += 1
                Next
            End If
            ProgressBar1.Value = I

        Next

        ProgressBar1.Maximum = ArrayAmbiPURitardi.Length - 2

        ' Exchange sort into descending order of delay; ArrayAmbiPU is swapped together with
        ' ArrayAmbiPURitardi so each pair keeps its own count, so that delays 2, 5, 0 become 5, 2,
        ' 0.
        For I = 0 To ArrayAmbiPURitardi.Length - 2 ' Integer
            For j = I + 1 To ArrayAmbiPURitardi.Length - 1
                If ArrayAmbiPURitardi(I) < ArrayAmbiPURitardi(j) Then
                    k = ArrayAmbiPURitardi(I)
                    ArrayAmbiPURitardi(I) = ArrayAmbiPURitardi(j)
                    ArrayAmbiPURitardi(j) = k

                    isMax = ArrayAmbiPU(I)
                    ArrayAmbiPU(I) = ArrayAmbiPU(j)
                    ArrayAmbiPU(j) = isMax
                End If
            Next
            ProgressBar1.Value = I
        Next



    End Sub


End Class
