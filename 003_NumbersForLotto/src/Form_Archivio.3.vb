' Code-behind for the archive form's buttons and its paste box. The form steps through the
' archived draw dates held in Form1.DataArchivio. It also turns draw text pasted into
' RichTextBoxIncolla into numbers that fill the blank fields of TableLayoutPanel2. Pasting and
' confirming are two-stage toggles keyed on button captions and colours. Confirming a paste flips
' ButtonConferma between "Conferma" and "SALVA".
Partial Public Class Form_Archivio
    Inherits System.Windows.Forms.Form

#Region "Bottoni"
    Private Sub BtnAvantidi10_Click(sender As Object, e As EventArgs) Handles BtnAvantidi10.Click
        ' Builds the selected date as year/month/day joined by slashes, so it can be matched
        ' against DataArchivio entries.
        Dim DataSelezionato As String = AnnoTxt & "/" & MeseTxt & "/" & GiornoTxt
        Dim k As Integer = 0

        For i As Integer = Form1.DataArchivio.Count - 1 To 1 Step -1
            If DataSelezionato = Form1.DataArchivio.Item(i) Then
                k = i
                Exit For
            End If
        Next

        If k = 0 Then Exit Sub

        ' Steps forward from the match in strides of 110 and stops at the first entry whose date
        ' differs; the counter label then grows by 10. If every visited entry matches, k stays at
        ' the match and the label is unchanged.
        For i As Integer = k To Form1.DataArchivio.Count - 1 Step 110
            If DataSelezionato <> Form1.DataArchivio.Item(i) Then
                k = i
                Dim contatore As Integer = CInt(LblConta.Text)
                LblConta.Text = CStr(contatore + 10)
                Exit For
            End If
        Next
        ' Passes both the date and its index, so the draw at the final position is the one loaded.
        Inserisci_UltimaEstrazione(Form1.DataArchivio.Item(k), k)

    End Sub

    Private Sub LblConta_Click(sender As Object, e As EventArgs) Handles LblConta.Click
        LblConta.Text = "0"
    End Sub

    'Incolla Estrazioni dal Web
    Private Sub BtnIncollaEstrazioni_Click(sender As Object, e As EventArgs) Handles BtnIncollaEstrazioni.Click
        CambiaColoreRTB()
        MonthCalendar1.SendToBack()
        RichTextBoxIncolla.BringToFront()
        RichTextBoxIncolla.Visible = True
        RTBCeI()
    End Sub

    Friend Sub RTBCeI()
        ' The caption is the state: the first call shows the instructions and the second confirms
        ' the pasted draws.
        If BtnIncollaEstrazioni.Text.Trim = "Copia Incolla Estrazioni" Then
            BtnIncollaEstrazioni.Text = "Confermi le estrazioni ?"
            RichTextBoxIncolla.Text = "Incolla quì le Estrazioni, con o senza i nomi delle Ruote, non inserire Date o altri numeri" & Environment.NewLine & _
                                        "Cliccare il pulsante destro del Mouse..." & Environment.NewLine
        Else
            ' Parsing runs before the paste box is cleared, because it reads the box's text.
            Conferma_Estrazione()
            BtnIncollaEstrazioni.Text = "Copia Incolla Estrazioni"
            BtnIncollaEstrazioni.Visible = False
            RichTextBoxIncolla.SendToBack()
            RichTextBoxIncolla.Visible = False
            RichTextBoxIncolla.Clear()
            BtnIncollaEstrazioni.ForeColor = Color.Blue
            CambiaStatoBtnSalva()
        End If
    End Sub

    'SALVA Dati in Archivio Mese
    Friend Sub CambiaStatoBtnSalva()
        ' The caption both holds the state and is what the user sees.
        If ButtonConferma.Text.Trim = "Conferma" Then
            ButtonConferma.Text = "SALVA"
            ButtonConferma.BackColor = Color.Coral
        Else
            ButtonConferma.Text = "Conferma"
            ButtonConferma.BackColor = Color.LightBlue
        End If
    End Sub

#End Region

#Region "Menu Richtext Box"
    Private Sub CancellaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CancellaToolStripMenuItem.Click
        RichTextBoxIncolla.Clear()
    End Sub

    ''' <summary>
    ''' Does the same as the second stage of RTBCeI, but also toggles the box colour and flips the
    ''' save button before parsing.
    ''' </summary>
    Private Sub ConfermaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfermaToolStripMenuItem.Click
        CambiaColoreRTB()
        CambiaStatoBtnSalva()
        Conferma_Estrazione()
        BtnIncollaEstrazioni.Text = "Copia Incolla Estrazioni"
        BtnIncollaEstrazioni.Visible = False
        RichTextBoxIncolla.SendToBack()
        RichTextBoxIncolla.Visible = False
        RichTextBoxIncolla.Clear()
        BtnIncollaEstrazioni.ForeColor = Color.Blue
    End Sub

    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        RichTextBoxIncolla.Undo()
    End Sub

    Private Sub SelectedAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectedAllToolStripMenuItem.Click
        RichTextBoxIncolla.SelectAll()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        RichTextBoxIncolla.Copy()
    End Sub

    Private Sub IncollaToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles IncollaToolStripMenuItem.Click
        ' The instruction text appended after the paste contains no digits, so parsing ignores it.
        RichTextBoxIncolla.Text = ""
        RichTextBoxIncolla.Font = New Drawing.Font("Comic Sans MS", 10, Drawing.FontStyle.Bold)
        RichTextBoxIncolla.Paste()
        RichTextBoxIncolla.AppendText(" Per inserire i Dati devi Confermare, premere il pulsante destro del Mouse." & Environment.NewLine & _
                                      " Terminato di caricare tutte le Estrazioni e averle prima Salvate, spegnere e Riavviare il Programma. ")
        ' Chocolate marks pending pasted text; confirming sets the colour back to blue.
        BtnIncollaEstrazioni.ForeColor = Color.Chocolate
    End Sub

    Private Sub TagliaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TagliaToolStripMenuItem.Click
        RichTextBoxIncolla.Cut()
    End Sub

    Private Sub AccodaTestoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccodaTestoToolStripMenuItem.Click
        RichTextBoxIncolla.Paste()
    End Sub

#End Region

    'Incolla Estrazione Web -> Insert Campi
    'Ottenimento Esclusivamentenumeri
    Friend Sub Conferma_Estrazione()
        Dim TestoRichTx As String = RichTextBoxIncolla.Text
        Dim Str As String = ""
        Dim flag As Integer = 0
        ' A digit run of one or two digits gets ";" after it when a non-digit follows. For
        ' example, "Bari 12 5 78" becomes "12;5;78". Once a run reaches three digits the counter
        ' is not reset, so later digits are joined without separators.
        For Each c As Char In TestoRichTx
            If IsNumeric(c) Then
                Str += c
                flag += 1
            Else
                If flag = 1 Or flag = 2 Then
                    Str += ";"
                    flag = 0
                End If
            End If
        Next

        ' Str holds only digits and ";", so only the semicolon actually splits it.
        Dim Estraz As String() = Str.Split(" "c, ";"c, "."c)

        'Inserire Estraz in una Lista
        Dim Lista As New List(Of String)

        For Each Sequ As String In Estraz
            ' Empty pieces, such as a trailing one after the last ";", fail IsNumeric and are
            ' dropped.
            If IsNumeric(Sequ) Then
                Lista.Add(Sequ)
            End If
        Next

        ' A blank control gets the number at position TabIndex-1, so TabIndex 1 takes the first
        ' number. Filled controls keep their text and their number is skipped.
        For Each ctl As Control In TableLayoutPanel2.Controls
            Try
                If ctl.Text.Trim = "" Then
                    ctl.Text = Lista.Item(ctl.TabIndex - 1)
                End If
            Catch ex As Exception
                Dim TestoMsg As String = " Numero non valido, Formato non valido,  Errore "
                MsgBox(TestoMsg, MsgBoxStyle.Information)
                ButtonConferma.Enabled = False
                ctl.Focus()
                Exit Sub
            End Try
        Next
    End Sub

    'Cambia Colore al Richtextbox
    Friend Sub CambiaColoreRTB()
        'Yellow -> DarkTurquoise
        If RichTextBoxIncolla.BackColor = Color.Yellow Then
            ' Two colours alternate, so each call flips the box's background.
            RichTextBoxIncolla.BackColor = Color.DarkTurquoise
        Else
            RichTextBoxIncolla.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub BtnEvRipetuti_Click(sender As Object, e As EventArgs) Handles BtnEvRipetuti.Click
        EvidenziaNumeriRipetuti()
    End Sub

    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles BtnClear.Click
        ' Empties the list before EvidenziaNumeri runs again.
        LstEvidenziaN.Clear()
        EvidenziaNumeri()
    End Sub

End Class
