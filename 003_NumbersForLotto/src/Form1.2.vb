' Drives a lotto-number form: it builds the window title, makes sure an archive folder with a seed
' file exists, and handles the buttons for manual entry, processing, pause, stop and colour
' blinking. Manual entry runs from ButtonDati into ImmissioneDati, which fills the three
' combination arrays, counts the numbers they share and shows Dialog1. Only after that does it set
' Consenso and call CercaParametri. BtnElabora acts only while Consenso is True, and it sets
' Consenso3, which makes ButtonDati refuse a new entry. Pausa is shared state that the pause and
' stop buttons change while processing runs.
Imports System.Math
Imports System.IO
Partial Public Class Form1

  Inherits System.Windows.Forms.Form

  Sub New()

    ' La chiamata è richiesta da Progettazione Windows Form.
    InitializeComponent()

    ' Aggiungere le eventuali istruzioni di inizializzazione dopo InitializeComponent().
    ' Inizion Inizializzazione controlli ----- >
    ' ------------------------------------------
    Text = " Numbers for Lotto " & _
           "    " & NumeroVersione & "     " & _
         ".:." & " - by Devzero - " & ".:. "
    TLabelStato.Text = " Stato:  Attivato - Click and Go "
  End Sub
  Dim NumeroVersione As String = " v.1.0.5.4 "

  Friend NomeArchivio As String = "" ' senza estensione

  Dim temp As Integer = 0
  Dim min As Integer = 0
  Dim FlagSimula As Boolean = True ' Attiva la 1a pagina in Init
  Dim Consenso As Boolean = False
  Dim Consenso2 As Boolean = False
  Friend Consenso3 As Boolean = False
  Dim iManuale As Boolean = False
  Dim Passo As Integer = 0
  ''' <summary>
  ''' Each VettComb array has five slots, 0 to 4, one per number of a combination. The x copies keep
  ''' the numbers in the order they were typed, while the plain ones are passed to VSort.
  ''' </summary>
  Public VettComb1(4) As Integer
  Public VettComb2(4) As Integer
  Public VettComb3(4) As Integer
  Public VettComb4(4) As Integer
  Public VettComb1x(4) As Integer
  Public VettComb2x(4) As Integer
  Public VettComb3x(4) As Integer
  Public LstQuaterne As New List(Of String)
  Public LstTerni As New List(Of String)
  Public LstBoxCombRis As New List(Of String)
  Public LstBoxAmbi As New List(Of String)
  Public LstAmbiTutte As New List(Of String)
  Public LstQuaterneB As New List(Of String)
  Public LstTerniB As New List(Of String)
  Public LstBoxCombRisB As New List(Of String)
  Public LstBoxQuaternRipB As New List(Of String)
  Public LstBoxAmbiB As New List(Of String)
  Public LstPassiOk As New List(Of Integer)
  Public LstPercCasiPositiviOk As New List(Of Integer)
  ''' <summary>
  ''' Arrays declared with bound 89 hold 90 entries, indexed 0 to 89.
  ''' </summary>
  Public VetCoefic(89) As Double
  Dim VetN90(89) As Integer
  Dim SortiN90(89) As Integer
  Dim SortiN90Totali(89) As Long
  Dim Num90StatNspia(89) As Long
  Dim VirtNum90StatNspia(89) As Long
  Friend Ritardi90Numeri(89) As Integer
  Friend Frequenza90Numeri(89) As Integer
  Friend Frequenza90Numeri90cicli(89) As Integer
  Friend Frequenza90NumeriUlt2cicli(89) As Integer
  Friend ArrayIndiceFrequenze90n(89) As Double
  Dim ListaNpiuUsciti As New List(Of String)
  Dim VNJ1(4) As Integer
  Dim VNJ2(4) As Integer
  Dim VNJ3(4) As Integer
  Dim VetSN(4) As Integer
  Dim VetSJ(4) As Integer
  Dim VetDif(4) As Integer
  Dim Vetmd(4) As Integer
  Dim Vetpd(4) As Integer
  Dim VNJT1(4) As Integer
  Dim VNJT2(4) As Integer
  Dim VNJT3(4) As Integer
  ''' <summary>
  ''' These arrays have four slots, but entry writes only slots 0 to 2. Vpos0g(j) gets the first
  ''' number of combination j+1, Vpos1g(j) the second, and so on, so each array collects one column
  ''' across the three combinations.
  ''' </summary>
  Dim Vpos0g(3) As Integer
  Dim Vpos1g(3) As Integer
  Dim Vpos2g(3) As Integer
  Dim Vpos3g(3) As Integer
  Dim Vpos4g(3) As Integer
  Friend LstArchivio As New List(Of String)
  Friend DataArchivio As New List(Of String)
  Friend RuoteArchivio As New List(Of String)
  Friend PrimoEstr As New List(Of String)
  Friend SecondoEstr As New List(Of String)
  Friend TerzoEstr As New List(Of String)
  Friend QuartoEstr As New List(Of String)
  Friend QuintoEstr As New List(Of String)
  Dim Ripetizioni As Integer = 0
  Dim lstNumScelti As New List(Of Integer)
  Dim lstNumScelti2 As New List(Of Integer)
  Dim ArrayAmbiPiùUscitiSNS(99) As String
  Dim ArrayAmbiPU(29) As String
  Dim ArrayAmbiPURitardi(29) As Integer
  Dim ArrayTerniPU(9) As String
  Dim ArrayQtrnPU(4) As String
  Dim ArrayCinqPU(3) As String
  Dim ArrayCinqPU2(4) As String
  ''' <summary>
  ''' lstNumScelti2 is still empty when this initializer runs, so the bound is -1 and ArrayX starts
  ''' as an empty array.
  ''' </summary>
  Dim ArrayX(lstNumScelti2.Count - 1) As Integer
  Dim Pausa As Integer = 1
  Dim LstMieiNumeri As New List(Of Integer)
  Dim LstStatEstrazFreq90n As New List(Of Integer)
  Dim LstPrimoEstrRuota As New List(Of Integer)
  Dim LstSecondoEsRuota As New List(Of Integer)
  Dim LstTerzoEstrRuota As New List(Of Integer)
  Dim LstQuartoEstRuota As New List(Of Integer)
  Dim LstQuintoEstRuota As New List(Of Integer)
  Dim ArchVirtPrimoEstr As New List(Of Integer)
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

  Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' The seed file is written only when the folder itself is missing, so a folder that exists
    ' without the file is left as it is.
    Dim Percorso As String = "C:\Archivio_Estrazioni_NforLotto"
    Try
      If Not Directory.Exists(Percorso) Then

        ' create a new directory
        Directory.CreateDirectory(Percorso)
        ' crea un file con estanzione txt
        Dim MyFile As StreamWriter = _
          New StreamWriter(Path.Combine(Percorso, "storico01-oggi.txt"))
        ' WriteLine stores the embedded resource text followed by a line break.
        MyFile.WriteLine(My.Resources.storico01_oggi)
        MyFile.Close()
        MyFile.Dispose()
      End If
    Catch ex As Exception
      MsgBox("Attenzione: " & ex.Message, MsgBoxStyle.Information)
    End Try
    ' The colour timer starts whether or not the folder step failed, since any exception only
    ' shows a message.
    TimerColori.Start()
  End Sub

  Private Sub ButtonDati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDati.Click
    ' This handler does nothing while Consenso3 is True, which BtnElabora_Click sets when
    ' processing starts.
    If Consenso3 = False Then
      ' esegui cambio colore array Controls
      FunCambiaColoriControls()
      ' resetta tutto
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
      ' ******************
      iManuale = True

      ListaNpiuUsciti.Clear()
      LstPassiOk.Clear()
      LstPercCasiPositiviOk.Clear()
      ' DoEvents lets the cleared controls repaint before the first InputBox appears.
      Application.DoEvents()
      ImmissioneDati()
    End If
  End Sub

  Private Sub FunCambiaColoriControls()

    Dim ctl As Control
    ' Only direct children of Panel3 are visited, and among them only Buttons are changed.
    For Each cntrl As Object In Me.Panel3.Controls
      ctl = TryCast(cntrl, Button)
      If ctl IsNot Nothing Then
        If ctl.BackColor = Color.Gold Then
          ' A Gold button takes the colour of the current blink phase: 1 gives Aquamarine and 2
          ' gives MediumTurquoise. Any other value leaves it Gold.
          Select Case ColorePulsante
            Case 1
              ctl.BackColor = Color.Aquamarine
            Case 2
              ctl.BackColor = Color.MediumTurquoise
          End Select
        End If
      End If
    Next
    Application.DoEvents()
  End Sub

  Private Sub TimerTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTime.Tick
    ' The long time format follows the current culture.
    LabelTime.Text = "  Time: " & My.Computer.Clock.LocalTime.ToLongTimeString
  End Sub

  Private Sub TimerColori_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerColori.Tick
    ' The wheel buttons in Panel3 swap their two colours. The Gold one, the chosen wheel, stays
    ' Gold, and the colour it gets back follows the swap.
    For Each cntrl As Object In Me.Panel3.Controls
      Dim ctl As Button = TryCast(cntrl, Button)
      If ctl IsNot Nothing Then
        If ctl.BackColor = Color.Aquamarine Then
          ctl.BackColor = Color.MediumTurquoise
        ElseIf ctl.BackColor = Color.MediumTurquoise Then
          ctl.BackColor = Color.Aquamarine
        End If
      End If
    Next
    ' Example: 1 becomes 2 and 2 becomes 1. Any other value stays as it is.
    If ColorePulsante = 1 Or ColorePulsante = 2 Then ColorePulsante = 3 - ColorePulsante
  End Sub

  Private Sub BtnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStop.Click
    ' 2 lies outside the 1 and 0 pair that BtnPausa toggles, so after Stop the pause button
    ' changes nothing until Pausa is 1 or 0 again.
    Pausa = 2
    BtnElabora.Enabled = True
    Application.DoEvents()
  End Sub

  Private Sub BtnPausa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPausa.Click
    ' The button text shows what the next click does: ">" after pausing and "||" after resuming.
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

  Private Sub BtnElabora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnElabora.Click
    ' ImmissioneDati sets Consenso to False when entry starts and to True only after all fifteen
    ' numbers and Dialog1.
    If Consenso = True Then
      Consenso3 = True
      ' The result lists are cleared only on the first run. Ripetizioni grows with each run, so
      ' later runs keep adding to the same lists.
      If Ripetizioni = 0 Then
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
      Array.Clear(ArrayAmbiPU, 0, 20)
      ' These three calls clear every slot of their arrays: 10, 5 and 4 slots.
      Array.Clear(ArrayTerniPU, 0, 10)
      Array.Clear(ArrayQtrnPU, 0, 5)
      Array.Clear(ArrayCinqPU, 0, 4)
      ' ******************
      ListBoxAmbi.Items.Clear()
      ListBoxSortite.Items.Clear()
      ListBoxCombRis.Items.Clear()
      ButtonVisualizza.Visible = False
      ButtonPiùSortiti.Visible = False
      ' *****************
      TextBoxQuartinePRip.Text = ""
      LablEvideziaQpu.Text = "________________"
      ' *****************
      BtnPausa.Text = "||"
      ' Elabora stays disabled while processing runs. BtnStop enables it again.
      BtnElabora.Enabled = False
      BtnPausa.Enabled = True
      BtnStop.Enabled = True
      Ripetizioni += 1
      Application.DoEvents()
      Elaborazione()
    End If
  End Sub

  Public Sub ImmissioneDati()
    Dim varx As Integer = 0
    Dim var As Short
    Dim nt As Short
    Dim i As Integer = 0
    ' Consenso is dropped at the start, so cancelling a new entry also blocks BtnElabora, even if
    ' an earlier entry was complete.
    Consenso = False
    Do
      ' Val gives 0 for Cancel, an empty box or a non-numeric start, which aborts below. "12abc"
      ' becomes 12. A decimal is rounded by CInt, with 2.5 becoming 2. A value beyond the Integer
      ' range is capped first, so the range check below rejects it.
      varx = CInt(Math.Max(-1, Math.Min(91, Val(InputBox("Inserire Numero in posizione " & (i + 1) & " della prima combinazione :", " Inserimento manuale ", "")))))
      If varx = 0 Then
        MsgBox("Devi inserire un numero da 1 a 90, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
        ' Aborting leaves the positions already entered in the arrays and text boxes, and Consenso
        ' stays False.
        Exit Sub
      End If
      ' varx is an Integer, so IsNumeric is always True here. The clamp above turns out-of-range
      ' input into -1 or 91, which this test catches. Lowering i cancels the increment below, so
      ' the same position is asked again. Repeated numbers, within one combination or across them,
      ' are accepted.
      If Not IsNumeric(varx) Or varx < 1 Or varx > 90 Then
        i = i - 1
        MsgBox("Devi inserire un numero da 1 a 90 ", MsgBoxStyle.Information, "Parametro errato")
      Else
        ' Position i of the first combination goes into slot 0 of the matching Vpos array.
        Select Case i
          Case 0
            Vpos0g(0) = varx
          Case 1
            Vpos1g(0) = varx
          Case 2
            Vpos2g(0) = varx
          Case 3
            Vpos3g(0) = varx
          Case 4
            Vpos4g(0) = varx
        End Select
        VettComb1(i) = varx
        VettComb1x(i) = varx
        ' The box gets two spaces before each number, for example "  12  5" after two entries.
        TextBoxComb1.Text = TextBoxComb1.Text & "  " & VettComb1(i)
      End If
      i = i + 1
    Loop Until i = 5
    varx = 0
    Dim X As Integer = 0
    Do
      ' Same rules as the first loop, but the numbers go into slot 1 of the Vpos arrays.
      varx = CInt(Math.Max(-1, Math.Min(91, Val(InputBox("Inserire Numero in posizione " & (X + 1) & " della seconda combinazione :", " Inserimento manuale ", "")))))
      If varx = 0 Then
        MsgBox("Devi inserire un numero da 1 a 90, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
        Exit Sub
      End If
      If Not IsNumeric(varx) Or varx < 1 Or varx > 90 Then
        X = X - 1
        MsgBox("Devi inserire un numero da 1 a 90 ", MsgBoxStyle.Information, "Parametro errato")
      Else
        Select Case X
          Case 0
            Vpos0g(1) = varx
          Case 1
            Vpos1g(1) = varx
          Case 2
            Vpos2g(1) = varx
          Case 3
            Vpos3g(1) = varx
          Case 4
            Vpos4g(1) = varx
        End Select
        VettComb2(X) = varx
        VettComb2x(X) = varx
        TextBoxComb2.Text = TextBoxComb2.Text & "  " & VettComb2(X)
      End If
      X = X + 1
    Loop Until X = 5

    varx = 0
    Dim Y As Integer = 0
    Do
      ' Same rules again, with slot 2 of the Vpos arrays.
      varx = CInt(Math.Max(-1, Math.Min(91, Val(InputBox("Inserire Numero in posizione " & (Y + 1) & " della terza combinazione :", " Inserimento manuale ", "")))))
      If varx = 0 Then
        MsgBox("Devi inserire un numero da 1 a 90, (Annullo)", MsgBoxStyle.Information, "Parametro errato")
        Exit Sub
      End If
      If Not IsNumeric(varx) Or varx < 1 Or varx > 90 Then
        Y = Y - 1
        MsgBox("Devi inserire un numero da 1 a 90 ", MsgBoxStyle.Information, "Parametro errato")
      Else
        Select Case Y
          Case 0
            Vpos0g(2) = varx
          Case 1
            Vpos1g(2) = varx
          Case 2
            Vpos2g(2) = varx
          Case 3
            Vpos3g(2) = varx
          Case 4
            Vpos4g(2) = varx
        End Select
        VettComb3(Y) = varx
        VettComb3x(Y) = varx
        TextBoxComb3.Text = TextBoxComb3.Text & "  " & VettComb3(Y)
      End If
      Y = Y + 1
    Loop Until Y = 5
    ' Only the plain arrays go to VSort, and the counts below read those arrays.
    VSort(VettComb1, 5)
    VSort(VettComb2, 5)
    VSort(VettComb3, 5)

    Dim iii As Integer = 0
    Do
      SortiN90Totali(iii) = 0
      iii += 1
    Loop Until iii = 90
    var = 0
    nt = 0
    ' For every pair of positions, var counts a match between the first and second combinations,
    ' and nt a match of the first or second with the third. Example: if all three hold 5, var is
    ' 1. nt is 2 when the 5s of the first and second sit at different positions, but 1 at the same
    ' position, because Or counts that pair once. A repeated number counts once per match, so 7
    ' twice in the first and once in the second gives var 2.
    Dim a As Integer = 0
    Do
      Dim C As Integer = 0
      Do
        If VettComb1(a) = VettComb3(C) Or VettComb2(a) = VettComb3(C) Then
          nt += 1
        End If
        If VettComb1(a) = VettComb2(C) Then
          var += 1
        End If
        C += 1
      Loop Until C = 5
      a += 1
    Loop Until a = 5
    Lbl_Nr1.Text = var
    Lbl_Nr2.Text = nt
    ' ShowDialog blocks until Dialog1 closes. Its result is not checked, so the steps below run
    ' however the dialog is closed.
    Dialog1.ShowDialog()
    Application.DoEvents()

    ' Consenso2 also becomes True, and CercaParametri runs only with all three combinations
    ' complete.
    Consenso = True
    Consenso2 = True
    CercaParametri()
  End Sub

End Class
