' A notes form that loads a .txt file into TextBoxNotes, writes the box back to a file, clears it,
' changes its font and colour, and toggles whether the window stays on top. Printing takes its own
' path. The print button opens a chosen file into the shared Reader field, and PrintFile_PrintPage
' then reads lines from that reader one page at a time. The reader stays open between page events
' and is closed either when the printer dialog is cancelled or when a page reaches the end of the
' stream.
Imports System.Drawing.Printing
Imports System.IO

Public Class Appunti
    ''' <summary>
    ''' Opened by ButtonStampa_Click and read by PrintFile_PrintPage across several page events, so
    ''' its read position carries from one page to the next.
    ''' </summary>
    Dim Reader As StreamReader
    
    'Così va su Visual Basic come Apri....
    Private Sub ButtonApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApri.Click
        Dim ReadFile As New OpenFileDialog
        ReadFile.Filter = " Files di Testo|*.txt"
        ReadFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If ReadFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' This local Reader hides the class field, so opening a file for editing leaves any
            ' print reader untouched.
            Dim Reader As New StreamReader(ReadFile.FileName)
            TextBoxNotes.Text = Reader.ReadToEnd
            Reader.Close()
        End If
    End Sub

    'E così Visual Basic il ponentino del Salva
    Private Sub ButtonSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSalva.Click
        Dim SavFile As New SaveFileDialog
        SavFile.Filter = "File di testo|*.txt"
        If SavFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' StreamWriter with only a path creates the file or overwrites it rather than
            ' appending.
            Dim Writer As New StreamWriter(SavFile.FileName)
            ' Write saves the text as it is, so a reopened and saved file keeps its length.
            Writer.Write(TextBoxNotes.Text)
            Writer.Close()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles ButtonCancella.Click
        TextBoxNotes.Text = ""
    End Sub

    Private Sub ButtonStampa_Click(sender As System.Object, e As System.EventArgs) Handles ButtonStampa.Click
        Dim PrintDlg As New Windows.Forms.PrintDialog
        Dim GetPrFile As New OpenFileDialog
        Dim MyPrintDocument As New PrintDocument

        With PrintDlg
            .AllowPrintToFile = False
            .AllowSelection = True
            .AllowSomePages = False
            .Document = MyPrintDocument
        End With
        
        GetPrFile.Filter = "File di testo|*.txt"
        If GetPrFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Se c'è un file da stampare,allora
            Reader = New StreamReader(GetPrFile.FileName)

            If PrintDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                MyPrintDocument.PrinterSettings = PrintDlg.PrinterSettings
                ' A new PrintDocument is made on each click, so this handler serves only the
                ' current job.
                AddHandler MyPrintDocument.PrintPage, AddressOf PrintFile_PrintPage
                MyPrintDocument.DocumentName = Path.GetFileName( _
                                                    GetPrFile.FileName)
                ' Print raises PrintPage again for as long as the handler sets HasMorePages to
                ' True.
                MyPrintDocument.Print()
            Else
                ' No page will run to close the reader once the dialog is cancelled, so it is
                ' closed here.
                Reader.Close()
            End If
        End If
    End Sub

    Private Sub PrintFile_PrintPage(ByVal sender As Object, _
                                    ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        e.Graphics.PageUnit = GraphicsUnit.Pixel
        ' Static creates the font on the first page and reuses it for later pages and later jobs
        ' on this form.
        Static PrintFont As New Font("Times New Roman", 9)
        Dim LineHeight As Single = PrintFont.GetHeight(e.Graphics)
        ' Line height and count are worked out on every page, for the printer in use.
        ' MarginBounds are hundredths of an inch and Mono's print Graphics draws in points (72 an
        ' inch), so the height is taken in points. Example: 1250 * 0.72 / 15 gives 60.
        Dim LineCount As Short = e.MarginBounds.Height * 0.72 / LineHeight
        Dim CurrentLine As String
        Dim Counter As Short
        Dim yPos As Short
        ' Because Counter starts at 1 and is tested after the increment, a page holds LineCount
        ' minus 1 lines. With LineCount 60, lines are drawn as Counter goes from 2 to 60, which
        ' gives 59 lines.
        Counter = 1
        YPos = e.MarginBounds.Top

        e.Graphics.RenderingOrigin = New Point(e.MarginBounds.Left, e.MarginBounds.Top)

        Do
            CurrentLine = Reader.ReadLine()
            e.Graphics.DrawString(CurrentLine, PrintFont, Brushes.Black, e.MarginBounds.Left, yPos)
            ypos += LineHeight
            Counter += 1

        Loop Until Counter >= LineCount Or Reader.EndOfStream

        ' The next PrintPage call resumes at the first unread line.
        e.HasMorePages = Not Reader.EndOfStream
        ' The reader is closed only at the end, since later pages still need it.
        If Reader.EndOfStream = True Then
            Reader.Close()
            Reader.Dispose()
        End If
    End Sub


    Private Sub ButtonFont_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFont.Click
        ' With ShowColor on, the dialog also returns a colour, which is applied as ForeColor
        ' below.
        FontDialog1.ShowColor = True
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBoxNotes.Font = New Font(FontDialog1.Font, FontDialog1.Font.Style)
            TextBoxNotes.ForeColor = FontDialog1.Color
        End If
    End Sub

    Private Sub BtnTop_Click(sender As System.Object, e As System.EventArgs) Handles BtnTop.Click

        If TopMost = False Then
            TopMost = True
            ' The button text shows the state just set.
            BtnTop.Text = "TopOn"
            ' DoEvents lets the button repaint its new text at once.
            Application.DoEvents()
        Else
            TopMost = False
            BtnTop.Text = "TopOff"
            Application.DoEvents()
        End If
    End Sub
End Class
