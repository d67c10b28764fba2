''' <summary>
''' Asks for three numbers from 1 to 90, then tries each value 1 to 90 as a fourth number, passes
''' the four to Form1.VSort and Form1.FnzDC, and keeps each value for which FnzDC returns 90. Hits
''' from the current run go to ListBox1, and ListBox2 gathers hits across runs until ButtonCanc
''' clears it.
''' </summary>
Public Class TestSomma90

    Private VettNum(3) As Integer

    Private Sub ButtonAvvia_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles ButtonAvvia.Click
        CalcolaSomma90()
    End Sub
    'Analizza le terne
    Public Sub CalcolaSomma90()
        Dim x As Integer = 0
        Dim numero(3) As Integer

        ListBox1.Items.Clear()
        TextBoxPosNum.Text = ""
        For riga = 0 To 2
            x = 0
            ' Empty or cancelled input gives 0, which aborts the whole routine; clamping turns 500
            ' into 91, so it is rejected.
            x = Math.Max(-1, Math.Min(91, Val(InputBox("Inserire Numero in posizione " & riga + 1 & " della combinazione :", "Inserisci Numero", ""))))
            If x = 0 Then
                MsgBox("Devi inserire un numero da 1 a 90, (Annullo)", 64, "Parametro errato") : Exit Sub
            ElseIf Not IsNumeric(x) Or x < 1 Or x > 90 Then
                ' Lowering riga makes the loop ask for the same position again.
                riga = riga - 1 : MsgBox("Devi inserire un numero da 1 a 90 ", 64, "Parametro errato")
            Else
                VettNum(riga) = x
                TextBoxPosNum.Text = TextBoxPosNum.Text & "  " & VettNum(riga)
            End If
        Next riga
        Dim i As Integer
        For i = 1 To 90
            Dim j As Integer
            For j = 0 To 3
                numero(j) = VettNum(j)
            Next j
            numero(3) = i
            Form1.VSort(numero, 4)
            Dim s As Integer
            s = Form1.FnzDC(numero)
            If s = 90 Then
                If Not ListBox1.Items.Contains(i) Then ListBox1.Items.Add(i)
                ' immetti numero nella lista dei totali se non è già presente
                If Not ListBox2.Items.Contains(i) Then ListBox2.Items.Add(i)
            End If
        Next i
    End Sub
    Private Sub ButtonCanc_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCanc.Click
        ' Only the cumulative list is cleared, while ListBox1 is reset at each run.
        ListBox2.Items.Clear()
    End Sub
End Class
