' Manages an archive window for Lotto draws. It shows one draw at a time in a grid of 55 boxes,
' eleven wheels by five numbers, and lets the user step through archived draws, enter and save a
' new one, and highlight numbers. Display starts in Inserisci_UltimaEstrazione, which finds every
' archive row with a given date, hands each row to ImmettiEstratti to fill that wheel's boxes, and
' then reapplies highlighting. The archive lives in Form1 as parallel lists indexed alike (dates,
' wheel codes and the five extract lists). ButtonConferma_Click validates a new draw, appends it
' to the chosen text file, extends those lists and renames the file after the new last date. The
' navigation handlers rebuild the current date from AnnoTxt, MeseTxt and GiornoTxt, so a draw must
' first be shown through Inserisci_UltimaEstrazione.
Imports System.IO
Imports System.Text


Partial Public Class Form_Archivio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Text parts of the date currently shown, kept exactly as split from the archive string. The
    ''' navigation handlers rejoin them with "/" to find the current position, so a part such as
    ''' "03" must stay "03", which the NumericUpDown values would lose.
    ''' </summary>
    Private AnnoTxt, MeseTxt, GiornoTxt As String

    ''' <summary>
    ''' Numbers to be coloured in the grid. EvidenziaNumeriRipetuti adds repeated numbers here, and
    ''' EvidenziaNumeri reads the list to decide which boxes get a colour from Colori.
    ''' </summary>
    Public LstEvidenziaN As New List(Of Short)
    ''' <summary>
    ''' Colour for each highlighted number. EvidenziaNumeri expects an entry here for every number
    ''' it finds in LstEvidenziaN.
    ''' </summary>
    Friend Colori As New Dictionary(Of Short, Color)

    ''' <summary>
    ''' Grid of entry boxes. The code reads them by TabIndex 1 to 55, five per wheel in the order
    ''' BA, CA, FI, GE, MI, NA, PA, RM, TO, VE, RN, so row k holds TabIndex 5k-4 to 5k.
    ''' </summary>
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents NumUpDownGiorno As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumUpDownMese As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumUpDownAnno As System.Windows.Forms.NumericUpDown

    Public Sub Inserisci_UltimaEstrazione(ByVal Data As String, ByVal NumEA As Integer)

        Dim indice As Integer
        ' Data is expected as year/month/day separated by "/". The parts go to the NumericUpDowns
        ' as numbers and to the text fields unchanged.
        Dim ArrayAAMMGG() As String = Data.Split("/")
        NumUpDownAnno.Value = CDec(ArrayAAMMGG(0))
        NumUpDownMese.Value = CDec(ArrayAAMMGG(1))
        NumUpDownGiorno.Value = CDec(ArrayAAMMGG(2))
        AnnoTxt = ArrayAAMMGG(0)
        MeseTxt = ArrayAAMMGG(1)
        GiornoTxt = ArrayAAMMGG(2)
        indice = 0
        ' DataArchivio and RuoteArchivio are parallel, so indice is the shared row index into them
        ' and into the extract lists. Each row carrying this date fills the boxes of its wheel,
        ' and a wheel code outside the eleven listed is ignored.
        For Each Data1 As String In Form1.DataArchivio
            If Data1 = Data Then
                Select Case Form1.RuoteArchivio(indice)

                    Case "BA"
                        ImmettiEstratti("BA", indice)

                    Case "CA"
                        ImmettiEstratti("CA", indice)

                    Case "FI"
                        ImmettiEstratti("FI", indice)

                    Case "GE"
                        ImmettiEstratti("GE", indice)

                    Case "MI"
                        ImmettiEstratti("MI", indice)

                    Case "NA"
                        ImmettiEstratti("NA", indice)

                    Case "PA"
                        ImmettiEstratti("PA", indice)

                    Case "RM"
                        ImmettiEstratti("RM", indice)

                    Case "TO"
                        ImmettiEstratti("TO", indice)

                    Case "VE"
                        ImmettiEstratti("VE", indice)

                    Case "RN"
                        ImmettiEstratti("RN", indice)

                End Select
            End If

            indice = indice + 1
        Next
        ' Lets the grid repaint before EvidenziaNumeri recolours each box from its new text.
        Application.DoEvents()
        EvidenziaNumeri()

    End Sub
    ''' <summary>
    ''' NumEA is the archive row whose five extracts are written. IndRuota starts at the TabIndex of
    ''' the wheel's fifth box (BA 5, CA 10, up to RN 55).
    ''' </summary>
    Public Sub ImmettiEstratti(ByVal Ruota As String, ByVal NumEA As Integer)

        Dim I As Short
        Dim IndRuota As Short = 0
        Dim Txt As Control

        Select Case Ruota

            Case "BA"
                IndRuota = 5
            Case "CA"
                IndRuota = 10
            Case "FI"
                IndRuota = 15
            Case "GE"
                IndRuota = 20
            Case "MI"
                IndRuota = 25
            Case "NA"
                IndRuota = 30
            Case "PA"
                IndRuota = 35
            Case "RM"
                IndRuota = 40
            Case "TO"
                IndRuota = 45
            Case "VE"
                IndRuota = 50
            Case "RN"
                IndRuota = 55

        End Select

        I = 1

        ' Controls are visited once, in collection order. Each time the box with TabIndex IndRuota
        ' is met, it gets the next extract and IndRuota drops by one, so tab 5 gets QuintoEstr,
        ' tab 4 gets QuartoEstr, down to tab 1 with PrimoEstr. A box is filled only if it comes
        ' after the box with the next higher TabIndex in that order.
        For Each Txt In TableLayoutPanel2.Controls

            If Txt.TabIndex = IndRuota Then

                Select Case I

                    Case 1
                        Txt.Text = Form1.QuintoEstr(NumEA)
                        I = I + 1

                    Case 2
                        Txt.Text = Form1.QuartoEstr(NumEA)
                        I = I + 1

                    Case 3
                        Txt.Text = Form1.TerzoEstr(NumEA)
                        I = I + 1

                    Case 4
                        Txt.Text = Form1.SecondoEstr(NumEA)
                        I = I + 1

                    Case 5
                        Txt.Text = Form1.PrimoEstr(NumEA)
                        Exit For

                End Select
                IndRuota = IndRuota - 1
            End If

        Next

    End Sub
    ''' <summary>
    ''' Opens entry of a new draw. It empties every box, leaves only confirm and cancel active,
    ''' shows the paste button and resets the date pickers to a fixed starting value.
    ''' </summary>
    Private Sub BtnNewEstraz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNewEstraz.Click

        For Each Txt As Control In TableLayoutPanel2.Controls
            Txt.Text = ""
        Next

        ButtonConferma.Enabled = True
        ButtonAnnulla.Enabled = True
        BtnAvantidi10.Enabled = False
        BtnIndietrodi10.Enabled = False
        ButtonIndietro.Enabled = False
        ButtonAvanti.Enabled = False
        BtnNewEstraz.Enabled = False
        BtnIncollaEstrazioni.Visible = True
        NumUpDownAnno.Value = 2012
        NumUpDownMese.Value = 1
        NumUpDownGiorno.Value = 1
        TextBox1.Focus()

    End Sub

    ''' <summary>
    ''' Saves a new draw in stages, and any failed stage re-enables ButtonAnnulla and returns. The
    ''' stages are: the date check, the 1-90 range check on every box, and the duplicate check per
    ''' wheel. Next come building the text block, appending it to a file and updating Form1's lists.
    ''' Last, the file is renamed after the new last date.
    ''' </summary>
    Private Sub ButtonConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonConferma.Click

        Dim AnnoUEA, AnnoEst, NumEA As Integer
        Dim AnnoDiff, NumEstratto As Short
        Dim GiornoDiff As Short
        Dim MeseEst, GiornoEst, MeseUEA, GiornoUEA, MeseDiff, IndRuota, I As Short
        Dim AnnoEstTXT, MeseEstTXT, GiornoEstTxt As String

        Dim RisposestaSalva As MsgBoxResult
        Dim IndFila, IndColonne As Short

        RisposestaSalva = MsgBox(" Sei sicuro di voler Confermare ?", MsgBoxStyle.YesNo, "Salva nuova Estrazione")

        Dim mystreamwriter As StreamWriter
        Dim DatauEA, ListaRuote() As String

        If RisposestaSalva = MsgBoxResult.Yes Then

            BtnNewEstraz.Enabled = False
            ButtonAnnulla.Enabled = False

            Application.DoEvents()

            '------------------------------------------------------------
            ' Memorizzo Data Ultima Estrazione in archivio per dopo la rinomina del file
            '------------------------------------------------------------
            Dim textx As String = Form1.DataUltEstraz.Trim.Replace("/", "-")


            '-------------------------------------------------------------------------------------------------------------------------
            ' Check errori nella Data inserita
            '-------------------------------------------------------------------------------------------------------------------------
            DatauEA = Form1.DataUltEstraz
            ' DataUltEstraz is read as year/month/day. AnnoUEA takes the year through implicit
            ' conversion from text.
            Dim ElementiDataUEA() As String = DatauEA.Split("/")
            AnnoUEA = ElementiDataUEA(0)
            MeseUEA = CInt(ElementiDataUEA(1))
            GiornoUEA = CInt(ElementiDataUEA(2))
            AnnoEst = NumUpDownAnno.Value
            MeseEst = NumUpDownMese.Value
            GiornoEst = NumUpDownGiorno.Value
            ' AnnoDiff, MeseDiff and GiornoDiff are the year, month and day differences (last
            ' archived minus entered), tested in that order. The new date passes only when it is
            ' strictly later: with the same year and month and a last day of 10, entered day 10
            ' gives 0 and is rejected, and day 11 gives -1 and passes.
            AnnoDiff = AnnoUEA - AnnoEst
            MeseDiff = MeseUEA - MeseEst
            GiornoDiff = GiornoUEA - GiornoEst


            If AnnoDiff > 0 Or (AnnoDiff = 0 And MeseDiff > 0) Or (AnnoDiff = 0 And MeseDiff = 0 And GiornoDiff > 0) Or _
                (AnnoDiff = 0 And MeseDiff = 0 And GiornoDiff = 0) Then
                MsgBox(" La Data che hai inserito non è valida ", MsgBoxStyle.Information, Nothing)
                ButtonAnnulla.Enabled = True
                Exit Sub
            End If
            '------------------------------------------------------------------------------------------------------------------------------------

            '-------------------------------------------------------------
            ' Controllo Errati Immissioni Numeri
            '--------------------------------------------------------------
            For Each Txt As Control In TableLayoutPanel2.Controls
                ' CInt throws on empty or non-numeric text, and the Catch reports it. A value
                ' outside the Short range also fails on assignment to NumEstratto and ends in the
                ' same Catch.
                Try
                    NumEstratto = CInt(Txt.Text)

                    If NumEstratto < 1 Or NumEstratto > 90 Then

                        MsgBox(" Numero non valido, deve essere da 1 a 90 ", MsgBoxStyle.Information, Nothing)
                        Txt.Focus()
                        ButtonAnnulla.Enabled = True
                        Exit Sub
                    End If


                Catch

                    MsgBox(" Numero non valido, inserisci numero ", MsgBoxStyle.Information, Nothing)
                    Txt.Focus()
                    ButtonAnnulla.Enabled = True
                    Exit Sub
                End Try
            Next

            '=======================================================================================================================================

            '==============================================================================================================================
            '   Controlla che non ci siano numeri ripetuti sulla stessa ruota sia con il Controllo Nro Ripetuti Sulla Ruota
            '   questo codice serve per avvisare che lo stesso numero ripetuto potrebbe avere messo in evidenza numeri diversi
            '==================================================================================================================================
            Dim MatriceControlloRipetuti(11, 5) As Short
            ' ContRip runs from 1 to 55 across both loops, so row ContFila and column ContColonne
            ' read the box with TabIndex 5*(ContFila-1)+ContColonne. Index 0 of
            ' MatriceControlloRipetuti is never used. Each row is checked right after it is
            ' filled, so the first wheel with a repeat is reported before later wheels are read.
            Dim ContRip As Short = 0
            Dim ContFila, ContColonne As Short
            For ContFila = 1 To 11
                For ContColonne = 1 To 5
                    ContRip = ContRip + 1

                    For Each Txt As Control In TableLayoutPanel2.Controls
                        If Txt.TabIndex = ContRip Then
                            MatriceControlloRipetuti(ContFila, ContColonne) = CShort(Txt.Text)

                        End If
                    Next
                Next

                ' Compares the ten distinct column pairs of one wheel. For example, Bari with 12,
                ' 45, 12, 7, 80 matches at columns 1 and 3, and the message names Bari.
                For IndFila = 1 To 4
                    For IndColonne = (IndFila + 1) To 5
                        If MatriceControlloRipetuti(ContFila, IndFila) = MatriceControlloRipetuti(ContFila, IndColonne) Then
                            Dim Ruota11 As String = ""
                            Select Case ContFila
                                Case 1
                                    Ruota11 = "Bari"
                                Case 2
                                    Ruota11 = "Cagliari"
                                Case 3
                                    Ruota11 = "Firenze"
                                Case 4
                                    Ruota11 = "Genova"
                                Case 5
                                    Ruota11 = "Milano"
                                Case 6
                                    Ruota11 = "Napoli"
                                Case 7
                                    Ruota11 = "Palermo"
                                Case 8
                                    Ruota11 = "Roma"
                                Case 9
                                    Ruota11 = "Torino"
                                Case 10
                                    Ruota11 = "Venezia"
                                Case 11
                                    Ruota11 = "Nazionale"

                            End Select

                            MsgBox(" Attenzione c'e un numero ripetuto sulla Ruota di " & Ruota11, MsgBoxStyle.Information, Nothing)
                            ButtonAnnulla.Enabled = True
                            Exit Sub

                        End If
                    Next
                Next

            Next
            '--------------------------------------------------------------------------------------------------------------------------------------------------------------------

            AnnoEstTXT = NumUpDownAnno.Value

            ' Month and day are padded to two digits, so month 3 becomes "03" and month 11 stays
            ' "11". This keeps the stored date in the same text form that the navigation handlers
            ' match against. The year is used as is.
            If NumUpDownMese.Value < 10 Then
                MeseEstTXT = "0" & NumUpDownMese.Value
            Else
                MeseEstTXT = NumUpDownMese.Value
            End If

            If NumUpDownGiorno.Value < 10 Then
                GiornoEstTxt = "0" & NumUpDownGiorno.Value
            Else
                GiornoEstTxt = NumUpDownGiorno.Value
            End If

            Dim Datax As New StringBuilder


            '-------------------------------------------------------------------------------------------------------------------------
            '  Ciclo creazione File.txt da salvare da 1 a 11 Ruote in Ordine Alfabetico
            '-------------------------------------------------------------------------------------------------------------------------
            For IndRuota = 1 To 11

                ' Each wheel gives one line: the date, the wheel code and its five numbers, each
                ' followed by "_". An example is date_BA_12_45_3_7_80_.
                Datax.Append(AnnoEstTXT & "/" & MeseEstTXT & "/" & GiornoEstTxt & "_")

                Select Case IndRuota

                    Case 1
                        Datax.Append("BA" & "_")
                    Case 2
                        Datax.Append("CA" & "_")
                    Case 3
                        Datax.Append("FI" & "_")
                    Case 4
                        Datax.Append("GE" & "_")
                    Case 5
                        Datax.Append("MI" & "_")
                    Case 6
                        Datax.Append("NA" & "_")
                    Case 7
                        Datax.Append("PA" & "_")
                    Case 8
                        Datax.Append("RM" & "_")
                    Case 9
                        Datax.Append("TO" & "_")
                    Case 10
                        Datax.Append("VE" & "_")
                    Case 11
                        Datax.Append("RN" & "_")

                End Select

                For I = 1 To 5
                    Datax.Append(MatriceControlloRipetuti(IndRuota, I) & "_")

                Next
                Datax.AppendLine()

            Next
            '=====================================================================================================================

            Dim Salvato As Boolean = False
            Try

                ' Crea il dialogo e imposta il filtro a suo uso.
                Dim d = New SaveFileDialog
                d.Filter = " Files di Testo, storico01-oggi|*.txt"
                d.Title = "Salva estrazione in File.txt   ---->>>  storico01-oggi...... "
                d.InitialDirectory = "C:\Archivio_Estrazioni_NforLotto"
                d.FileName = IO.Path.GetFileName(Form1.NomeArchivio)

                If d.ShowDialog() = DialogResult.OK Then

                    ' The second argument opens the file for appending, so the new block is added
                    ' after the existing draws instead of replacing them.
                    mystreamwriter = New StreamWriter(d.FileName, True)
                    Using (mystreamwriter)
                        mystreamwriter.Write(Datax)
                        Salvato = True
                        ' Chiude il canale.
                        mystreamwriter.Close()
                        mystreamwriter.Dispose()
                        MsgBox(" Nuova Estrazione Salvata ", MsgBoxStyle.Information, Nothing)
                    End Using

                End If

            Catch ex As Exception
                MsgBox(" File Archivio: " & ex.Message, MsgBoxStyle.Information, Nothing)

            End Try

            ' Salvato is set only after the write. A cancelled dialog or an exception stops here,
            ' before Form1's lists are touched, so memory changes only when the file has been
            ' written.
            If Not Salvato Then
                ButtonAnnulla.Enabled = True
                Exit Sub
            End If

            DatauEA = ""
            ' ListaRuote gives the same wheel order as the file loop. IndRuota - 1 turns the
            ' 1-based wheel index into the array index.
            ListaRuote = {"BA", "CA", "FI", "GE", "MI", "NA", "PA", "RM", "TO", "VE", "RN"}

            '-------------------------------------------------------------------------------------------------------------------------
            ' Ciclo Aggiornamento da 1 a 11 --Form1.DataArchivio, Form1.RuoteArchivio, Form1.PrimoEstr, Form1.SecondoEstr e LstArchivio
            '-------------------------------------------------------------------------------------------------------------------------
            For IndRuota = 1 To 11

                DatauEA = AnnoEstTXT & "/" & MeseEstTXT & "/" & GiornoEstTxt

                ' Each wheel appends one entry to every parallel list, keeping DataArchivio,
                ' RuoteArchivio and the five extract lists the same length.
                ' Inserisci_UltimaEstrazione depends on that.
                Form1.DataArchivio.Add(DatauEA)

                DatauEA = DatauEA & "  " & ListaRuote(IndRuota - 1) & "            "

                Form1.RuoteArchivio.Add(ListaRuote(IndRuota - 1))

                For I = 1 To 5
                    DatauEA = DatauEA & MatriceControlloRipetuti(IndRuota, I) & "            "

                    Select Case I

                        Case 1
                            Form1.PrimoEstr.Add(MatriceControlloRipetuti(IndRuota, I))
                        Case 2
                            Form1.SecondoEstr.Add(MatriceControlloRipetuti(IndRuota, I))
                        Case 3
                            Form1.TerzoEstr.Add(MatriceControlloRipetuti(IndRuota, I))
                        Case 4
                            Form1.QuartoEstr.Add(MatriceControlloRipetuti(IndRuota, I))
                        Case 5
                            Form1.QuintoEstr.Add(MatriceControlloRipetuti(IndRuota, I))

                    End Select

                Next
                Form1.LstArchivio.Add(DatauEA)
                DatauEA = ""
            Next

            ' NumEA counts archive rows, not draws, so it grows by 11 for each confirmed draw. Its
            ' last entry is the date just added.
            NumEA = Form1.DataArchivio.Count

            Form1.DataUltEstraz = Form1.DataArchivio(NumEA - 1)

            Form1.NumEstrazArch = NumEA

            LabelUEA.Text = " Ultima Estr. in Archivio del  " & Form1.DataUltEstraz
            LabelNEA.Text = " Numero Estr. in Archivio   " & Form1.NumEstrazArch

            Form1.TextBoxDataEstrazione.Text = Form1.DataArchivio.Item(NumEA - 1).ToString

            '----------------------------------------------------------------------------------------
            ' Codice aggiunto per la RINOMINA del file archivio
            '----------------------------------------------------------------------------------------
            Dim text1 As String = Form1.TextBoxDataEstrazione.Text.Trim.Replace("/", "-")

            Try

                ' textx is the archive's last date read before this draw was added, so it names
                ' the file as it was, while text1 carries the new last date. Slashes become hyphens
                ' because they cannot appear in a file name. The old name is looked up in the
                ' folder of the archive that was opened.
                Dim Cartella As String = Path.GetDirectoryName(Form1.NomeArchivio)
                ' If the file under the old name is not in that folder, RenameFile throws. Then
                ' the message is shown and NomeArchivio keeps its old value, while the in-memory
                ' archive still holds the new draw.
                My.Computer.FileSystem.RenameFile(Path.Combine(Cartella, "storico01-oggi-" & textx.Trim & ".txt"), "storico01-oggi-" & text1.Trim & ".txt")
                Form1.NomeArchivio = Path.Combine(Cartella, "storico01-oggi-" & text1.Trim & ".txt")

            Catch ex As Exception
                MsgBox(ex.Message & " é stato selezionato un archivio non previsto.", , Nothing)

            End Try

            '===========================================================================================
            ButtonIndietro.Enabled = True
            ButtonAvanti.Enabled = True
            BtnIndietrodi10.Enabled = True
            BtnAvantidi10.Enabled = True
            BtnNewEstraz.Enabled = True
            ButtonConferma.Enabled = False
            CambiaStatoBtnSalva()
        ElseIf RisposestaSalva = MsgBoxResult.No Then
            ButtonAnnulla.Enabled = True
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Abandons entry. It resets the entry interface, restores navigation, hides the paste button,
    ''' switches the confirm button back if it reads "SALVA", and reloads the archive from file.
    ''' </summary>
    Private Sub ButtonAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAnnulla.Click

        Azzera_InterfacciaInsN()

        ButtonIndietro.Enabled = True
        ButtonAvanti.Enabled = True
        BtnIndietrodi10.Enabled = True
        BtnAvantidi10.Enabled = True
        ButtonConferma.Enabled = False
        BtnNewEstraz.Enabled = True
        BtnIncollaEstrazioni.Visible = False

        If ButtonConferma.Text.Trim = "SALVA" Then
            CambiaStatoBtnSalva()
        End If

        Carica_Archivio_Estrazioni2("")

    End Sub

    ''' <summary>
    ''' Finds the current draw by scanning DataArchivio from the end for the shown date, so IndC
    ''' ends on that date's last row. A match only at index 0, or no match, leaves IndC at 0 and
    ''' nothing changes.
    ''' </summary>
    Private Sub ButtonIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonIndietro.Click

        Dim Data3, Data4 As String
        Dim IndAA, IndC, IndR As Integer
        Data4 = AnnoTxt & "/" & MeseTXt & "/" & GiornoTxt

        IndC = 0
        For IndAA = Form1.DataArchivio.Count - 1 To 1 Step -1

            Data3 = Form1.DataArchivio(IndAA)

            If Data4 = Data3 Then

                IndC = IndAA
                Exit For
            End If

        Next

        If IndC = 0 Then
            Exit Sub
        End If

        ' Walks back to the first row with a different date, which is the last row of the previous
        ' draw. Inserisci_UltimaEstrazione then shows every row with that date. If none differs,
        ' IndC still points to the current draw and the counter is left as is.
        For IndR = IndC To 1 Step -1

            Dim Data5 As String = Form1.DataArchivio(IndR)

            If Data4 <> Data5 Then

                IndC = IndR
                Dim NumeroEstr As Integer = CInt(LblConta.Text)
                LblConta.Text = CStr(NumeroEstr - 1)
                Exit For

            End If
        Next

        Inserisci_UltimaEstrazione(Form1.DataArchivio(IndC), IndC)


    End Sub

    ''' <summary>
    ''' Locates the current draw exactly as ButtonIndietro_Click does, from the last row carrying
    ''' the shown date.
    ''' </summary>
    Private Sub ButtonAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAvanti.Click

        Dim Data3, Data4 As String
        Dim IndAA, IndC, IndR As Integer
        Data4 = AnnoTxt & "/" & MeseTXt & "/" & GiornoTxt

        IndC = 0
        For IndAA = Form1.DataArchivio.Count - 1 To 1 Step -1

            Data3 = Form1.DataArchivio(IndAA)

            If Data4 = Data3 Then

                IndC = IndAA
                Exit For
            End If

        Next

        If IndC = 0 Then
            Exit Sub
        End If

        ' Walks forward to the first row with a later date, which is the first row of the next
        ' draw, and raises the counter by one. On the last draw no row differs, so the same draw
        ' is shown again.
        For IndR = IndC To Form1.DataArchivio.Count - 1

            Dim Data5 As String = Form1.DataArchivio(IndR)

            If Data4 <> Data5 Then

                IndC = IndR
                Dim NumeroEstr As Integer = CInt(LblConta.Text)
                LblConta.Text = CStr(NumeroEstr + 1)
                Exit For

            End If
        Next

        Inserisci_UltimaEstrazione(Form1.DataArchivio(IndC), IndC)

    End Sub

    Private Sub TimerOrario_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOrario.Tick
        ' Shows the local time as a long time string on each tick.
        LabelOrario.Text = My.Computer.Clock.LocalTime.ToLongTimeString
    End Sub

    Private Sub BtnOpBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpBrowser.Click
        ' Opens the results page in the default browser. Any failure to start it is reported as a
        ' missing network connection, with the exception text appended.
        Try
            System.Diagnostics.Process.Start("http://www.lottomaticaitalia.it/lotto/risultatieconcorsi/estrazioni_ultime.html")

        Catch ex As Exception
            MsgBox(" Non sei collegato alla Rete Internet !" & ex.Message, MsgBoxStyle.Information, Nothing)

        End Try
    End Sub

    Private Sub BtnEvidenziaN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEvidenziaN.Click

        FormSelezionaNumeri.Show()

    End Sub

    ''' <summary>
    ''' Recolours the grid from LstEvidenziaN and Colori: listed numbers get their colour and all
    ''' others white. The loop stops at the first empty box, so boxes after it keep their previous
    ''' colour.
    ''' </summary>
    Public Sub EvidenziaNumeri()

        For Each Txt As Control In TableLayoutPanel2.Controls

            If Txt.Text = "" Then
                Exit Sub
            End If

            If CInt(Txt.Text) > 0 And LstEvidenziaN.Contains(CShort(CInt(Txt.Text))) Then
                Txt.BackColor = Colori.Item(CShort(CInt(Txt.Text)))

            Else
                Txt.BackColor = Color.White

            End If

        Next

    End Sub

    ''' <summary>
    ''' Marks numbers that appear in more than one box of the whole grid, across all wheels. A box
    ''' already YellowGreen is skipped. Otherwise each match against another box with a positive
    ''' number raises the pair's colour from YellowGreen to Yellow to Red, depending on Txt1's
    ''' colour at that moment.
    ''' </summary>
    Public Sub EvidenziaNumeriRipetuti()

        For Each Txt1 As Control In TableLayoutPanel2.Controls

            If Txt1.Text = "" Then
                Exit Sub
            End If

            ' Skips boxes already paired. With 7 in two boxes A and B, A's pass turns both
            ' YellowGreen and adds 7 with DarkOrange, then B is skipped as YellowGreen.
            If Txt1.BackColor = Color.YellowGreen Then

            Else

                For Each Txt2 As Control In TableLayoutPanel2.Controls

                    If Txt1.TabIndex <> Txt2.TabIndex Then

                        If Txt2.Text <> "" AndAlso CInt(Txt2.Text) > 0 Then

                            If CInt(Txt2.Text) = CInt(Txt1.Text) Then

                                If Txt1.BackColor = Color.Yellow Then
                                    Txt1.BackColor = Color.Red
                                    Txt2.BackColor = Color.Red
                                    Colori(CShort(CInt(Txt2.Text))) = Color.Red
                                ElseIf Txt1.BackColor = Color.YellowGreen Then
                                    Txt1.BackColor = Color.Yellow
                                    Txt2.BackColor = Color.Yellow
                                    Colori(CShort(CInt(Txt2.Text))) = Color.Yellow

                                Else
                                    Txt1.BackColor = Color.YellowGreen
                                    Txt2.BackColor = Color.YellowGreen

                                End If


                                ' The first match of a number adds it to LstEvidenziaN with
                                ' DarkOrange. Later matches leave the list alone, while the Yellow
                                ' and Red branches have already overwritten its entry in Colori.
                                If Not LstEvidenziaN.Contains(CShort(CInt(Txt1.Text))) Then
                                    LstEvidenziaN.Add(CShort(CInt(Txt1.Text)))
                                    Colori(CShort(CInt(Txt1.Text))) = Color.DarkOrange
                                End If

                            End If

                        End If

                    End If

                Next

            End If

        Next

    End Sub

    Private Sub BtnIndietrodi10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIndietrodi10.Click


        ' Locates the current draw as ButtonIndietro_Click does, scanning DataArchivio from the
        ' end for the shown date.
        Dim Data3, Data4 As String
        Dim IndAA, IndC, IndR As Integer
        Data4 = AnnoTxt & "/" & MeseTXt & "/" & GiornoTxt

        IndC = 0
        For IndAA = Form1.DataArchivio.Count - 1 To 1 Step -1

            Data3 = Form1.DataArchivio(IndAA)

            If Data4 = Data3 Then

                IndC = IndAA
                Exit For
            End If

        Next

        If IndC = 0 Then
            Exit Sub
        End If

        For IndR = IndC To 1 Step -110

            Dim Data5 As String = Form1.DataArchivio(IndR)

            If Data4 <> Data5 Then

                IndC = IndR
                Dim NumeroEstr As Integer = CInt(LblConta.Text)
                ' The shown counter is lowered by 10 when a row with a different date is found.
                ' Inserisci_UltimaEstrazione then shows every row carrying that row's date.
                LblConta.Text = CStr(NumeroEstr - 10)
                Exit For

            End If
        Next

        Inserisci_UltimaEstrazione(Form1.DataArchivio(IndC), IndC)

    End Sub

End Class
