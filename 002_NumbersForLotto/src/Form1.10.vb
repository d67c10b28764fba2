' Runs a spy-number search over the seven most recent archived draws for the selected wheel and
' writes a report into TB_Esiti. For each of those draws it builds two index arrays, passes them
' to StatNumeriSpia2, then takes the ten best-scoring numbers from Num90StatNspia and tallies them
' in DictNspiaTot7es. Numbers tallied fewer than three times are dropped, and survivors are
' multiplied by their DictAmbiSp count when they have one; both dictionaries are then printed.
' Disabilita turns the controls off during the work, and Abilita restores them on both exits after
' that point.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Btn7e_Click(sender As System.Object, e As System.EventArgs) Handles Btn7e.Click

        Dim DataEstratta As String = TextBoxDataEstrazione.Text
        Dim NomeRuota As String
        Dim NomeRuota0 As String = Label3Ruota.Text

        NomeRuota = RitornaNomeRuota(NomeRuota0)


        Mtdo = "7e+"

        TB_Esiti.Text += (Chr(13) + Chr(10) + Chr(13) + Chr(10))

        ' This is an assignment, not an append, so the header replaces whatever TB_Esiti held,
        ' including the line breaks just added.
        TB_Esiti.Text = "          Programma Numbers_for_Lotto_" & NumeroVersione & " per il gioco del Lotto, by Ottavio "
        TB_Esiti.Text += (Chr(13) + Chr(10))
        TB_Esiti.Text += (Chr(13) + Chr(10))
        TB_Esiti.Text += (Chr(13) + Chr(10))

        TB_Esiti.Text += ("  Oggi in data : " & My.Computer.Clock.LocalTime.ToLongDateString & "  alle Ore  " & My.Computer.Clock.LocalTime.ToLongTimeString)

        TB_Esiti.Text += (Chr(13) + Chr(10) + Chr(13) + Chr(10))
        TB_Esiti.Text += "  Per la Ruota di________ " & NomeRuota & " ___________ "
        TB_Esiti.Text += (Chr(13) + Chr(10) + Chr(13) + Chr(10))
        TB_Esiti.Text += "  Dall'ultima estrazione del____  " & DataEstratta & " ____"
        TB_Esiti.Text += (Chr(13) + Chr(10) + Chr(13) + Chr(10))
        TB_Esiti.Text += "  Ricerca in base alla statistica dei numeri spia:"
        TB_Esiti.Text += (Chr(13) + Chr(10) + Chr(13) + Chr(10))

        ' A date box still showing its placeholder, or an empty wheel name, means no wheel was
        ' picked. This exit comes before Disabilita, so nothing needs re-enabling.
        If (DataEstratta = "Anno/Mese/Giorno") Or (NomeRuota = "") Then
            TB_Esiti.Text &= " Non hai ancora scelto la Ruota !  ========>>>>>>> "
            Exit Sub
        End If

        Disabilita(sender.text, "")
        System.Windows.Forms.Application.DoEvents()

        ' Later code reads DictNspiaTot7es(n) for every n from 1 to 90, and the pruning below
        ' removes keys. A dictionary left short by an earlier run therefore sends control to
        ' InizializzaDictionary.
        If DictNspiaTot7es.Count < 90 Then InizializzaDictionary()

        Dim IndiceRuota As Integer = 0
        Dim IndiceData As Integer = 0
        Dim IndiceRuota2 As Integer = 0

        ' Finds the first archive position where both the wheel name and the date match the
        ' selection. If none matches, IndiceRuota stays 0 and the check below rejects the search.
        For Each NomeRuotaArchivio As String In RuoteArchivio

            IndiceRuota2 += 1
            If NomeRuotaArchivio = NomeRuota0 And DataEstratta = DataArchivio(IndiceRuota2 - 1) Then
                IndiceRuota = IndiceRuota2 - 1
                Exit For
            End If
        Next

        IndiceData = IndiceRuota

        ' Seven dates spaced 11 entries apart reach back 66 positions, so smaller indices would
        ' run past the start of the archive. Abilita is needed here because the controls are
        ' already disabled.
        If IndiceRuota < 66 Then
            TB_Esiti.Text &= " Estrazioni in archivio insufficienti per la ricerca !  ========>>>>>>> "
            Abilita(sender.text, "")
            Exit Sub
        End If

        Dim DataEstrattaArch() As String = {"", "", "", "", "", "", ""}

        Dim xa As Integer = 0

        ' Collects seven dates stepping down from IndiceRuota by 11. With IndiceRuota = 100 the
        ' indices are 100, 89, 78, 67, 56, 45 and 34, which fills all seven slots.
        For AI As Integer = IndiceRuota To (IndiceRuota - 66) Step -11
            DataEstrattaArch(xa) = DataArchivio(AI)
            xa += 1
        Next

        ' Seven passes each add 1100, so the bar ends exactly at 7700.
        ProgressBar1.Maximum = 7700

        ProgressBar1.Value = 0

        For Each DataEstratta2 As String In DataEstrattaArch

            ' IndiceData is decremented before use, so on the first date funReturnArray2 receives
            ' IndiceRuota - 11, while funReturnArray always gets IndiceRuota.
            IndiceData -= 11

            Dim IndiceRipetizArrayEstraz(4), IndiceRipetizArrayEstraz2(4) As Integer
            IndiceRipetizArrayEstraz = funReturnArray(NomeRuota0, DataEstratta2, IndiceRuota)
            IndiceRipetizArrayEstraz2 = funReturnArray2(NomeRuota0, DataEstratta2, IndiceData)

            System.Windows.Forms.Application.DoEvents()
            StatNumeriSpia2(IndiceRipetizArrayEstraz, IndiceRipetizArrayEstraz2, NomeRuota0, DataEstratta2)
            lstNumScelti2.Clear()
            System.Windows.Forms.Application.DoEvents()


            ' -----------------------------------------
            Dim NumMax As Integer = 0
            Dim NumTrovato As Integer = 0
            Dim NumeroSpia As Integer = 0

            ' Picks up to ten distinct numbers by repeating a maximum search over Num90StatNspia.
            ' An entry's 1-based position is the number itself.
            For b As Integer = 1 To 10         'Ciclo che ripercorre la maxStat per piazzare i nspia
                NumMax = 0
                NumTrovato = 0
                NumeroSpia = 0

                For Each ValoreSpia As Integer In Num90StatNspia

                    NumTrovato += 1   '  NumTrovato rappresenta il numero sorteggiato ,numero spia 

                    ' The strict comparison keeps the lowest number on ties. Because NumMax starts
                    ' at 0, values of zero or less are never chosen.
                    If ValoreSpia > NumMax And Not lstNumScelti2.Contains(NumTrovato) Then
                        NumMax = ValoreSpia
                        NumeroSpia = NumTrovato   ' Il massimo numero spia
                    End If

                Next

                ' NumeroSpia stays 0 when no unchosen entry is positive, so fewer than ten numbers
                ' may be tallied for a date. Each pick adds one to the number's tally, so a tally
                ' can reach at most seven over the run.
                If NumeroSpia > 0 Then
                    lstNumScelti2.Add(NumeroSpia)

                    DictNspiaTot7es(NumeroSpia) += 1
                End If   'If NumeroSpia > 0 Then

            Next

            ProgressBar1.Value += 1100
        Next

        Dim NumeroCorrente As Integer
        lstNumScelti2.Clear()
        ' Keeps the numbers picked in at least three of the seven draws. A number with tally 3
        ' goes into lstNumScelti2 and stays in the dictionary; one with tally 2 is removed.
        For NumeroCorrente = 1 To 90
            ' se il numero e' presente piu di 2 volte lo carico.
            If DictNspiaTot7es(NumeroCorrente) > 2 Then
                lstNumScelti2.Add(NumeroCorrente)
            End If

            If DictNspiaTot7es(NumeroCorrente) < 3 Then
                ' Rimuovo dal dictionary i numeri presenti meno di 3 volte
                DictNspiaTot7es.Remove(NumeroCorrente)
            End If
        Next

        ' Weights each surviving tally by its ambi presence, so a tally of 4 with DictAmbiSp value
        ' 2 becomes 8. Numbers absent from DictAmbiSp keep their raw tally.
        If DictAmbiSp.Count > 0 Then
            For Count As Integer = 1 To 90
                If DictNspiaTot7es.ContainsKey(Count) And DictAmbiSp.ContainsKey(Count) Then
                    Dim NuovoValDictr As Integer = DictNspiaTot7es(Count) * DictAmbiSp(Count)
                    DictNspiaTot7es(Count) = NuovoValDictr
                End If
            Next
        End If

        TB_Esiti.Text &= Chr(13) + Chr(10)
        TB_Esiti.Text &= " Sortite da numeri spia, migliori numeri su 7 estrazioni: " & Chr(13) + Chr(10) & Chr(13) + Chr(10)
        ' questo va fatto su tutto il dictionary
        Dim Totale_Num_Spia As Integer = 0

        ' An asterisk marks numbers also found in DictAmbiSp, whose shown value is the weighted
        ' product. Totale_Num_Spia counts every surviving key either way.
        For Each kvpr As Integer In DictNspiaTot7es.Keys
            If DictAmbiSp.ContainsKey(kvpr) Then
                TB_Esiti.Text = TB_Esiti.Text & kvpr.ToString() & " = " & DictNspiaTot7es(kvpr).ToString() & " * " & System.Environment.NewLine
                Totale_Num_Spia += 1
            Else
                TB_Esiti.Text = TB_Esiti.Text & kvpr.ToString() & " = " & DictNspiaTot7es(kvpr).ToString() & System.Environment.NewLine
                Totale_Num_Spia += 1
            End If
        Next

        TB_Esiti.Text &= Chr(13) + Chr(10)
        TB_Esiti.Text &= " Totale trovati: " & Totale_Num_Spia & Chr(13) + Chr(10) & Chr(13) + Chr(10)


        If DictAmbiSp.Count > 0 Then
            TB_Esiti.Text &= Chr(13) + Chr(10)
            TB_Esiti.Text &= " Presenze dei numeri nella serie Ambi: " & Chr(13) + Chr(10) & Chr(13) + Chr(10)

            For Each kvp As String In DictAmbiSp.Keys
                TB_Esiti.Text = TB_Esiti.Text & kvp.ToString() & " = " & DictAmbiSp(kvp).ToString() & System.Environment.NewLine
            Next
        End If

        BtnRisultati.Visible = True

        ' Restores the controls disabled earlier, passing the button's text just as the Disabilita
        ' call did.
        Abilita(sender.text, "")
        System.Windows.Forms.Application.DoEvents()

    End Sub

End Class
