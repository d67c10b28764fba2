' Analyses a lottery archive and handles the report text for the form. The archive is held in the
' parallel lists RuoteArchivio, DataArchivio and PrimoEstr through QuintoEstr, where one index is
' one draw of one wheel. AmbidaNumeriSpia finds earlier draws that share numbers with a chosen
' draw and collects the pairs of the draws that followed them. It hands each pair list to
' FuncVisualizzaAmbi, which ranks pairs by how often they repeat and fills ArrayAmbiPU.
' FunAmbiProbabiliRuota does a single-wheel version into ArrayAmbiPiùUscitiSNS and compares it
' with whatever ArrayAmbiPU already holds; both feed DictAmbiSp, which is only ever added to here.
' Results go to TB_Esiti, which the other handlers reset or save, while printing reads a chosen
' text file through the shared Reader.
Imports System.Drawing.Printing
Imports System.IO
Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
   Inherits Form

#Region "VARIABILI STATICHE "

#End Region

#Region "FUNZIONI "

   ''' <summary>
   ''' Ranks the pairs that followed past draws on one wheel resembling the draw of the given wheel
   ''' and date, then appends three lists of up to five pairs each to TB_Esiti.
   ''' </summary>
   Public Sub FunAmbiProbabiliRuota(ByVal Ruota, ByVal DataEstraz)

      If Me.RuoteArchivio.Count = 0 Then
         Exit Sub
      End If

      Dim Sn As Int16

      Dim EstOrig() As Integer

      Dim IEstr, Posizione As Integer

      Dim RuotaEstraz As String

      Dim AmboS() As Integer

      Dim VPr, Apposizione, VSc As Integer

      Dim AmboOrig As String

      Dim AmboProbabile As String

      Dim NRip As Int16

      Dim AmboDelLoopP As String

      Dim NRiga As Integer

      Dim AmboDelLoopS As String

      Dim VCont, AmboCorrente, NumProgr As Integer

      Dim AmboScelto As String

      Posizione = 0

      Dim IOrd As Integer

      Dim TutteLeRue As List(Of String)

      TutteLeRue = Me.RuoteArchivio

      Dim Frequenza As Integer

      LstBoxAmbi.Clear()

      NumProgr = 0

      ' The last archive row matching both wheel and date wins; with no match Posizione stays 0
      ' and row 0 becomes the reference draw.
      For Each RuotaEstraz In TutteLeRue

         NumProgr += 1

         If RuotaEstraz = Ruota And DataEstraz = Me.DataArchivio(NumProgr - 1) Then

            Posizione = NumProgr - 1

         End If

      Next

      Me.ProgressBar1.Maximum = Posizione

      EstOrig = New Integer(4) {}

      AmboS = New Integer(4) {}

      AmboS(0) = CInt(PrimoEstr(Posizione))

      AmboS(1) = CInt(SecondoEstr(Posizione))

      AmboS(2) = CInt(TerzoEstr(Posizione))

      AmboS(3) = CInt(QuartoEstr(Posizione))

      AmboS(4) = CInt(QuintoEstr(Posizione))

      ' Rows after the reference row are never examined; the reference row itself matches all five
      ' numbers, but its follow-up range is empty.
      For IEstr = 0 To Posizione

         If RuoteArchivio(IEstr) = Ruota Then

            EstOrig(0) = CInt(PrimoEstr(IEstr))

            EstOrig(1) = CInt(SecondoEstr(IEstr))

            EstOrig(2) = CInt(TerzoEstr(IEstr))

            EstOrig(3) = CInt(QuartoEstr(IEstr))

            EstOrig(4) = CInt(QuintoEstr(IEstr))

            VCont = 0

            ' VCont counts equal pairs across the two five-number draws, which is the number of
            ' shared numbers when each draw holds distinct numbers; e.g. {3,17,40,52,88} against
            ' {17,21,40,60,88} gives 3.
            For VPr = 0 To 4

               For VSc = 0 To 4

                  If EstOrig(VPr) = AmboS(VSc) Then

                     VCont += 1

                  End If

               Next VSc

            Next VPr

            ' At least two shared numbers, that is a common pair, are needed before the following
            ' draws are harvested.
            If VCont > 1 Then

               NRiga = 0

               ' Takes the following rows of the same wheel, stopping before the reference row or
               ' after ten of them (NRiga), and adds all pairs of each such draw.
               For Apposizione = IEstr + 1 To Posizione - 1

                  If Me.RuoteArchivio(Apposizione) = Ruota Then

                     EstOrig(0) = CInt(PrimoEstr(Apposizione))

                     EstOrig(1) = CInt(SecondoEstr(Apposizione))

                     EstOrig(2) = CInt(TerzoEstr(Apposizione))

                     EstOrig(3) = CInt(QuartoEstr(Apposizione))

                     EstOrig(4) = CInt(QuintoEstr(Apposizione))

                     NRiga += 1

                     Call VSort(EstOrig, 5)

                     ' Ord1 < Ord2 yields the 10 pairs of five numbers, each as a string with a
                     ' leading space, " a b".
                     For Ord1 As Integer = 0 To 3

                        For Ord2 As Integer = Ord1 + 1 To 4

                           AmboOrig = ""

                           AmboOrig = AmboOrig & " " & EstOrig(Ord1) & " " & EstOrig(Ord2)

                           LstBoxAmbi.Add(AmboOrig)

                        Next

                     Next

                  End If

                  If NRiga = 10 Then

                     Exit For

                  End If

               Next Apposizione

            End If

         End If

         Me.ProgressBar1.Value = IEstr

      Next IEstr

      ' Sorting brings identical pair strings together, so repetition can be measured below as
      ' runs of adjacent equal items.
      LstBoxAmbi.Sort()

      AmboCorrente = 0

      Sn = 100

      Me.ProgressBar1.Maximum = Sn

      NRip = 0

      Frequenza = 0

      AmboScelto = ""

      AmboProbabile = ""

      ' Each of the 100 rounds picks the pair with the longest run, stores it in
      ' ArrayAmbiPiùUscitiSNS at index NRip - 1, then blanks all its copies so the next round
      ' finds the next most frequent one.
      Do

         Me.LblCount.Text = CStr(Sn)

         Application.DoEvents()

         NRip = NRip + 1

         Frequenza = 0

         AmboCorrente = 0

         ' AmboCorrente is the run length minus one: for " 1 5"," 1 5"," 1 5"," 2 7"," 2 7" it
         ' reaches 2 for " 1 5" and 1 for " 2 7", so " 1 5" wins this round and " 2 7" the next.
         ' Ties go to the pair that reaches the length first. Blanked entries fail the "" test,
         ' and since a blanked pair was one contiguous block, the other runs stay intact without
         ' re-sorting.
         For IOrd = 0 To LstBoxAmbi.Count - 2

            AmboScelto = LstBoxAmbi.Item(IOrd)

            If AmboScelto <> "" And AmboScelto = LstBoxAmbi.Item(IOrd + 1) Then

               AmboCorrente = AmboCorrente + 1

            Else

               AmboCorrente = 0

            End If

            ' If no pair repeats any more, Frequenza stays 0, nothing is stored for this round and
            ' AmboProbabile keeps the already blanked previous pair.
            If AmboCorrente > Frequenza Then

               Frequenza = AmboCorrente

               ArrayAmbiPiùUscitiSNS(NRip - 1) = AmboScelto

               AmboProbabile = AmboScelto

            End If

         Next

         Select Case NRip

            ' NRip is at least 1 here, so this branch runs every round.
            Case Is > 0

               For IOrd = 0 To LstBoxAmbi.Count - 1

                  If LstBoxAmbi.Item(IOrd) = AmboProbabile Then

                     LstBoxAmbi.Item(IOrd) = ""

                  End If

               Next IOrd

         End Select

         Sn = Sn - 1

         Me.ProgressBar1.Value = NRip

      Loop Until NRip >= 100

      Me.LblCount.Text = ""

      TB_Esiti.Text += "1) serie di ambi + freq in ritardo e nspia:"

      NumProgr = 0

      ' Section 1 prints pairs ranked by FuncVisualizzaAmbi (ArrayAmbiPU) that also appear among
      ' this method's picks, up to five, in ArrayAmbiPU order.
      For Each AmboDelLoopP In ArrayAmbiPU

         For Each AmboDelLoopS In ArrayAmbiPiùUscitiSNS

            If AmboDelLoopP = AmboDelLoopS Then

               TB_Esiti.Text += "   " & AmboDelLoopP

               ' Splitting " a b" on spaces gives "", "a", "b", so indices 0 to 2 cover it and the
               ' empty first item is skipped; each number's count in DictAmbiSp goes up by one.
               Dim A() As String = AmboDelLoopP.Split(New Char() {" "c})

               For Asteria = 0 To 2

                  If A(Asteria) = " " Or A(Asteria) = "" Then
                  Else

                     If Me.DictAmbiSp.ContainsKey(A(Asteria)) = False Then

                        Me.DictAmbiSp.Add(A(Asteria), 1)

                     Else

                        Me.DictAmbiSp(A(Asteria)) += 1

                     End If

                  End If

               Next

               NumProgr += 1

               ' Stops at the first match, so a pair is counted once even if it appears twice in
               ' ArrayAmbiPiùUscitiSNS.
               Exit For

            End If

         Next AmboDelLoopS

         If NumProgr = 5 Then Exit For

      Next AmboDelLoopP

      TB_Esiti.Text += vbCrLf & vbCrLf

      TB_Esiti.Text += "2) serie di ambi + freq da nspia:"

      NumProgr = 0

      ' Section 2 prints the first five non-empty picks of this method and tallies them the same
      ' way, so a pair already printed in section 1 is counted twice.
      For Each AmboDelLoopS In ArrayAmbiPiùUscitiSNS

         If AmboDelLoopS Is Nothing Then
         Else

            TB_Esiti.Text += "   " & AmboDelLoopS

            Dim A() As String = AmboDelLoopS.Split(New Char() {" "c})

            For Asteria = 0 To 2

               If A(Asteria) = " " Or A(Asteria) = "" Then
               Else

                  If Me.DictAmbiSp.ContainsKey(A(Asteria)) = False Then

                     Me.DictAmbiSp.Add(A(Asteria), 1)

                  Else

                     Me.DictAmbiSp(A(Asteria)) += 1

                  End If

               End If

            Next

            NumProgr += 1

         End If

         If NumProgr = 5 Then Exit For

      Next

      TB_Esiti.Text += vbCrLf & vbCrLf

      TB_Esiti.Text += "3) serie di ambi + freq in ritardo:"

      NumProgr = 0

      ' Section 3 prints the first five ranked pairs from ArrayAmbiPU, without tallying.
      For Each AmboDelLoopP In ArrayAmbiPU

         If AmboDelLoopP Is Nothing Then
         Else

            TB_Esiti.Text += "   " & AmboDelLoopP

            NumProgr += 1

         End If

         If NumProgr = 5 Then Exit For

      Next

   End Sub

   ''' <summary>
   ''' Replaces the whole report with a title line stamped with the current local date and time.
   ''' </summary>
   Private Sub BtnCancellaRTB_Click(sender As Object, e As EventArgs) Handles BtnCancellaRTB.Click

      TB_Esiti.Text = "  Numbersforlotto  " & My.Computer.Clock.LocalTime.ToLongDateString & "   Ore  " & My.Computer.Clock.LocalTime.ToLongTimeString

   End Sub

   ''' <summary>
   ''' Writes the report text to the chosen .txt file, with one line break added after it; nothing
   ''' is written when the dialog is cancelled.
   ''' </summary>
   Private Sub BtnSalvaRTB_Click(sender As Object, e As EventArgs) Handles BtnSalvaRTB.Click

      Dim FileSalvaRTB As New SaveFileDialog

      FileSalvaRTB.Filter = "File di testo|*.txt"

      If FileSalvaRTB.ShowDialog = Windows.Forms.DialogResult.OK Then

         Dim SW As New StreamWriter(FileSalvaRTB.FileName)

         SW.WriteLine(TB_Esiti.Text)

         SW.Close()

      End If

   End Sub

   ''' <summary>
   ''' Prints a text file chosen from disk, not the report box itself; PrintFile_PrintPage reads it
   ''' line by line through the Reader field.
   ''' </summary>
   Private Sub BtnStampaRTB_Click(sender As Object, e As EventArgs) Handles BtnStampaRTB.Click

      Dim PrintDlg As New PrintDialog
      Dim FileStampaRTB As New OpenFileDialog
      Dim PrintDoc As New PrintDocument

      With PrintDlg
         .AllowPrintToFile = False
         .AllowSelection = True
         .AllowSomePages = False
         .Document = PrintDoc
      End With

      FileStampaRTB.Filter = "File di testo|*.txt"

      If FileStampaRTB.ShowDialog = Windows.Forms.DialogResult.OK Then

         ' Kept in a field because PrintFile_PrintPage runs once per page and goes on reading
         ' where the last page stopped. It is closed there at end of file, or below on Cancel.
         Reader = New StreamReader(FileStampaRTB.FileName)

         ' Print raises PrintPage again for as long as the handler sets HasMorePages; the handler
         ' is attached to this new PrintDocument only.
         If PrintDlg.ShowDialog = Windows.Forms.DialogResult.OK Then

            PrintDoc.PrinterSettings = PrintDlg.PrinterSettings

            AddHandler PrintDoc.PrintPage,
               AddressOf PrintFile_PrintPage

            PrintDoc.DocumentName = IO.Path.GetFileName(FileStampaRTB.FileName)

            PrintDoc.Print()

         Else
            Reader.Close()
         End If

      End If

   End Sub

   ''' <summary>
   ''' Draws one page from Reader, continuing where the previous page stopped.
   ''' </summary>
   Private Sub PrintFile_PrintPage(ByVal sender As Object,
   ByVal e As PrintPageEventArgs)

      Dim Line As String
      Dim Count As Short
      Dim YPosition As Short

      e.Graphics.PageUnit = GraphicsUnit.Pixel

      ' The font is made on the first page ever printed and kept for the life of the form; the line
      ' height and LinesPerPage are worked out on every page, for the printer in use.
      Static PrtFont As New Font("Times New Roman", 9)

      Dim LnHeight As Single = PrtFont.GetHeight(e.Graphics)

      ' MarginBounds are hundredths of an inch and Mono's print Graphics draws in points (72 an
      ' inch), so the height is taken in points. Rounded to Short: 1000 * 0.72 / 14.5 gives 49.66, so 50.
      Dim LinesPerPage As Short = _
      (e.MarginBounds.Height * 0.72 / LnHeight)

      ' Count starts at 1 and the loop ends when it reaches LinesPerPage, so a page holds
      ' LinesPerPage - 1 lines: 49 for the 50 of the example above. At least one line is read per
      ' page because the test is at the bottom.
      Count = 1

      YPosition = e.MarginBounds.Top

      e.Graphics.RenderingOrigin =
         New Point(e.MarginBounds.Left,
         e.MarginBounds.Top)

      Do
         Line = Reader.ReadLine()

         e.Graphics.DrawString(Line, PrtFont, Brushes.Black,
         e.MarginBounds.Left, YPosition)

         ' YPosition is a Short, so each new position is rounded to a whole unit.
         YPosition = YPosition + LnHeight

         Count = Count + 1

      Loop Until Count >= LinesPerPage Or Reader.EndOfStream

      ' Another page is requested only while unread lines remain; at end of file the reader is
      ' released here.
      e.HasMorePages = Not (Reader.EndOfStream)

      If Reader.EndOfStream Then

         Reader.Close()
         Reader.Dispose()

      End If

   End Sub

   ''' <summary>
   ''' Starts the all-wheels search from the date typed in TextBoxDataEstrazione, after rebuilding
   ''' the report header.
   ''' </summary>
   Private Sub BtnAmbiTutte_Click(sender As Object, e As EventArgs) Handles BtnAmbiTutte.Click

      Dim DtaEstrazione As String

      DtaEstrazione = TextBoxDataEstrazione.Text

      Mtdo = "Ambi Tutte"

      TB_Esiti.Text += vbCrLf & vbCrLf

      ' Plain assignment discards the previous report, so the header always begins a fresh text.
      TB_Esiti.Text = "          Programma Numbers_for_Lotto_" & NumeroVersione & " per il gioco del Lotto, by Lucio Demo "

      TB_Esiti.Text += vbCrLf

      TB_Esiti.Text += vbCrLf

      TB_Esiti.Text += vbCrLf

      TB_Esiti.Text += "  Oggi in data : " & My.Computer.Clock.LocalTime.ToLongDateString & "  alle Ore  " & My.Computer.Clock.LocalTime.ToLongTimeString

      TB_Esiti.Text += vbCrLf & vbCrLf

      TB_Esiti.Text += "  Per la Ruota di________ Tutte le Ruote ___________ "

      TB_Esiti.Text += vbCrLf & vbCrLf

      TB_Esiti.Text += "  Dall'ultima estrazione del____  " & DtaEstrazione & " ____"

      TB_Esiti.Text += vbCrLf & vbCrLf

      Application.DoEvents()

      Call AmbidaNumeriSpia(DtaEstrazione)

   End Sub

   ''' <summary>
   ''' For each of the eleven wheel codes, finds past draws on that wheel that share more than
   ''' NumUpDownNcorr numbers with the draw of date DtaEstr. From the draw that followed each match
   ''' it collects pairs on the same wheel into LstBoxAmbi, and on every wheel of that following
   ''' date into LstAmbiTutte. Both lists are then ranked and printed.
   ''' </summary>
   Public Sub AmbidaNumeriSpia(ByVal DtaEstr As String)

      If Me.RuoteArchivio.Count = 0 Then

         TB_Esiti.Text += vbCrLf

         TB_Esiti.Text += " Non hai ancora scelto la Ruota !  ========>>>>>>> "

         TB_Esiti.Text += vbCrLf

         Exit Sub

      End If

      Call Disabilita("Ultimo", "")

      TB_Esiti.Text += vbCrLf & " In ricerca.........."

      Application.DoEvents()

      Dim Sn As Int16

      Dim NumRuote As Integer

      Dim Pos As Integer

      Dim Contatore As Integer

      Dim Ambo As String

      ' Sn is the shared-number threshold: with 1, draws sharing two or more numbers qualify.
      Sn = Convert.ToInt16(NumUpDownNcorr.Value)

      Pos = 0

      NumRuote = 0

      Dim RuoteScelte As String() = {"BA", _
                  "CA", _
                  "FI", _
                  "GE", _
                  "MI", _
                  "NA", _
                  "PA", _
                  "RM", _
                  "TO", _
                  "VE", _
                  "RN"}

      LstBoxAmbi.Clear()

      LstAmbiTutte.Clear()

      ' One progress step per wheel code.
      Me.ProgressBar1.Maximum = 11

      Dim NumProgr As Integer

      NumProgr = 0

      For Each RuotaEstraz As String In RuoteScelte

         Dim Prog As Integer

         Prog = 0

         NumProgr = -1

         For Each RuotaEstraz1 As String In Me.RuoteArchivio

            Prog += 1

            ' If there is no row for this wheel and date, NumProgr stays -1 and the wheel is
            ' skipped.
            If RuotaEstraz1 = RuotaEstraz And DtaEstr = Me.DataArchivio(Prog - 1) Then

               NumProgr = Prog - 1

            End If

         Next

         NumRuote += 1

         If NumProgr = -1 Then Continue For

         Dim EstOrig(), AmboS() As Integer

         EstOrig = New Integer(4) {}

         AmboS = New Integer(4) {}

         AmboS(0) = CInt(PrimoEstr(NumProgr))

         AmboS(1) = CInt(SecondoEstr(NumProgr))

         AmboS(2) = CInt(TerzoEstr(NumProgr))

         AmboS(3) = CInt(QuartoEstr(NumProgr))

         AmboS(4) = CInt(QuintoEstr(NumProgr))

         ' Pos counts the BA rows up to BA's reference row, only during the BA pass; it is
         ' reported below as the number of draws found.
         For IEstr As Integer = 0 To NumProgr

            If Me.RuoteArchivio(IEstr) = "BA" And RuotaEstraz = "BA" Then

               Pos = Pos + 1

            End If

            If Me.RuoteArchivio(IEstr) = RuotaEstraz Then

               EstOrig(0) = CInt(PrimoEstr(IEstr))

               EstOrig(1) = CInt(SecondoEstr(IEstr))

               EstOrig(2) = CInt(TerzoEstr(IEstr))

               EstOrig(3) = CInt(QuartoEstr(IEstr))

               EstOrig(4) = CInt(QuintoEstr(IEstr))

               Dim VCont, VPr, VSc As Integer

               VCont = 0

               For VPr = 0 To 4

                  For VSc = 0 To 4

                     If EstOrig(VPr) = AmboS(VSc) Then

                        VCont += 1

                     End If

                  Next VSc

               Next VPr

               ' Only the first same-wheel draw after the match is used: Contatore becomes 1 on it
               ' and the Exit For below fires, while rows of other wheels are passed over.
               If VCont > Sn Then

                  Contatore = 0

                  For Apposizione = IEstr + 1 To NumProgr - 1

                     If Me.RuoteArchivio(Apposizione) = RuotaEstraz Then

                        EstOrig(0) = CInt(PrimoEstr(Apposizione))

                        EstOrig(1) = CInt(SecondoEstr(Apposizione))

                        EstOrig(2) = CInt(TerzoEstr(Apposizione))

                        EstOrig(3) = CInt(QuartoEstr(Apposizione))

                        EstOrig(4) = CInt(QuintoEstr(Apposizione))

                        Contatore = Contatore + 1

                        Call VSort(EstOrig, 5)

                        For Ord1 As Integer = 0 To 3

                           For Ord2 As Integer = Ord1 + 1 To 4

                              Ambo = ""

                              Ambo = Ambo & " " & EstOrig(Ord1) & " " & EstOrig(Ord2)

                              LstBoxAmbi.Add(Ambo)

                           Next

                        Next

                        ' ---- Seconda Ricerca delle Ruote----

                        Dim DataEstr As String

                        Dim PosEstr As Integer

                        ' In the second search, PosEstr becomes the last BA row of the follow-up
                        ' draw's date, or 0 if there is none.
                        DataEstr = DataArchivio(Apposizione)

                        PosEstr = 0

                        For C = 0 To DataArchivio.Count - 1

                           If DataArchivio(C) = DataEstr And RuoteArchivio(C) = "BA" Then

                              PosEstr = C

                           End If

                        Next

                        ' Only the eleven rows from PosEstr through PosEstr + 10 are looked at, so
                        ' a draw of that date stored elsewhere is not picked up; each matching row
                        ' adds its ten pairs to LstAmbiTutte.
                        For Each RuoteRic As String In RuoteScelte

                           For C = 0 To 10

                              If RuoteArchivio(PosEstr + C) = RuoteRic And DataArchivio(PosEstr + C) = DataEstr Then

                                 EstOrig(0) = CInt(PrimoEstr(PosEstr + C))

                                 EstOrig(1) = CInt(SecondoEstr(PosEstr + C))

                                 EstOrig(2) = CInt(TerzoEstr(PosEstr + C))

                                 EstOrig(3) = CInt(QuartoEstr(PosEstr + C))

                                 EstOrig(4) = CInt(QuintoEstr(PosEstr + C))

                                 Call VSort(EstOrig, 5)

                                 For Ord1 As Integer = 0 To 3

                                    For Ord2 As Integer = Ord1 + 1 To 4

                                       Ambo = ""

                                       Ambo = Ambo & " " & EstOrig(Ord1) & " " & EstOrig(Ord2)

                                       LstAmbiTutte.Add(Ambo)

                                    Next

                                 Next

                              End If

                           Next C

                        Next

                     End If

                     If Contatore = 1 Then Exit For

                  Next Apposizione

               End If

            End If

         Next IEstr

         ProgressBar1.Value = NumRuote

      Next RuotaEstraz

      TB_Esiti.Text += vbCrLf & vbCrLf

      TB_Esiti.Text += "*** Numero Estrazioni rilevate = " & Pos & " ******************************* by Lucio Demo"

      TB_Esiti.Text += vbCrLf & vbCrLf

      TB_Esiti.Text += " Ricerca in base ai numeri spia degli Ambi più usciti per tutte le Ruote... "

      TB_Esiti.Text += vbCrLf & vbCrLf

      TB_Esiti.Text += " Risultati prima ricerca:"

      TB_Esiti.Text += vbCrLf

      Application.DoEvents()

      ' Each list is ranked and printed separately; afterwards ArrayAmbiPU holds the ranking of
      ' LstAmbiTutte, or that of LstBoxAmbi if LstAmbiTutte is empty.
      Call FuncVisualizzaAmbi(LstBoxAmbi)

      TB_Esiti.Text += vbCrLf & vbCrLf

      TB_Esiti.Text += " Risultati seconda ricerca:"

      TB_Esiti.Text += vbCrLf

      Application.DoEvents()

      Call FuncVisualizzaAmbi(LstAmbiTutte)

      Call Abilita("Ultimo", "")

   End Sub

   ''' <summary>
   ''' Ranks pairs by frequency and appends the top NumUpDownAmbi of them to TB_Esiti; an empty list
   ''' changes nothing, not even ArrayAmbiPU.
   ''' </summary>
   Private Sub FuncVisualizzaAmbi(ByVal ListaAmbi As List(Of String))

      If ListaAmbi.Count > 0 Then

         For I = 0 To ArrayAmbiPU.Length - 1

            ArrayAmbiPU(I) = Nothing

         Next

         Application.DoEvents()

         Dim NumeroVisual As Int16

         NumeroVisual = Convert.ToInt16(NumUpDownAmbi.Value)

         Dim SBP As New List(Of String)

         ' Works on a sorted copy, so the blanking below leaves the caller's list untouched.
         SBP = ListaAmbi.ToList()

         SBP.Sort()

         Dim Sn As Int16

         Dim Ambo, A1, A2, A3, A4 As String

         Dim Conta As Integer

         Dim wh As Int16

         Dim Nlinee, PSbusto, PSterzo As String

         Dim PSorig As String

         Dim Now As Integer

         Now = 0

         Ambo = ""

         A1 = ""

         A2 = ""

         A3 = ""

         A4 = ""

         PSbusto = ""

         PSorig = ""

         PSterzo = ""

         Nlinee = ""

         Conta = 0

         Sn = 3

         wh = 0

         ' Uses the same round scheme as FunAmbiProbabiliRuota: each round stores the pair with
         ' the longest run of adjacent duplicates in ArrayAmbiPU(wh - 1) and blanks it. The bottom
         ' test means one round runs even when NumUpDownAmbi is 0.
         Do

            Me.ProgressBar1.Maximum = SBP.Count - 2

            LblCount.Text = CStr(Sn)

            Application.DoEvents()

            wh = wh + 1

            Conta = 0

            Now = 0

            For W = 0 To SBP.Count - 2

               Ambo = SBP(W)

               If Ambo <> "" And Ambo = SBP(W + 1) Then

                  Now = Now + 1

               Else

                  Now = 0

               End If

               If Now > Conta Then

                  Conta = Now

                  If wh = 1 Then

                     A1 = Ambo

                     PSbusto = Ambo

                  End If

                  If wh = 2 Then

                     A2 = Ambo

                     PSorig = Ambo

                  End If

                  If wh = 3 Then

                     A3 = Ambo

                     PSterzo = Ambo

                  End If

                  ArrayAmbiPU(wh - 1) = Ambo

                  Nlinee = Ambo

               End If

               Me.ProgressBar1.Value = W

            Next

            ' The four branches do the same thing with different holders: PSbusto, PSorig and
            ' PSterzo for the first three rounds, Nlinee after. If nothing repeated in a round,
            ' the holder keeps its earlier value and no new pair is blanked.
            Select Case wh

               Case 1

                  For W = 0 To SBP.Count - 1

                     If SBP(W) = PSbusto Then

                        SBP(W) = ""

                     End If

                  Next

               Case 2

                  For W = 0 To SBP.Count - 1

                     If SBP(W) = PSorig Then

                        SBP(W) = ""

                     End If

                  Next

               Case 3

                  For W = 0 To SBP.Count - 1

                     If SBP(W) = PSterzo Then

                        SBP(W) = ""

                     End If

                  Next

               Case Is > 3

                  For W = 0 To SBP.Count - 1

                     If SBP(W) = Nlinee Then

                        SBP(W) = ""

                     End If

                  Next

            End Select

            Sn = Sn - 1

         Loop Until wh >= NumeroVisual

         Dim Amb As String

         ' Entries cleared at the start and not filled by any round stay Nothing and are skipped.
         For Each Amb In Me.ArrayAmbiPU

            If Amb Is Nothing Then
            Else

               TB_Esiti.Text += "     " & Amb

            End If

         Next

         Me.LblCount.Text = ""

      End If

   End Sub

#End Region

#Region "VARIABILI NON STATICHE "

#End Region

End Class
