' Loads a text archive of lottery draws into lists kept side by side, picks a wheel's three latest
' draws up to a chosen date, and lists the archive. It also writes a report of the most drawn
' numbers into the Appunti notes window. Carica_Archivio_Estrazioni reads the file only while
' LstArchivio is empty; after that it goes straight to IserisciDati or InsRuota, depending on
' iManuale. DataArchivio, RuoteArchivio and the five extract lists share one index per archive
' line, provided each line carries all seven fields. The archive buttons and the loader do nothing
' while Consenso3 is True.
Imports System.IO
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " Pulsanti archivio estrazioni"

    ''' <summary>
    ''' Builds a report in Appunti in three parts: the top NupdowNum.Value numbers from
    ''' SortiN90Totali, the top numbers from Num90StatNspia, and the numbers common to both
    ''' rankings. Both result lists are cleared first, so each click starts a fresh ranking.
    ''' </summary>
    Private Sub ButtonPiùSortiti_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPiùSortiti.Click
        lstNumScelti.Clear()
        lstNumScelti2.Clear()

        Dim DataSpeciale As String = TextBoxDataEstrazione.Text
        Dim RuotaSel As String = Label3Ruota.Text
        ' Runs before the ranking loops, which read SortiN90Totali and ArrayAmbiPU; this method
        ' does not fill those itself.
        StatisticheNscelti(RuotaSel, DataSpeciale, Nothing)
        Dim RuotaEstesa As String = RitornaNomeRuota(RuotaSel)
        Dim TextBoxPuntLimitetxt As String = TextBoxLimitePT.Text
        Dim TextBoxCasiPostxt As String = TextBoxCasiPos.Text
        Dim pimpupuNumtxt As String = " "

        Cariche = False
        Dim Conta As Integer = 0
        Dim ContNum As Integer = 0
        Dim NumP90Stat As Integer = 0
        Dim NumeroScelto As Integer = 0

        Appunti.Show()
        Appunti.TextBoxNotes.Text &= vbNewLine
        Appunti.TextBoxNotes.Text &= "                            Programma Numbers_for_Lotto_" & NumeroVersione & " per il gioco del Lotto, by Pinco "
        Appunti.TextBoxNotes.Text &= vbNewLine
        Appunti.TextBoxNotes.Text &= vbNewLine
        Appunti.TextBoxNotes.Text &= vbNewLine
        Appunti.TextBoxNotes.Text &= "  Oggi in data  " & My.Computer.Clock.LocalTime.ToLongDateString & "  alle Ore  " & My.Computer.Clock.LocalTime.ToLongTimeString
        Appunti.TextBoxNotes.Text &= vbNewLine & vbNewLine
        Appunti.TextBoxNotes.Text &= "  Per la Ruota di________ " & RuotaEstesa & " ___________ "
        Appunti.TextBoxNotes.Text &= vbNewLine & vbNewLine
        Appunti.TextBoxNotes.Text &= "  Dall'ultima estrazione del____  " & DataSpeciale & " ____"
        Appunti.TextBoxNotes.Text &= vbNewLine & vbNewLine
        Appunti.TextBoxNotes.Text &= "  Parametri di ricerca : " & vbNewLine & vbNewLine
        Appunti.TextBoxNotes.Text &= "  Punteggio da raggiugere = " & TextBoxPuntLimitetxt & vbNewLine & vbNewLine
        Appunti.TextBoxNotes.Text &= "  Percentuale casi positivi 1 ogni:  "
        Dim Pas As Integer
        ' Only positive entries are printed, so zero slots in LstPercCasiPositiviOk leave no gap
        ' in the line.
        For Each Pas In LstPercCasiPositiviOk
            If Pas > 0 Then
                Appunti.TextBoxNotes.Text &= "  " & Pas
            End If
        Next
        Appunti.TextBoxNotes.Text &= vbNewLine & vbNewLine
        Appunti.TextBoxNotes.Text &= "  Casi positivi =  " & TextBoxCasiPostxt
        Appunti.TextBoxNotes.Text &= vbNewLine & vbNewLine
        Appunti.TextBoxNotes.Text &= "  Sono state elaborate le seguenti serie numeriche : "
        Appunti.TextBoxNotes.Text &= vbNewLine & vbNewLine
        Appunti.TextBoxNotes.Text &= "  Numero (Passo) : "
        Appunti.TextBoxNotes.Text &= vbNewLine & vbNewLine
        Dim K As Integer
        For Each K In LstPassiOk
            If K > 0 Then
                Appunti.TextBoxNotes.Text &= "  " & K
            End If
        Next
        Appunti.TextBoxNotes.Text &= vbNewLine & vbNewLine
        Appunti.TextBoxNotes.Text &= " I numeri più sortiti per questa elaborazione sono : "
        Appunti.TextBoxNotes.Text &= vbNewLine & vbNewLine
        Appunti.TextBoxNotes.ForeColor = Color.Blue

        ' Each pass is one step of a selection: it takes the highest count not yet chosen, and
        ' ContNum is the 1-based number that count belongs to. Because the test is a strict >,
        ' ties go to the lower number, and counts of 0 are never picked. For example, with count
        ' 12 at 7, 12 at 23 and 9 at 45, the passes choose 7, then 23, then 45.
        For i As Integer = 1 To (NupdowNum.Value)
            Conta = 0
            ContNum = 0
            NumeroScelto = 0
            For Each NumP90Stat In SortiN90Totali
                ContNum += 1
                If NumP90Stat > Conta And Not lstNumScelti.Contains(ContNum) Then
                    Conta = NumP90Stat
                    NumeroScelto = ContNum
                End If
            Next

            ' NumeroScelto stays 0 when every number with a positive count is already taken, so
            ' that pass adds nothing.
            If NumeroScelto > 0 Then
                lstNumScelti.Add(NumeroScelto)
                pimpupuNumtxt = FreqRitardo(NumeroScelto)
                Appunti.TextBoxNotes.Text &= "  " & NumeroScelto & pimpupuNumtxt
            End If

            ' Starts a new paragraph after every fifth printed pass, up to the 45th; from the 46th
            ' on, no more breaks are added.
            If i = 5 Or i = 10 Or i = 15 Or i = 20 Or i = 25 Or i = 30 Or i = 35 Or i = 40 Or i = 45 Then
                Appunti.TextBoxNotes.Text &= vbCrLf & vbCrLf
            End If
        Next

        Appunti.TextBoxNotes.Text &= vbCrLf & vbCrLf
        Appunti.TextBoxNotes.Text &= " I numeri più sortiti statisticamente in base ai numeri spia sono : "
        Appunti.TextBoxNotes.Text &= vbCrLf & vbCrLf
        ' Num90StatNspia is handed to FunSpecialeStatistica before the second ranking reads it.
        FunSpecialeStatistica(Num90StatNspia)

        ' Uses the same selection as the first ranking, but keeps its own exclusion list,
        ' lstNumScelti2.
        For i As Integer = 1 To (NupdowNum.Value)
            Conta = 0
            ContNum = 0
            NumeroScelto = 0
            For Each NumP90Stat In Num90StatNspia
                ContNum += 1
                If NumP90Stat > Conta And Not lstNumScelti2.Contains(ContNum) Then
                    Conta = NumP90Stat
                    NumeroScelto = ContNum
                End If
            Next
            If NumeroScelto > 0 Then
                lstNumScelti2.Add(NumeroScelto)
                pimpupuNumtxt = FreqRitardo(NumeroScelto)
                Appunti.TextBoxNotes.Text &= "  " & NumeroScelto & pimpupuNumtxt
            End If
            If i = 5 Or i = 10 Or i = 15 Or i = 20 Or i = 25 Or i = 30 Or i = 35 Or i = 40 Or i = 45 Then
                Appunti.TextBoxNotes.Text &= vbCrLf & vbCrLf
            End If
        Next

        Appunti.TextBoxNotes.Text &= vbCrLf & vbCrLf
        Appunti.TextBoxNotes.Text &= " Numeri presenti in entrambi le ricerche: " & vbCrLf & vbCrLf
        ' Both lists are free of duplicates thanks to their Contains checks, so each common number
        ' is printed once, in the order of the second ranking.
        For Each Numero2 As Integer In lstNumScelti2
            For Each Numero1 As Integer In lstNumScelti
                If Numero2 = Numero1 Then
                    pimpupuNumtxt = FreqRitardo(Numero2)
                    Appunti.TextBoxNotes.Text &= "  " & Numero2 & pimpupuNumtxt
                End If
            Next
        Next
        Appunti.TextBoxNotes.Text &= vbCrLf & vbCrLf
        Appunti.TextBoxNotes.Text &= " Consiglio di giocare, per le sorti dell'ambo , i primi 5 numeri più sortiti, " & vbCrLf
        Appunti.TextBoxNotes.Text &= " per massimo 7 colpi, oppure i primi 10 per ambo e terno per massimo 8 colpi. " & vbCrLf
        Appunti.TextBoxNotes.Text &= vbCrLf
        'Caso 5 Ambi più sortiti
        If ArrayAmbiPU(0) IsNot Nothing Then
            Appunti.TextBoxNotes.Text &= " Gli Ambi più sortiti per questa elaborazione sono : "
            Appunti.TextBoxNotes.Text &= vbCrLf & vbCrLf
            Dim Conta5Ambi As Integer = 1
            Dim Ambosort As String
            For Each Ambosort In ArrayAmbiPU
                If Ambosort IsNot Nothing Then
                    Appunti.TextBoxNotes.Text &= "    " & Ambosort
                End If
                ' The counter starts at 1 and rises on every slot, so a break follows the third
                ' slot and every third one after it. If the slot at a break point is Nothing, the
                ' counter goes past 3 and no further breaks are written.
                If Conta5Ambi = 3 And Ambosort IsNot Nothing Then
                    Appunti.TextBoxNotes.Text &= vbCrLf & vbCrLf
                    Conta5Ambi = 0
                End If
                Conta5Ambi += 1
            Next
        End If

        Cariche = False
    End Sub

    Private Sub BtnAggiornaInt_Click(sender As System.Object, e As System.EventArgs) Handles BtnAggiornaInt.Click
        ' Both update windows open only while Consenso3 is False.
        If Consenso3 = False Then
            Aggiorna_Archivio.Show()
        End If
    End Sub

    Private Sub BtnAggiornaMan_Click(sender As System.Object, e As System.EventArgs) Handles BtnAggiornaMan.Click
        If Consenso3 = False Then
            Form_Archivio.Show()
        End If
    End Sub

#End Region

#Region "Carica"

    Public Sub Carica_Archivio_Estrazioni(ByVal Ruota As String)

        ' The file is read only when no archive is loaded. Once LstArchivio holds lines, the
        ' ElseIf branch reuses the lists in memory.
        If LstArchivio.Count < 1 And Consenso3 = False Then


            Dim OPD As New OpenFileDialog
            OPD.Filter = " Files di Testo, storico01-oggi|*.txt"
            OPD.Title = " Devi aprire il File.txt    ---->>>    storico01-oggi... "
            OPD.InitialDirectory = "C:\Archivio_Estrazioni_NforLotto"
            ' The dialog, like the message in IserisciDati, keeps the mouse-up from a held < >.
            TimerDataI.Enabled = False
            TimerDataA.Enabled = False

            If OPD.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim sr As New StreamReader(OPD.FileName)

                Dim Riga As String
                ' All lists are emptied before reading, so choosing a file again replaces the
                ' archive instead of appending to it.
                LstArchivio.Clear()
                For Each Lista In {DataArchivio, RuoteArchivio, PrimoEstr, SecondoEstr, TerzoEstr, QuartoEstr, QuintoEstr}
                    Lista.Clear()
                Next
                ' Conta starts at -1, so after reading it is the index of the last stored draw and
                ' Conta + 1 is the number of accepted lines.
                Dim Conta As Integer = -1
                Dim Lunghezza As Short
                LabelAvvisi.Text = "Apertura del file in corso..."
                Application.DoEvents()
                ' DoEvents before and after the one-second pause lets the label repaint; the form
                ' does not respond during the pause.
                Threading.Thread.Sleep(1000)
                Application.DoEvents()

                While Not sr.EndOfStream
                    'Lettura Linea
                    Riga = sr.ReadLine

                    ' Lines that are empty or shorter than 10 characters are skipped without being
                    ' counted.
                    If Riga Is Nothing Or Riga = "" Or Riga.Length < 10 Then
                    Else
                        Conta += 1
                        Dim str As String = ""
                        Dim str2 As String = ""
                        Lunghezza = 0
                        ' Tab, underscore, semicolon and space all count as separators. At each
                        ' one, the text gathered so far goes to the list chosen by the separator
                        ' count. For example, with "01/01/2020 BA 12 34 56 78 90 ", the date lands
                        ' at separator 1, "BA" at 2, and 12 to 90 at 3 to 7. Two separators in a
                        ' row store an empty field.
                        For Each C As Char In Riga
                            If C = vbTab Or C = Chr(9) Or C = "_" Or C = ";" Then
                                Lunghezza += 1
                            End If
                            str = C
                            If str = " " Then
                                Lunghezza += 1
                            End If
                            'Data e Ruota e Cinquina
                            If Conta > -1 And (C = vbTab Or C = Chr(9) Or C = "_" Or C = ";" Or str = " ") Then
                                Select Case Lunghezza
                                    Case 1
                                        DataArchivio.Add(str2)
                                    Case 2
                                        RuoteArchivio.Add(str2)
                                    Case 3
                                        PrimoEstr.Add(str2)
                                    Case 4
                                        SecondoEstr.Add(str2)
                                    Case 5
                                        TerzoEstr.Add(str2)
                                    Case 6
                                        QuartoEstr.Add(str2)
                                    Case 7
                                        QuintoEstr.Add(str2)
                                End Select
                                str2 = ""
                            Else
                                str2 &= str
                            End If
                            ' Reading stops at the seventh separator, so the fifth number is
                            ' stored only if a separator follows it. Any text after that separator
                            ' is ignored.
                            If Lunghezza = 7 Then
                                Exit For
                            End If
                        Next
                        ' A line with no separator gives no date, so it is neither counted nor kept.
                        If Lunghezza = 0 Then Conta -= 1 Else LstArchivio.Add(Riga)
                    End If

                End While

                'Chiudo
                sr.Close()
                sr.Dispose()

                Application.DoEvents()
                LabelAvvisi.Text = "File aperto, righe combinazioni lette = " & Conta + 1
                ' When no line was accepted, the date box and counters keep their old values.
                If Conta < 0 Then
                    Exit Sub
                End If
                ' The last accepted line is taken as the newest draw, so the file must be in
                ' ascending date order.
                TextBoxDataEstrazione.Text = DataArchivio(Conta)
                Me.NumEstrazArch = Conta + 1
                Me.DataUltEstraz = DataArchivio(Conta)
                Dim NewData As String = TextBoxDataEstrazione.Text.Trim.Replace("/", "-")
                Try
                    NomeArchivio = OPD.FileName
                    ' Only a file named exactly storico01-oggi.txt in the default folder is
                    ' renamed, with the last date added and "/" turned into "-". The full paths
                    ' are compared as plain strings, so a name that differs only in letter case
                    ' does not match. NomeArchivio then points to the renamed file; for any other
                    ' file it is the path that was chosen.
                    If Path.GetFullPath(OPD.FileName) = Path.GetFullPath(Path.Combine("C:\Archivio_Estrazioni_NforLotto", "storico01-oggi.txt")) Then
                        My.Computer.FileSystem.RenameFile(OPD.FileName, "storico01-oggi-" & NewData & ".txt")
                        NomeArchivio = Path.Combine(Path.GetDirectoryName(OPD.FileName), "storico01-oggi-" & NewData & ".txt")
                    End If

                Catch ex As Exception
                    ' A failed rename, for example when a file with that name already exists, only
                    ' shows the message. NomeArchivio then still holds the original path.
                    MsgBox(ex.Message)
                End Try

                Application.DoEvents()
                Threading.Thread.Sleep(1000)
                ' In manual mode only the wheel labels change. Otherwise IserisciDati fills the
                ' three draws, and it also calls InsRuota.
                If iManuale Then
                Else
                    IserisciDati(Ruota)
                End If
                If iManuale Then
                    InsRuota(Ruota)
                End If
            End If
        ElseIf Consenso3 = False And LstArchivio.Count > 0 Then

            If iManuale Then
            Else
                IserisciDati(Ruota)
            End If
            If iManuale Then
                InsRuota(Ruota)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the wheel code on all three labels and puts its full name in the window title.
    ''' </summary>
    Public Sub InsRuota(ByVal Ruota As String)


        Label1Ruota.Text = Ruota
        Label2Ruota.Text = Ruota
        Label3Ruota.Text = Ruota

        Text = " Numbers for Lotto     " & NumeroVersione & "     .:. - by Pinco - .:.                Selezionata: " & RitornaNomeRuota(Ruota)
    End Sub

    ''' <summary>
    ''' Collects the five numbers of the given wheel for the selected date and for the two draw
    ''' dates before it. It passes them oldest first to ImmissioneDatiArchivio.
    ''' </summary>
    Public Sub IserisciDati(ByVal Ruota As String)

        TextBoxComb1.Text = ""
        TextBoxComb2.Text = ""
        TextBoxComb3.Text = ""

        InsRuota(Ruota)

        ListaNpiuUsciti.Clear()
        Dim DataEstraz As String = TextBoxDataEstrazione.Text
        Dim contIns As Short = 0
        Dim PPP(4) As String
        Dim SSS(4) As String
        Dim TTT(4) As String
        ' Walks the archive from the newest line backwards; the search stops after three matches.
        For Rec = RuoteArchivio.Count - 1 To 0 Step -1

            If contIns = 3 Then
                Exit For
            End If

            ' The first match fills PPP, which is the selected date, the second SSS and the third
            ' TTT. With dates 10, 12 and 15 and 15 selected, PPP gets 15, SSS gets 12 and TTT gets
            ' 10.
            If RuoteArchivio(Rec) = Ruota And DataArchivio(Rec) = DataEstraz Then

                contIns += 1
                For Num As Short = 0 To 4

                    If contIns = 1 Then

                        Select Case Num
                            Case 0
                                PPP(Num) = PrimoEstr(Rec)
                            Case 1
                                PPP(Num) = SecondoEstr(Rec)
                            Case 2
                                PPP(Num) = TerzoEstr(Rec)
                            Case 3
                                PPP(Num) = QuartoEstr(Rec)
                            Case 4
                                PPP(Num) = QuintoEstr(Rec)
                        End Select

                    End If
                    If contIns = 2 Then
                        Select Case Num
                            Case 0
                                SSS(Num) = PrimoEstr(Rec)
                            Case 1
                                SSS(Num) = SecondoEstr(Rec)
                            Case 2
                                SSS(Num) = TerzoEstr(Rec)
                            Case 3
                                SSS(Num) = QuartoEstr(Rec)
                            Case 4
                                SSS(Num) = QuintoEstr(Rec)
                        End Select

                    End If
                    If contIns = 3 Then
                        Select Case Num
                            Case 0
                                TTT(Num) = PrimoEstr(Rec)
                            Case 1
                                TTT(Num) = SecondoEstr(Rec)
                            Case 2
                                TTT(Num) = TerzoEstr(Rec)
                            Case 3
                                TTT(Num) = QuartoEstr(Rec)
                            Case 4
                                TTT(Num) = QuintoEstr(Rec)
                        End Select
                    End If

                Next
                ' Moves DataEstraz to the nearest earlier line with a different date, which is the
                ' previous draw when lines are grouped by date. The outer loop then goes on
                ' looking for that date.
                For Tor As Integer = Rec To 0 Step -1
                    If DataEstraz <> DataArchivio(Tor) Then
                        DataEstraz = DataArchivio(Tor)
                        Exit For
                    End If
                Next

            End If

        Next

        ' All three draws must contain this wheel. If one does not, fewer than three are found and
        ' the data is rejected.
        If contIns = 3 Then
            ImmissioneDatiArchivio(TTT, SSS, PPP)
        Else
            ' Clearing LstArchivio makes the next Carica_Archivio_Estrazioni call ask for the file
            ' again.
            LstArchivio.Clear()
            ' The message keeps the mouse-up from a held < >, so the repeat stops here.
            TimerDataI.Enabled = False
            TimerDataA.Enabled = False
            MsgBox(" Dati immessi non validi ", vbInformation)
        End If

    End Sub

    ''' <summary>
    ''' Lists every archive line, numbered from 1, in TabStatistiche. It then selects the first line
    ''' whose date equals the current one.
    ''' </summary>
    Private Sub ButtonVediArchivio_Click(sender As System.Object, e As System.EventArgs) Handles ButtonVediArchivio.Click
        If LstArchivio.Count > 0 And Consenso3 = False Then

            TabStatistiche.ListBoxN90.Items.Clear()
            Dim Conta As Integer = 0
            Dim Eca As String
            For Each Eca In LstArchivio
                Conta += 1
                TabStatistiche.ListBoxN90.Items.Add(Conta & "  " & Eca)
            Next

            TabStatistiche.ToolTipInfo.Active = True
            TabStatistiche.Text = " Lista Archivio Estrazioni "
            TabStatistiche.ListViewStat.Visible = False
            TabStatistiche.Show()

            Dim DataSpeciale As String = TextBoxDataEstrazione.Text
            Conta = 0
            Dim Eca2 As String
            ' The list box index matches DataArchivio only while LstArchivio and DataArchivio have
            ' the same length and order.
            For Each Eca2 In DataArchivio
                Conta += 1
                If Eca2 = DataSpeciale Then
                    TabStatistiche.ListBoxN90.SelectedIndex = Conta - 1
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Indice is a string used as a list index, so Visual Basic converts it to a number.
    ''' </summary>
    Public Sub InserisciData(ByVal Indice As String)

        TextBoxDataEstrazione.Text = DataArchivio(Indice)

        ' Every Gold button in Panel3 that carries a wheel name reloads that wheel for the new
        ' date. If no button is Gold, only the date box changes.
        For Each K As Object In Me.Panel3.Controls

            Dim Btn As Button = TryCast(K, Button)
            If Btn IsNot Nothing Then
                If Btn.BackColor = Color.Gold Then
                    Select Case Btn.Text

                        Case "Bari"
                            Carica_Archivio_Estrazioni("BA")


                        Case "Cagliari"
                            Carica_Archivio_Estrazioni("CA")


                        Case "Firenze"
                            Carica_Archivio_Estrazioni("FI")

                        Case "Genova"
                            Carica_Archivio_Estrazioni("GE")


                        Case "Milano"
                            Carica_Archivio_Estrazioni("MI")


                        Case "Napoli"
                            Carica_Archivio_Estrazioni("NA")


                        Case "Palermo"
                            Carica_Archivio_Estrazioni("PA")


                        Case "Roma"
                            Carica_Archivio_Estrazioni("RM")


                        Case "Torino"
                            Carica_Archivio_Estrazioni("TO")


                        Case "Venezia"
                            Carica_Archivio_Estrazioni("VE")


                        Case "Nazionale"
                            Carica_Archivio_Estrazioni("RN")

                    End Select
                End If
            End If
        Next

    End Sub

#End Region

#Region "Elaborazione"

    Private Sub ButtonEsiti_Click(sender As System.Object, e As System.EventArgs) Handles ButtonEsiti.Click

        ' Runs only after ButtonPiùSortiti has chosen at least one number. It sets Mtdo and passes
        ' the current wheel and date to ContaRisultati.
        If lstNumScelti.Count > 0 Then

            Dim Ruotatx As String = Label1Ruota.Text
            Dim DataEstrazine As String = TextBoxDataEstrazione.Text

            Mtdo = "Elaborazione"

            ContaRisultati(Ruotatx, DataEstrazine)

        End If

    End Sub

#End Region

End Class
