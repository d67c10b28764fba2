Public Class FormSelezionaNumeri
    'Primo Vettore e' statico con lunghezza 90.
    Private VettNsclelti(89) As Integer
    ''' <summary>
    ''' Num is the last number clicked. CaricaVettori uses it in place of a parameter.
    ''' </summary>
    Private Num As Integer = 0
    ''' <summary>
    ''' This counts the non-zero slots in VettNsclelti and is shown in TextBoxTotNum.
    ''' </summary>
    Private Conta As Integer

    Private Sub FormSelezionaNumeri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'se la lista è gia stata popolata carica i numeri e i colori sul Pannello
        If Form_Archivio.LstEvidenziaN.Count > 0 Then
            'Carica Dati
            CaricaDati(Form_Archivio.LstEvidenziaN)
        End If

    End Sub


    Private Sub FrmSelezNumeri_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim colorIni As Color
        Dim colorFin As Color
        Dim LinearBrush As Drawing2D.LinearGradientBrush

        colorIni = Color.LimeGreen
        colorFin = Color.OrangeRed

        ' The gradient runs left to right across the whole form width.
        LinearBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(Width, 0), colorIni, colorFin)
        e.Graphics.FillRectangle(LinearBrush, 0, 0, Width, Height)
        LinearBrush.Dispose()

    End Sub

    Public Sub CaricaDati(ByRef ListaN As List(Of Int16))
        'carica i numeri e i colori sul Pannello
        Dim el As Control
        ' Label2 sits in the panel with TabIndex 90, so the < 91 test keeps it out of the Colori
        ' lookup.
        Array.Clear(VettNsclelti, 0, VettNsclelti.Length)
        Conta = 0
        For Each el In Panel1.Controls
            'scorre i controlli nel Pannello e chiede se è un numero della lotteria gia selezionato
            If el.TabIndex + 1 < 91 And ListaN.Contains(CType(el.TabIndex + 1, Int16)) Then
                'qui sono quelli che gia sono stati inseriti e che devono essere ancora evidenziati 
                el.BackColor = Form_Archivio.Colori(CType(el.TabIndex + 1, Int16))
                VettNsclelti(Conta) = el.TabIndex + 1
                Conta += 1
            Else
                el.BackColor = Color.White
            End If
        Next

        TextBoxTotNum.Text = CType(ListaN.Count, String)
        ButtonInserisci.Enabled = False

    End Sub


    Public Sub CaricaVettori()
        'le azioni eseguite su vettore statici di N.90 interi 0...89

        If Conta < 91 Then
            'scorre il vettore cercando se il num. selezionato e' Gia' presente nel vettore
            For r As Int32 = 0 To 89
                ' A zero slot means empty. Numbers run 1 to 90, so zero never matches a real
                ' number. A removal leaves a hole that the insert loop below reuses.
                If VettNsclelti(r) = Num Then
                    'se lo trova, lo rimuove
                    VettNsclelti(r) = 0
                    'decremento del contatore
                    Conta -= 1
                    TextBoxTotNum.Text = CType(Conta, String)
                    'reset: colora il bottone correlato al numero rimosso con il colore originale
                    Form_Archivio.Colori(CType(Num, Int16)) = Color.White
                    Exit Sub
                End If
            Next
            'se non lo trova lo inserisce
            For r As Int32 = 0 To Conta
                ' With Conta slots filled, one of the indices 0 to Conta must still be zero, so
                ' the loop stops at Conta.
                If VettNsclelti(r) = 0 Then
                    VettNsclelti(r) = Num
                    Conta += 1
                    TextBoxTotNum.Text = CType(Conta, String)
                    Exit Sub
                End If
            Next

        End If

    End Sub

    Private Sub BtnGruppo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn90.Click, Btn89.Click, _
    Btn88.Click, Btn87.Click, Btn86.Click, Btn85.Click, Btn84.Click, Btn83.Click, Btn82.Click, Btn81.Click, Btn80.Click, _
    Btn79.Click, Btn78.Click, Btn77.Click, Btn76.Click, Btn75.Click, Btn74.Click, Btn73.Click, Btn72.Click, Btn71.Click, _
    Btn70.Click, Btn69.Click, Btn68.Click, Btn67.Click, Btn66.Click, Btn65.Click, Btn64.Click, Btn63.Click, Btn62.Click, _
    Btn61.Click, Btn60.Click, Btn59.Click, Btn58.Click, Btn57.Click, Btn56.Click, Btn55.Click, Btn54.Click, Btn53.Click, _
    Btn52.Click, Btn51.Click, Btn50.Click, Btn49.Click, Btn48.Click, Btn47.Click, Btn46.Click, Btn45.Click, Btn44.Click, _
    Btn43.Click, Btn42.Click, Btn41.Click, Btn40.Click, Btn39.Click, Btn38.Click, Btn37.Click, Btn36.Click, Btn35.Click, _
    Btn34.Click, Btn33.Click, Btn32.Click, Btn31.Click, Btn30.Click, Btn29.Click, Btn28.Click, Btn27.Click, Btn26.Click, _
    Btn25.Click, Btn24.Click, Btn23.Click, Btn22.Click, Btn21.Click, Btn20.Click, Btn19.Click, Btn18.Click, Btn17.Click, _
    Btn16.Click, Btn15.Click, Btn14.Click, Btn13.Click, Btn12.Click, Btn11.Click, Btn10.Click, Btn9.Click, Btn8.Click, _
    Btn7.Click, Btn6.Click, Btn5.Click, Btn4.Click, Btn3.Click, Btn2.Click, Btn1.Click

        Dim B As Button

        B = TryCast(sender, Button)
        ' Btn1 has TabIndex 0 and Btn90 has 89, so the number is TabIndex + 1. Changing the tab
        ' order in the designer renumbers the buttons. Num must be set before CaricaVettori, which
        ' reads it.
        Num = B.TabIndex + 1

        ' White is the only marker for "not selected", so the colour test here and the slot vector
        ' toggle together on each click.
        If B.BackColor = Color.White Then
            'Evidenzia Numero nella Colonna
            'se il Colore è bianco Colora di nuovo quello Prefissato
            B.BackColor = Me.BtnColori.BackColor
            'Tiene Traccia del Colore che cambia
            Form_Archivio.Colori(CType(B.TabIndex + 1, Int16)) = Me.BtnColori.BackColor

        Else
            'se è colorato rimetti il colore Bianco
            B.BackColor = Color.White

        End If
        'Forza l'aggiornamento visivo del controllo chiamato
        Application.DoEvents()

        'carica i vettori di lavoro
        CaricaVettori()

    End Sub

    Private Sub BtnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReset.Click
        Num = 0
        Conta = 0

        For k As Int32 = 0 To VettNsclelti.Length - 1
            VettNsclelti(k) = 0
        Next
        'scorre la tabella e ricolora di bianco i controlli
        For Each componente As Control In Panel1.Controls

            If componente.BackColor <> Color.White Then
                componente.BackColor = Color.White
            End If

        Next

        'svuota la lista e libera il vettore con i colori
        ListBoxNum.Items.Clear()
        Form_Archivio.LstEvidenziaN.Clear()
        FuncResetColorEvidenzia()
        TextBoxTotNum.Text = CType(Conta, String)

        ButtonInserisci.Enabled = True

    End Sub

    Private Sub ButtonInserisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInserisci.Click

        ' Confirm appends to LstEvidenziaN and then disables itself, so the same numbers are not
        ' added twice. Only Reset enables it again.
        If Conta > 0 Then
            'inserisce i numeri nella lista delle evidenze
            For p As Int32 = 0 To VettNsclelti.Length - 1
                'se il numero è diverso da zero nel vettore
                If VettNsclelti(p) <> 0 Then
                    ' Numbers are listed in slot order, not numeric order. For example, picking 5
                    ' and 7, removing 5, then picking 3 lists 3 then 7.
                    ListBoxNum.Items.Add(VettNsclelti(p))
                    'carica la ListaN
                    Form_Archivio.LstEvidenziaN.Add(CShort(VettNsclelti(p)))
                End If
            Next
            'blocca il bottone
            ButtonInserisci.Enabled = False
        End If

    End Sub

    Private Sub BtnColori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnColori.Click

        If ColorDialogX.ShowDialog = Windows.Forms.DialogResult.OK Then
            'assegna il Colore al BottoneCorrente
            BtnColori.BackColor = ColorDialogX.Color
        End If

    End Sub

    Private Sub LblColor5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblColor7.Click, LblColor6.Click, LblColor5.Click, LblColor4.Click, LblColor3.Click, LblColor2.Click

        Dim LC As Label
        Dim MyColor As Color

        LC = TryCast(sender, Label)
        ' Each swatch's ForeColor equals its BackColor, which hides the "X". The new colour
        ' applies only to numbers selected afterwards.
        MyColor = LC.BackColor

        BtnColori.BackColor = MyColor

    End Sub

End Class
