''' <summary>
''' Shared helpers that read and write the main form's state. They score and select the numbers 1 to
''' 90 from statistics arrays that Form1 fills, step the shown draw date back or forward, and report
''' later hits of chosen numbers. They also fetch the five numbers of one wheel on a date and switch
''' buttons and labels. The archive is held in Form1 as parallel lists (DataArchivio, RuoteArchivio,
''' and PrimoEstr to QuintoEstr), where one index pairs a date with a wheel and its five numbers, so
''' one date can appear at several indices. StatisticheNscelti runs Form1's statistics routines
''' itself before reading their arrays, while FunSpecialeStatistica reads those arrays as they
''' stand, so they must already be filled.
''' </summary>
Module ModuloFunzioni_e_Procedure
    'Module che contiene funzioni, procedure per generali utilizzi delle finestre del programma

    Friend Sub FunSpecialeStatistica(ByRef Num90Stat() As Long)

        Dim Lista90N1 As Double 'Valorizzazione Ruota
        Dim Lista90N2 As Double 'Valorizzazione Ruote
        Dim Lista90N3 As Double 'Valorizzazione Indice di frequenza della verticale locale
        Dim Lista90N4 As Double 'Se il numero è uscito almeno 1 volta negli ultimi 90 cicli.
        Dim Lista90N5 As Double 'Se il numero è uscito in una delle ultime 2 estrazioni. Max 3 cicli

        ' w runs from 0 to 89, one slot for each number 1 to 90, so every Form1 array read below
        ' needs at least 90 elements.
        Dim w As Integer = 0

        Do
            ' Num90Stat holds Long values, so dividing by 1000 gives a Double that keeps the
            ' fraction.
            Lista90N1 = Num90Stat(w) / 1000 '---> Da X capitali
            Lista90N2 = Form1.ArrayIndiceFrequenze90n(w) '---> da 0,89 a 2,03. Max 2 capitali
            Lista90N3 = Form1.fIndiceConvenienza(w) / 1.3
            Lista90N4 = Form1.Frequenza90Numeri90cicli(w) '----> X capitale
            ' Adding 1 turns a count of 0 into a factor of 1, so this term never zeroes the
            ' product; a count of 2 gives a factor of 3.
            Lista90N5 = Form1.Frequenza90NumeriUlt2cicli(w) + 1 '----> Max 3 capitali

            ' Example: 50000/1000 = 50, ×1.5 ×(1.3/1.3) ×4 ×1 = 300, /10 = 30. Small products
            ' therefore drop to 0 once stored.
            Lista90N1 *= Lista90N2 * (Lista90N3) * Lista90N4 * Lista90N5 / 10

            ' Storing the Double into the Long element rounds it to the nearest whole number, ties
            ' to even, and the new value lands directly in the caller's array.
            Num90Stat(w) = Lista90N1
            w += 1
        Loop Until w > 89

    End Sub

    ''' <summary>
    ''' Turns a percentage into thousandths: 25 gives 25*1000/100 = 250. The product is computed as
    ''' Integer, so a Perc above 2147483 raises OverflowException; the division yields a Double that
    ''' is rounded when stored.
    ''' </summary>
    Friend Function RitornaPercentuale(ByVal Perc As Integer) As Integer

        Dim Risultato As Integer
        Dim Amplia As Integer = 1000
        Risultato = Perc * Amplia / 100

        Return Risultato

    End Function

    ''' <summary>
    ''' Returns the first leng characters of meStr, or all of it when it is shorter: ("ABCDEF", 3)
    ''' gives "ABC" and ("AB", 3) gives "AB". Leaving leng out makes it 0, so no characters are
    ''' returned; a negative leng makes Substring throw.
    ''' </summary>
    Friend Function RitornamiStringa(ByVal meStr As String, Optional ByVal leng As Integer = Nothing) As String

        Dim mLen As Object
        Dim mStr As String

        If meStr.Length < leng Then
            mLen = meStr.Length
        Else
            mLen = leng
        End If

        mStr = meStr.Substring(0, mLen)
        Return mStr

    End Function

    ''' <summary>
    ''' Switches off the main form's action buttons. BtnPro is left untouched when its trimmed
    ''' caption equals NChiam, so a caller can keep its own button usable, and passing "Non_me" as
    ''' NChiam2 leaves BtnLeMigliori untouched.
    ''' </summary>
    Friend Sub Disabilita(ByVal NChiam As String, Optional NChiam2 As String = "") 'NChiam2 = Non_me

        'Deve Verificare se è diverso dalla funzione chiamante
        If Form1.BtnPro.Text.Trim <> NChiam Then
            Form1.BtnPro.Enabled = False
        End If

        Form1.BtnAvvioCG.Enabled = False
        Form1.BtnAmbiTutte.Enabled = False

        If NChiam2.Trim <> "Non_me" Then
            Form1.BtnLeMigliori.Enabled = False
        End If

        Form1.BtnSimula.Enabled = False
        Form1.BtnMetodoX.Enabled = False
        Form1.BtnCancellaRTB.Enabled = False
        Form1.Btn7e.Enabled = False
    End Sub

    ''' <summary>
    ''' Reverses Disabilita: every listed button is enabled except BtnPro when its trimmed caption
    ''' equals NChiam, and BtnLeMigliori is enabled whatever NChiam2 holds.
    ''' </summary>
    Friend Sub Abilita(ByVal NChiam As String, Optional NChiam2 As String = "")

        If Form1.BtnPro.Text.Trim <> NChiam Then
            Form1.BtnPro.Enabled = True
        End If

        Form1.BtnAvvioCG.Enabled = True
        Form1.BtnAmbiTutte.Enabled = True
        Form1.BtnLeMigliori.Enabled = True
        Form1.BtnSimula.Enabled = True
        Form1.BtnMetodoX.Enabled = True
        Form1.BtnCancellaRTB.Enabled = True
        Form1.Btn7e.Enabled = True


    End Sub


    ''' <summary>
    ''' Moves the shown date to the previous draw date. The first loop finds the highest index
    ''' holding the current date; index 0 is never tested, so a date found only there, or not found
    ''' at all, ends the call.
    ''' </summary>
    Friend Sub DBindietro()
        Dim DtaEstr As String = Form1.TextBoxDataEstrazione.Text
        Dim vPosta As Integer = 0

        For K = Form1.DataArchivio.Count - 1 To 1 Step -1
            If DtaEstr = Form1.DataArchivio.Item(K) Then
                vPosta = K
                Exit For '-----> Dalla data di tale giorno, trova la penultima estrazione da questa in giù cioè a ritroso
            End If
        Next

        If vPosta = 0 Then
            Exit Sub
        End If


        ' Walks down past the other entries of the same date to the nearest different one. If
        ' indices 11 to 21 hold the current date and index 10 an earlier one, vPosta goes from 21
        ' to 10. With no earlier date down to index 1, vPosta keeps the matched index.
        For K = vPosta To 1 Step -1

            If DtaEstr <> Form1.DataArchivio.Item(K) Then
                vPosta = K
                Exit For '-----> Adesso la Data precedente me l'ha trovata senza ripetere la penultima estrazione che va saltata
            End If

        Next

        Form1.InserisciData(vPosta)

    End Sub

    ''' <summary>
    ''' Moves the shown date to the next draw date, finding the current date the same way DBindietro
    ''' does.
    ''' </summary>
    Friend Sub DBavanti()
        Dim DtaEstr As String = Form1.TextBoxDataEstrazione.Text
        Dim vPosta As Integer = 0

        For K = Form1.DataArchivio.Count - 1 To 1 Step -1
            If DtaEstr = Form1.DataArchivio.Item(K) Then
                vPosta = K
                Exit For '-----> Dalla data di tale giorno, trova la prima estrazione successiva a ritroso
            End If
        Next

        If vPosta = 0 Then
            Exit Sub
        End If

        ' The match is the highest index of the current date, so this loop stops at the index
        ' right after it; when the current date is the last entry, vPosta keeps the matched index.
        For K = vPosta To Form1.DataArchivio.Count - 1

            If DtaEstr <> Form1.DataArchivio.Item(K) Then
                vPosta = K
                Exit For
            End If
        Next

        Form1.InserisciData(vPosta)

    End Sub

    ''' <summary>
    ''' Refreshes Form1's statistics for the wheel and date, then returns, in ascending order, every
    ''' number 1 to 90 that meets at least one rule below, each listed once. The list is empty when
    ''' no number qualifies. When given, vRuota replaces Form1.VettComb3 as the input to
    ''' StatNumeriSpia.
    ''' </summary>
    Friend Function StatisticheNscelti(ByVal Ruota As String, ByVal DataEstraz As String, Optional vRuota As Integer() = Nothing) As List(Of Integer)

        Dim ListaEstrat As New List(Of Integer)
        Dim VdefF As Double = 0
        Dim IncideConv As Double = 0

        ' The frequency, delay, frequency-index and convenience arrays tested below are read only
        ' after these calls refill them.
        Form1.StatFrequenze(Ruota, DataEstraz)
        Form1.StatRitardi(Ruota, DataEstraz)

        If vRuota Is Nothing Then
            Form1.StatNumeriSpia(Form1.VettComb3, Ruota, DataEstraz)
        Else
            Form1.StatNumeriSpia(vRuota, Ruota, DataEstraz)

        End If

        Form1.FunStatFreq90n100C(Ruota, DataEstraz)
        Form1.FunStatFreq90nUlt2C(Ruota, DataEstraz)
        Form1.IndiceFrequenza90n(Form1.EstrazioniContate)
        For nV = 1 To 90
            VdefF += Form1.fIndiceConvenienza(nV - 1)
        Next

        VdefF /= 90
        ' IncideConv is 1.5 times the mean convenience index, so a mean of 2 sets the threshold at
        ' 3.
        IncideConv = VdefF + VdefF / 2

        'Adesso ho le stat per Ruota e Data Input, vado al nocciolo della questione
        For K = 1 To 90

            ' And binds tighter than Or, so this reads as (delay at least 23 and frequency index
            ' at least 1.21) or frequency index above 1.75; And and Or evaluate both sides.
            If Form1.Ritardi90Numeri(K - 1) >= 23 And Form1.ArrayIndiceFrequenze90n(K - 1) >= 1.21 Or Form1.ArrayIndiceFrequenze90n(K - 1) > 1.75 Then
                If Not ListaEstrat.Contains(K) Then
                    ListaEstrat.Add(K)
                End If
            End If

            If Form1.ArrayIndiceFrequenze90n(K - 1) >= 1.29 And Form1.Frequenza90Numeri(K - 1) > 0 Then
                If Not ListaEstrat.Contains(K) Then
                    ListaEstrat.Add(K)
                End If
            End If
            '01/07/2015
            If Form1.ArrayIndiceFrequenze90n(K - 1) > 1.47 And Form1.Frequenza90Numeri(K - 1) = 0 And Form1.Ritardi90Numeri(K - 1) >= 12 Then
                If Not ListaEstrat.Contains(K) Then
                    ListaEstrat.Add(K)
                End If
            End If
            '22/06/2015 incide sul buon risultato delle categorie che analizzo a dicembre. Consigliato
            If Form1.ArrayIndiceFrequenze90n(K - 1) > 1.1 And Form1.Frequenza90Numeri(K - 1) = 0 And Form1.Ritardi90Numeri(K - 1) >= 30 Then
                If Not ListaEstrat.Contains(K) Then
                    ListaEstrat.Add(K)
                End If
            End If
            '19/06/2015---25/04/2015
            If Form1.ArrayIndiceFrequenze90n(K - 1) < 0 Or Form1.Ritardi90Numeri(K - 1) >= 40 Then
                If Not ListaEstrat.Contains(K) Then
                    ListaEstrat.Add(K)
                End If
            End If

            ' Uses the same duplicate guard as the other rules, written inline.
            If Form1.fIndiceConvenienza(K - 1) >= IncideConv And Not ListaEstrat.Contains(K) Then
                ListaEstrat.Add(K)
            End If

            ' More than three appearances over the last two cycles qualifies a number.
            If Form1.Frequenza90NumeriUlt2cicli(K - 1) > 3 Then
                If Not ListaEstrat.Contains(K) Then
                    ListaEstrat.Add(K)
                End If
            End If

        Next

        Return ListaEstrat

    End Function

    ''' <summary>
    ''' Appends to the Appunti notes, for each wheel checked, the draws of that wheel after Data, up
    ''' to NumEstraz of them, in which at least two of the five numbers are among the first Ncount
    ''' items of lstMetodoX. New text is added after whatever the notes already hold.
    ''' </summary>
    Public Sub ContaRisultati2(ByVal Mtd As String, ByVal Ruota As String, ByVal Data As String, ByVal Ncount As Integer, ByVal lstMetodoX As List(Of Integer), Optional ByVal Tutte As Boolean = True)
        'Manca la data di partenza alla quale ho mandato la data, qual'era la data di riferimento
        'A quale data sottoporsi per avere ehm.. i risultati, o l'evidenza di quante volte S'ESCE qualcosa tra i numeri da me inviati scelti da un'estrazione 
        'estratta in una data antecedente alla serie di estrazioni utili0

        Dim Rutemp As String = Form1.RitornaNomeRuota(Ruota)
        ' The spinner's Decimal value is converted to Int32 and narrowed to Short on assignment.
        Dim NumEstraz As Short = Convert.ToInt32(Form1.NupdowEstr.Value) '------->  In Base al num estraz, capire nella funzione cosa fare visto che devo vedere che è uscito tra gli estratti

        Dim cont As Short
        Dim IndexCont As Short
        Dim PosRuota As Short
        Dim Evidenz As String

        Dim EsitoOK As Short
        Dim vRuote(4) As Short
        Dim Vcont() As String

        IndexCont = -1
        PosRuota = -1
        Dim OKstamp As Short = 0
        Dim RuoteNome As String = Mtd

        ReDim Vcont(-1)

        If Tutte Then
            ' With Tutte set, all eleven wheel codes are checked; otherwise only Ruota is.
            Vcont = New String() {"BA", "CA", "FI", "GE", "MI", "NA", "PA", "RM", "TO", "VE", "RN"}
        Else
            Vcont = New String() {Ruota}
        End If

        Appunti.Show()
        With Appunti.TextBoxNotes
            .Text &= vbCrLf & vbCrLf
            .Text &= "                                Elenco risultati " & RuoteNome & ",  conteggio dei punti realizzati. "
            .Text &= vbCrLf
            .Text &= "                                ------------------------------------------------------------------------------------"
            .Text &= vbCrLf & vbCrLf & vbCrLf
            .Text &= "           Dalla Ruota di - " & Rutemp & " - e dalla data del - " & Data & "  by Ultimo. "
            .Text &= vbCrLf & vbCrLf & vbCrLf
            .Text &= "         Numeri selezionati da verificare = " & Ncount & "   per  " & NumEstraz & "  estrazioni consecutive. "
            .Text &= vbCrLf & vbCrLf
            .ForeColor = Color.Blue
        End With

        For Each RuotaCnt In Vcont '---> Per ogni ruota cerca ogni combinazione successiva con i numeri scelti dal metodo

            ' Both counters restart for each wheel, so every wheel is scanned from index 0 of the
            ' archive.
            IndexCont = -1
            PosRuota = -1

            For Each DataTemp In Form1.DataArchivio

                'Inizio a cercare la Data dalla quale partire a vederci chiaro.
                If DataTemp <> Data And PosRuota = -1 Then
                    Continue For
                End If

                For Each Ruotatemp In Form1.RuoteArchivio

                    IndexCont += 1

                    ' PosRuota becomes 0 at this wheel's entry on Data and then rises by 1 at each
                    ' later entry of the same wheel. The entry on Data is never scored, because
                    ' scoring needs PosRuota above 0. With NumEstraz set to 3, the next three
                    ' draws of the wheel get positions 1 to 3.
                    If Ruotatemp = RuotaCnt And Data = Form1.DataArchivio.Item(IndexCont) Then '######  AGGIUNTO IL 20 GIUGNO 2012  ######

                        PosRuota += 1

                    ElseIf Ruotatemp = RuotaCnt And PosRuota >= 0 Then

                        PosRuota += 1

                    End If

                    If PosRuota > 0 And Ruotatemp = RuotaCnt Then
                        vRuote(0) = CInt(Form1.PrimoEstr.Item(IndexCont))
                        vRuote(1) = CInt(Form1.SecondoEstr.Item(IndexCont))
                        vRuote(2) = CInt(Form1.TerzoEstr.Item(IndexCont))
                        vRuote(3) = CInt(Form1.QuartoEstr.Item(IndexCont))
                        vRuote(4) = CInt(Form1.QuintoEstr.Item(IndexCont))

                        Evidenz = ""
                        EsitoOK = 0
                        cont = 0
                        ' Each drawn number is compared with every one of the first Ncount list
                        ' items, so a value repeated in the list counts more than once; an Ncount
                        ' larger than the list throws.
                        Do
                            For i As Short = 0 To Ncount - 1

                                If vRuote(cont) = lstMetodoX.Item(i) Then

                                    EsitoOK += 1
                                    Evidenz &= " " & vRuote(cont)

                                End If
                            Next

                            cont += 1

                        Loop Until cont > 4

                        ' Two or more hits are reported: a draw of 5 12 33 47 80 against a list
                        ' holding 12 and 80 gives EsitoOK 2 and Evidenz " 12 80".
                        If EsitoOK > 1 Then

                            With Appunti.TextBoxNotes
                                .Text &= vbCrLf
                                .Text &= " Esito della  " & PosRuota & "^ estrazione, del " & Form1.DataArchivio.Item(IndexCont) & ",  numeri usciti = " & EsitoOK & "  ( " & Evidenz & " )"
                                .Text &= vbCrLf
                                .Text &= "   " & PosRuota & ") Numeri e Ruota dell'estrazione: (" & Ruotatemp & " " & vRuote(0) & " " & vRuote(1) & " " & vRuote(2) & " " & vRuote(3) & " " & vRuote(4) & ")"
                                .Text &= vbCrLf
                            End With

                            OKstamp += 1

                        End If

                    End If

                    ' Stops once the NumEstraz-th later draw of this wheel has been handled or the
                    ' archive ends; the label below then leaves the outer loop as well.
                    If PosRuota = NumEstraz Or IndexCont = Form1.RuoteArchivio.Count - 1 Then

                        GoTo Codainteressata

                    End If

                Next

Codainteressata:

                If PosRuota = NumEstraz Or IndexCont = Form1.RuoteArchivio.Count - 1 Then
                    Exit For
                End If

            Next

        Next


        ' OKstamp counts the reported draws across all wheels, so this message appears only when
        ' none were found.
        If OKstamp = 0 Then

            With Appunti.TextBoxNotes

                .Text &= vbCrLf & vbCrLf
                .Text &= "  Non ci sono stati risultati utili, o non ci sono estrazioni successive... "
                .Text &= vbCrLf

            End With

        End If

    End Sub


    ''' <summary>
    ''' Adds the keys 1 to 90 to Form_Archivio.Colori, each set to white; FuncResetColorEvidenzia
    ''' later sets the same keys back to white.
    ''' </summary>
    Friend Sub FuncIniColorEvidenzia()

        For K As Short = 1 To 90

            Form_Archivio.Colori.Add(K, Color.White)

        Next

    End Sub

    Friend Sub FuncResetColorEvidenzia()

        For K As Short = 1 To 90

            Form_Archivio.Colori.Item(K) = Color.White

        Next

    End Sub


    ''' <summary>
    ''' Shows nT on the label of the given wheel code. An unknown code changes no label, but every
    ''' label is still brought to the front.
    ''' </summary>
    Friend Sub ImmettiNumeroT(ByVal Ruota As String, ByVal nT As Integer)


        Select Case Ruota
            Case "BA"
                Form1.LblBa.Text = nT
            Case "CA"
                Form1.LblCa.Text = nT
            Case "FI"
                Form1.LblFi.Text = nT
            Case "GE"
                Form1.LblGe.Text = nT
            Case "MI"
                Form1.LblMi.Text = nT
            Case "NA"
                Form1.LblNa.Text = nT
            Case "PA"
                Form1.LblPa.Text = nT
            Case "RM"
                Form1.LblRm.Text = nT
            Case "TO"
                Form1.LblTo.Text = nT
            Case "VE"
                Form1.LblVn.Text = nT
            Case "RN"
                Form1.LblNz.Text = nT
        End Select
        ' Under Mono a label that was empty comes back behind the wheel buttons, so it is brought to the front.
        For Each Lbl In {Form1.LblBa, Form1.LblCa, Form1.LblFi, Form1.LblGe, Form1.LblMi, Form1.LblNa, Form1.LblPa, Form1.LblRm, Form1.LblTo, Form1.LblVn, Form1.LblNz}
            Lbl.BringToFront()
        Next

    End Sub

    ''' <summary>
    ''' Walks down from NumProgr to the highest index k whose date is DtaEstra2. From that k
    ''' downwards it takes the first entry kk whose wheel is Ruotabase2 and returns its five
    ''' numbers. The date is tested at k and the wheel at kk. If nothing matches, all five values
    ''' stay 0; NumProgr must be a valid index.
    ''' </summary>
    Friend Function funReturnArray(ByVal Ruotabase2 As String, ByVal DtaEstra2 As String, ByVal NumProgr As Integer) As Integer()

        Dim vBalle(4) As Integer
        Dim Trovato As Boolean = False


        For k = NumProgr To 0 Step -1

            For kk = k To 0 Step -1

                If Form1.DataArchivio.Item(k) = DtaEstra2 AndAlso Form1.RuoteArchivio.Item(kk) = Ruotabase2 Then

                    vBalle(0) = Form1.PrimoEstr.Item(kk)
                    vBalle(1) = Form1.SecondoEstr.Item(kk)
                    vBalle(2) = Form1.TerzoEstr.Item(kk)
                    vBalle(3) = Form1.QuartoEstr.Item(kk)
                    vBalle(4) = Form1.QuintoEstr.Item(kk)

                    Trovato = True

                    Exit For

                End If

            Next

            If Trovato Then


                Exit For

            End If

        Next

        Return vBalle

    End Function

    ''' <summary>
    ''' Works like funReturnArray, but for the draw date before DtaEstra2. The first loop takes the
    ''' nearest date at or below NumProgrM that differs from DtaEstra2, and the second loop searches
    ''' with that date.
    ''' </summary>
    Friend Function funReturnArray2(ByVal Ruotabase2 As String, ByVal DtaEstra2 As String, ByVal NumProgrM As Integer) As Integer()

        Dim DataPrima As String = ""

        For k = NumProgrM To 0 Step -1

            If Form1.DataArchivio.Item(k) <> DtaEstra2 Then

                DataPrima = Form1.DataArchivio.Item(k)

                Exit For

            End If

        Next

        Dim vBalle(4) As Integer
        Dim Trovato As Boolean = False

        For k = NumProgrM To 0 Step -1

            For kk = k To 0 Step -1

                If Form1.DataArchivio.Item(k) = DataPrima AndAlso Form1.RuoteArchivio.Item(kk) = Ruotabase2 Then

                    vBalle(0) = Form1.PrimoEstr.Item(kk)
                    vBalle(1) = Form1.SecondoEstr.Item(kk)
                    vBalle(2) = Form1.TerzoEstr.Item(kk)
                    vBalle(3) = Form1.QuartoEstr.Item(kk)
                    vBalle(4) = Form1.QuintoEstr.Item(kk)

                    Trovato = True

                    Exit For

                End If

            Next

            If Trovato Then


                Exit For

            End If

        Next

        Return vBalle

    End Function

End Module
