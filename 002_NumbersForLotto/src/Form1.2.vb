' Main window logic for a lotto number tool. On first load it seeds a folder with the draws
' archive, then collects three five-number combinations through input boxes and hands off to the
' parameter search and the main processing. Form-level fields hold all shared state. The Consenso
' flags set the order of operations: processing can start only after a complete data entry, and
' data entry is refused once processing has begun. The pause and stop handlers write Pausa, and
' each handler calls Application.DoEvents so the interface keeps responding.
Imports System.IO
Imports System.IO.File
Imports System.Media
Imports System.Runtime

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Field initializers run before this body, so NumeroVersione already holds its value when
        ' the title is built.
        Me.Text = " Numbers for Lotto     " + NumeroVersione + "     .:. - by Dario - .:. "
        Me.TLabelStato.Text = " Stato:  Attivato - Click and Go "
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata InitializeComponent().

    End Sub

    Dim NumeroVersione As String = " v.1.0.5.3 "                         'numero versione da assegnare all'installer.
    Dim NomeArchivio As String = ""                     'è il nome completo del file archivio
    Dim temp As Integer = 0
    Dim min As Integer = 0
    Dim FlagSimula As Boolean = True
    Dim Consenso As Boolean = False
    Dim Consenso2 As Boolean = False
    ''' <summary>
    ''' Set when processing starts; while it is True, ButtonDati_Click returns at once, so the
    ''' combinations cannot be entered again.
    ''' </summary>
    Dim Consenso3 As Boolean = False
    Dim iManuale As Boolean = False
    Dim Passo As Integer = 0
    ''' <summary>
    ''' Each combination holds five numbers (bounds 0 to 4); the plain arrays are passed to VSort
    ''' after entry, while the x copies are not.
    ''' </summary>
    Dim VettComb1(4) As Integer
    Dim VettComb2(4) As Integer
    Dim VettComb3(4) As Integer
    Dim VettComb4(4) As Integer
    Dim VettComb1x(4) As Integer
    Dim VettComb2x(4) As Integer
    Dim VettComb3x(4) As Integer
    ''' <summary>
    ''' Counts started processing runs; at 0 the result lists are cleared before the run, and after
    ''' that they keep earlier results.
    ''' </summary>
    Dim Ripetizioni As Integer = 0
    Dim LstQuaterne As New List(Of String)
    Dim LstTerni As New List(Of String)

    Dim LstBoxCombRis As New List(Of String)
    Dim LstBoxAmbi As New List(Of String)
    Dim LstAmbiTutte As New List(Of String)
    Dim LstQuaterneB As New List(Of String)
    Dim LstTerniB As New List(Of String)
    Dim LstBoxCombRisB As New List(Of String)
    Dim LstBoxQuaternRipB As New List(Of String)
    Dim LstBoxAmbiB As New List(Of String)
    Dim LstPassiOk As New List(Of Integer)
    Dim LstPercCasiPositiviOk As New List(Of Integer)
    ''' <summary>
    ''' An upper bound of 89 gives 90 slots, indices 0 to 89.
    ''' </summary>
    Dim VetCoefic(89) As Double '(90-1>>89)
    Dim VetN90(89) As Integer
    Dim SortiN90(89) As Integer
    Dim SortiN90Totali(89) As Integer
    Dim Num90StatNspia(89) As Long
    Dim VirtNum90StatNspia(89) As Long
    Dim Ritardi90Numeri(89) As Integer
    Dim Frequenza90Numeri(89) As Integer
    Dim Frequenza90Numeri90cicli(89) As Integer
    Dim Frequenza90NumeriUlt2cicli(89) As Integer
    Dim ArrayIndiceFrequenze90n(89) As Double
    Dim ListaNpiuUsciti As New List(Of String)
    Dim VNJ1(4) As Integer
    Dim VNJ2(4) As Integer
    Dim VNJ3(4) As Integer
    Dim VetSN(4) As Integer 'necessaria per mostrare gli scarti in ordine ciclico
    Dim VetSJ(4) As Integer 'necessaria per mostrare gli scarti in ordine ciclico
    Dim VetDif(4) As Integer
    Dim Vetmd(4) As Integer
    Dim Vetpd(4) As Integer
    Dim VNJT1(4) As Integer
    Dim VNJT2(4) As Integer
    Dim VNJT3(4) As Integer
    ''' <summary>
    ''' Indexed by combination: Vpos0g(c) is the first number typed for combination c (0 to 2),
    ''' Vpos1g the second, and so on; slot 3 is not written during entry.
    ''' </summary>
    Dim Vpos0g(3) As Integer
    Dim Vpos1g(3) As Integer
    Dim Vpos2g(3) As Integer
    Dim Vpos3g(3) As Integer
    Dim Vpos4g(3) As Integer
    Dim LstArchivio As New List(Of String)
    Dim DataArchivio As New List(Of String)
    Dim RuoteArchivio As New List(Of String)
    Dim PrimoEstr As New List(Of String)
    Dim SecondoEstr As New List(Of String)
    Dim TerzoEstr As New List(Of String)
    Dim QuartoEstr As New List(Of String)
    Dim QuintoEstr As New List(Of String)
    Dim lstNumScelti As New List(Of Integer)
    Dim lstNumScelti2 As New List(Of Integer)
    Dim ArrayAmbiPiùUscitiSNS(99) As String
    ''' <summary>
    ''' Thirty slots, but BtnElabora_Click clears only the first 20 before each run.
    ''' </summary>
    Dim ArrayAmbiPU(29) As String 'lista da usare in fase2: 20 keys with largest values
    Dim ArrayAmbiPURitardi(29) As Integer 'ritardi degli 20 numeri superNspia
    Dim ArrayTerniPU(9) As String 'proviene da cerca parametri X
    Dim ArrayQtrnPU(4) As String 'proviene da cerca parametri X
    Dim ArrayCinqPU(3) As String ' cerca parametri
    Dim ArrayCinqPU2(4) As String
    ''' <summary>
    ''' lstNumScelti2 is initialized earlier in declaration order and is still empty here, so the
    ''' bound is 0 - 1 = -1 and ArrayX starts as a zero-length array.
    ''' </summary>
    Dim ArrayX(lstNumScelti2.Count - 1) As Integer
    ''' <summary>
    ''' 1 means running, 0 paused and 2 stopped, as toggled by BtnPausa_Click and set by
    ''' BtnStop_Click.
    ''' </summary>
    Dim Pausa As Integer = 1
    Dim LstMieiNumeri As New List(Of Integer)

    Dim LstStatEstrazFreq90n As New List(Of Integer)
    Dim LstPrimoEstrRuota As New List(Of Integer)

    Dim LstSecondoEsRuota As New List(Of Integer)

    Dim LstTerzoEstrRuota As New List(Of Integer)

    Dim LstQuartoEstRuota As New List(Of Integer)

    Dim LstQuintoEstRuota As New List(Of Integer)


    Dim ArchVirtPrimoEstr As New List(Of Integer) 'lista degli archivi virtuali dove vado a copiare ed eliminare 90
    Dim ArchVirtSecondoEs As New List(Of Integer)
    Dim ArchVirtTerzoEstr As New List(Of Integer)
    Dim ArchVirtQuartoEst As New List(Of Integer)
    Dim ArchVirtQuintoEst As New List(Of Integer)

    Dim listaMetodoX As New List(Of Integer)

    Dim lstNumpiùSimulazioni As New List(Of Integer)
    Dim DictRuoteNumeri As New Dictionary(Of String, String)
    Dim DictAbbRuoteNumeriNS As New Dictionary(Of String, String)
    Dim DictNspiaTot7es As New Dictionary(Of Integer, Integer)
    Dim DictAmbiSp As New Dictionary(Of String, Integer)
    Dim Mtdo As String = ""
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The archive is seeded from the embedded resource only when the folder is missing; an
            ' existing folder is left untouched even if the file inside it is absent.
            If Directory.Exists("C:\Archivio_Estrazioni_NforLotto") = False Then
                Directory.CreateDirectory("C:\Archivio_Estrazioni_NforLotto")
                Dim SW As New StreamWriter("C:\Archivio_Estrazioni_NforLotto\storico01-oggi.txt")
                SW.WriteLine(My.Resources.storico01_oggi)
                SW.Close()
                SW.Dispose()
            End If
        Catch ex As Exception
            ' Failures are only reported; loading continues and the timer still starts.
            MsgBox("Attenzione: " & ex.Message, MsgBoxStyle.Information)
        End Try
        TimerColori.Start()
    End Sub

    Private Sub ButtonDati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Consenso3 = True Then Exit Sub
        FunCambiaColoriControls()
        TextBoxComb1.Text = ""
        TextBoxComb2.Text = ""
        TextBoxComb3.Text = ""
        Label1Ruota.Text = "."
        Label2Ruota.Text = "."
        Label3Ruota.Text = "."

        ButtonVisualizza.Visible = False
        ButtonPiùSortiti.Visible = False
        ButtonEsiti.Enabled = False
        ProgressBar1.Value = 0
        iManuale = True

        ListaNpiuUsciti.Clear()
        LstPassiOk.Clear()
        LstPercCasiPositiviOk.Clear()
        ' Lets the cleared controls repaint before the blocking input boxes appear.
        Application.DoEvents()

        ImmissioneDati()
    End Sub
    ''' <summary>
    ''' Returns every Gold button directly inside Panel3 to its normal color, chosen by
    ''' ColorePulsante; values other than 1 or 2 leave the button Gold, and buttons nested in child
    ''' containers are not visited.
    ''' </summary>
    Private Sub FunCambiaColoriControls()
        Dim Btn As Button
        Dim ctr As Object
        For Each ctr In Panel3.Controls
            Btn = TryCast(ctr, Button)
            If Not (Btn Is Nothing) Then
                If Btn.BackColor = Color.Gold Then
                    Select Case ColorePulsante
                        Case 1
                            Btn.BackColor = Color.Aquamarine
                        Case 2
                            Btn.BackColor = Color.MediumTurquoise
                    End Select
                End If
            End If
        Next
        Application.DoEvents()
    End Sub

    Private Sub BtnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Stop state; BtnElabora is enabled again so a new run can follow.
        Pausa = 2
        BtnElabora.Enabled = True

        Application.DoEvents()
    End Sub
    Private Sub BtnPausa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Toggles between running (1) and paused (0); after a stop (2) neither branch matches, so
        ' the click changes nothing but the repaint.
        If Pausa = 1 Then
            Pausa = 0
            BtnPausa.Text = ">"
        ElseIf Pausa = 0 Then
            Pausa = 1
            BtnPausa.Text = "||"
            LabeldiStato.Text = " Procedo a Fase3 "
        End If
        Application.DoEvents()
    End Sub

    Private Sub BtnElabora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Consenso is True only after a complete data entry, so processing cannot start on partial
        ' combinations.
        If Not Consenso Then Exit Sub
        Consenso3 = True
        ' Only the first run clears the result lists; later runs keep and extend them.
        If Ripetizioni = 0 Then

            'Azzera LstBox per sicurezza
            LstBoxAmbi.Clear()
            LstBoxCombRis.Clear()
            LstTerni.Clear()
            LstQuaterne.Clear()

            LstBoxAmbiB.Clear()
            LstTerniB.Clear()
            LstBoxQuaternRipB.Clear()
            LstBoxCombRisB.Clear()
            LstQuaterneB.Clear()
        End If
        LstPassiOk.Clear()
        LstPercCasiPositiviOk.Clear()

        ' A count of 20 covers only indices 0 to 19 of the 30 slots in ArrayAmbiPU; the other
        ' three arrays are cleared in full (10, 5 and 4 slots).
        Array.Clear(ArrayAmbiPU, 0, 20)
        Array.Clear(ArrayTerniPU, 0, 10)
        Array.Clear(ArrayQtrnPU, 0, 5)
        Array.Clear(ArrayCinqPU, 0, 4)


        ListBoxAmbi.Items.Clear()
        ListBoxSortite.Items.Clear()
        ListBoxCombRis.Items.Clear()
        ButtonVisualizza.Visible = False
        ButtonPiùSortiti.Visible = False
        TextBoxQuartinePRip.Text = ""
        LablEvideziaQpu.Text = "________________"
        BtnPausa.Text = "||"
        BtnElabora.Enabled = False
        BtnPausa.Enabled = True
        BtnStop.Enabled = True
        Ripetizioni += 1
        ' Flushes the control changes and the disabled button before the long processing starts.
        Application.DoEvents()
        Elaborazione()
    End Sub

#Region " IMMISSIONE DATI "

    ''' <summary>
    ''' Asks for three combinations of five numbers each and stores every value in three layouts. It
    ''' then reports how many numbers the combinations share, shows Dialog1 and runs the parameter
    ''' search. Consenso is cleared first, so an aborted entry leaves processing blocked.
    ''' </summary>
    Public Sub ImmissioneDati()

        Dim num As Integer = 0
        Dim num1 As Integer = 0
        Consenso = False
        While num1 < 5
            ' Val turns the reply into a Double, which is clamped to -1..91 and rounded into the
            ' Integer: "95" becomes 91, "-3" becomes -1, "7.4" becomes 7, and empty or non-numeric
            ' text becomes 0.
            num = Math.Min(Math.Max(Val(InputBox("Inserire Numero in posizione " & (num1 + 1) & " della prima combinazione :", " Inserimento manuale ", "", -1, -1)), -1), 91)
            ' For an Integer, Nothing equals 0, so a cancelled box, non-numeric text or a typed 0
            ' aborts the whole entry; numbers already accepted stay in the arrays and text boxes.
            If num = Nothing Then
                MsgBox("Devi inserire un numero da 1 a 90, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If
            ' Out-of-range values (-1 or 91 after clamping) step num1 back, so the increment below
            ' asks for the same position again.
            If Not IsNumeric(num) Or num < 1 Or num > 90 Then
                num1 -= 1
                MsgBox("Devi inserire un numero da 1 a 90 ", MsgBoxStyle.Information, "Parametro errato")
            Else
                Select Case num1
                    Case 0
                        Vpos0g(0) = num
                    Case 1
                        Vpos1g(0) = num
                    Case 2
                        Vpos2g(0) = num
                    Case 3
                        Vpos3g(0) = num
                    Case 4
                        Vpos4g(0) = num
                End Select
                VettComb1(num1) = num
                VettComb1x(num1) = num
                ' The text box gets each number as it is accepted, so it shows the order typed,
                ' not the sorted order.
                TextBoxComb1.Text = TextBoxComb1.Text & ("  " & CStr(VettComb1(num1)))
            End If
            num1 += 1
        End While '(Ciclo inserimento Cinque numeri)
        num = 0
        num1 = 0
        While num1 < 5
            num = Math.Min(Math.Max(Val(InputBox("Inserire Numero in posizione " & (num1 + 1) & " della seconda combinazione :", " Inserimento manuale ", "", -1, -1)), -1), 91)
            If num = Nothing Then
                MsgBox("Devi inserire un numero da 1 a 90, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If
            If Not IsNumeric(num) Or num < 1 Or num > 90 Then
                num1 -= 1
                MsgBox("Devi inserire un numero da 1 a 90 ", MsgBoxStyle.Information, "Parametro errato")
            Else
                Select Case num1
                    Case 0
                        Vpos0g(1) = num
                    Case 1
                        Vpos1g(1) = num
                    Case 2
                        Vpos2g(1) = num
                    Case 3
                        Vpos3g(1) = num
                    Case 4
                        Vpos4g(1) = num
                End Select
                VettComb2(num1) = num
                VettComb2x(num1) = num
                TextBoxComb2.Text = TextBoxComb2.Text & ("  " & CStr(VettComb2(num1)))
            End If
            num1 += 1
        End While '(Ciclo inserimento Cinque numeri)
        num = 0
        num1 = 0
        While num1 < 5
            num = Math.Min(Math.Max(Val(InputBox("Inserire Numero in posizione " & (num1 + 1) & " della terza combinazione :", " Inserimento manuale ", "", -1, -1)), -1), 91)
            If num = Nothing Then
                MsgBox("Devi inserire un numero da 1 a 90, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
                Exit Sub
            End If
            If Not IsNumeric(num) Or num < 1 Or num > 90 Then
                num1 -= 1
                MsgBox("Devi inserire un numero da 1 a 90 ", MsgBoxStyle.Information, "Parametro errato")
            Else
                Select Case num1
                    Case 0
                        Vpos0g(2) = num
                    Case 1
                        Vpos1g(2) = num
                    Case 2
                        Vpos2g(2) = num
                    Case 3
                        Vpos3g(2) = num
                    Case 4
                        Vpos4g(2) = num
                End Select
                VettComb3(num1) = num
                VettComb3x(num1) = num
                TextBoxComb3.Text = TextBoxComb3.Text & ("  " & CStr(VettComb3(num1)))
            End If
            num1 += 1
        End While '(Ciclo inserimento Cinque numeri)


        ' Only the plain combination arrays are passed here; the x copies and the Vpos arrays keep
        ' the typed order.
        VSort(VettComb1, 5)       'richiama la routine di ordinamento
        VSort(VettComb2, 5)
        VSort(VettComb3, 5)

        Dim i As Integer = 0

        ' Resets all 90 counters before the new combinations are analysed.
        While i < 90 : SortiN90Totali(i) = 0 : i += 1 : End While

        Dim NumComuni As Short = 0
        Dim Num2 As Short = 0
        ' Every pair of positions is compared, 25 pairs in all, and each equal pair counts once.
        ' For example, combination 1 = 5 10 20 30 40 and combination 2 = 10 11 12 13 20 give
        ' NumComuni = 2, and a number repeated inside a combination would add once per matching
        ' pair.
        For h As Integer = 0 To 4
            For k As Integer = 0 To 4
                'Verifica se ci sono numeri uguali nella prima
                'ed ultima colonna delle due combinazioni immesse
                If VettComb1(h) = VettComb3(k) Or VettComb2(h) = VettComb3(k) Then
                    ' A pair (h, k) adds at most 1 even when the first and the second combination
                    ' both match the same number of the third: 7 at position h in both and 7 in
                    ' the third gives 1, not 2.
                    Num2 += 1
                End If

                If VettComb1(h) = VettComb2(k) Then
                    NumComuni += 1
                End If

            Next
        Next

        Lbl_Nr1.Text = CStr(NumComuni)
        Lbl_Nr2.Text = CStr(Num2)

        ' ShowDialog is modal, so the steps below wait until Dialog1 is closed.
        Dialog1.ShowDialog()

        Application.DoEvents()
        ' Reached only when all fifteen numbers were accepted, which unlocks BtnElabora_Click
        ' before the parameter search runs.
        Consenso = True
        Consenso2 = True
        CercaParametri()

    End Sub

#End Region

End Class
