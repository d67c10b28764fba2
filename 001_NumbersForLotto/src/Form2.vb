Imports System.Drawing.Printing
Imports System.IO
Public Class Form2

    ''' <summary>
    ''' Shared between ButtonStampa_Click and PrintFile_PrintPage, so each page continues reading
    ''' where the previous page stopped.
    ''' </summary>
    Dim Reader As StreamReader

    Private Sub ButtonApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApri.Click
        Dim dialogo_apri As New OpenFileDialog
        dialogo_apri.Filter = " Files di Testo|*.txt"
        dialogo_apri.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        'qui continua a mettermi sulla directory My Documents
        If dialogo_apri.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim MyStream As New StreamReader(dialogo_apri.FileName)
            TextBoxNotes.Text = MyStream.ReadToEnd
            MyStream.Close()
        End If
    End Sub

    Private Sub ButtonSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSalva.Click
        'non ho trovato comando che mi permetta di cercare se salvo lo stesso file che ho precedente-
        'mente aperto, quindi non so se la prima volta che si salva ti dà default nella direectory
        'dove aveva aperto il primo file.
        Dim dialogo_salva As New SaveFileDialog
        dialogo_salva.Filter = "File di testo|*.txt"
        If dialogo_salva.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim MyFile As New StreamWriter(dialogo_salva.FileName)
            ' Write saves the text as it is, without adding a line break at the end of the
            ' file.
            MyFile.Write(TextBoxNotes.Text)
            MyFile.Close()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancella.Click
        TextBoxNotes.Text = ""
    End Sub

    Private Sub ButtonStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStampa.Click


        Dim MyPrintDialog As New PrintDialog
        Dim MyOpenFileDialog As New OpenFileDialog
        Dim MyPrintDocument As New PrintDocument
        With MyPrintDialog
            .AllowPrintToFile = False
            .AllowSelection = True
            .AllowSomePages = False
            .Document = MyPrintDocument
        End With
        MyOpenFileDialog.Filter = "File di testo|*.txt"
        If MyOpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reader = New StreamReader(MyOpenFileDialog.FileName)
            Try
            If MyPrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
                ' Each click builds a new PrintDocument, so the handler is attached only once per
                ' job.
                AddHandler MyPrintDocument.PrintPage, AddressOf PrintFile_PrintPage
                MyPrintDocument.DocumentName = Path.GetFileName(MyOpenFileDialog.FileName)
                MyPrintDocument.Print()
            End If
            Finally
                Reader.Close()
            End Try
        End If
    End Sub

    Private Sub PrintFile_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        e.Graphics.PageUnit = GraphicsUnit.Pixel


        Dim strRiga As String
        ' The font is created on the first page this form ever prints and is reused for later
        ' pages and later jobs; row height and lines per page are computed on every page.
        Static PrintFont As New Font("Times New Roman", 9)
        Dim RowHeight As Single = PrintFont.GetHeight(e.Graphics)
        ' A margin height of 900 and a row height of 15 give 60; the count starts at 1, so 59
        ' lines fit on a page.
        Dim RighePossibiliPerPagina As Short = CShort((e.MarginBounds.Height / RowHeight))
        Dim NumeroRigheInPagina As Short = 1
        Dim YPosition As Short = e.MarginBounds.Top
        e.Graphics.RenderingOrigin = New Point(e.MarginBounds.Left, e.MarginBounds.Top)

        Do
            strRiga = Reader.ReadLine
            e.Graphics.DrawString(strRiga, PrintFont, Brushes.Black, e.MarginBounds.Left, YPosition)
            YPosition = CShort(YPosition + RowHeight)
            NumeroRigheInPagina = NumeroRigheInPagina + 1
        Loop Until NumeroRigheInPagina >= RighePossibiliPerPagina Or Reader.EndOfStream

        ' Another page is requested only while lines remain, and the reader is closed after the
        ' last one.
        e.HasMorePages = Not Reader.EndOfStream

        If Reader.EndOfStream Then
            Reader.Close()
            Reader.Dispose()
        End If


    End Sub


    Private Sub ButtonFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFont.Click
        FontDialog1.ShowColor = True
        ' Show the dialog.
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Set TextBox properties.
            TextBoxNotes.Font = FontDialog1.Font
            TextBoxNotes.ForeColor = FontDialog1.Color
        End If
    End Sub

End Class
