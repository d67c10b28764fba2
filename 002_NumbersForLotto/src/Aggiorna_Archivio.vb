' Downloads a file from the address typed in TextBox1 to a path picked in a save dialog, with one
' WebClient whose events drive the form. Button1's caption holds the start/stop state: the click
' starts or cancels the download, progress events fill the bar and size labels, and the completion
' event reports the result.
Imports System.Net
Public Class Aggiorna_Archivio
    Public WithEvents TCP As New Net.WebClient
    Public Mem1, Mem2 As String

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The caption is the only state flag, so this text must match the one restored in the Else
        ' branch exactly, or the button can only cancel.
        If Button1.Text = " ArchivioEstrazioni.zip Download!" Then
            ' Errors from here on, such as an invalid address in New Uri, jump to Fine and are
            ' shown in a message box.
            On Error GoTo Fine

            SaveFileDialog1.InitialDirectory = "C:\Archivio_Estrazioni_NforLotto"

            DialogResult = SaveFileDialog1.ShowDialog()
            If DialogResult = DialogResult.OK Then
                TCP.DownloadFileAsync(New Uri(TextBox1.Text), SaveFileDialog1.FileName)
                Button1.Text = "Ferma"
                TextBox1.Enabled = False
            End If
        Else
            TCP.CancelAsync()
            TextBox1.Enabled = True
            Button1.Text = " ArchivioEstrazioni.zip Download!"
        End If
        Exit Sub
Fine:
        MessageBox.Show("Errore! " & ErrorToString, "Errore!", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub PrgChngd(ByVal sender As Object, ByVal e As Net.DownloadProgressChangedEventArgs) Handles TCP.DownloadProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
        ' Sizes above 1 GiB (1073741824 bytes) are shown in GB, others in MB; for example, 5242880
        ' bytes shows as 5 MB.
        If e.TotalBytesToReceive > 1073741824 Then
            Mem1 = Math.Round(e.TotalBytesToReceive / 1024 / 1024 / 1024, 2) & " GB"
        Else
            Mem1 = Math.Round(e.TotalBytesToReceive / 1024 / 1024, 2) & " MB"
        End If
        Label3.Text = Mem1

        If e.BytesReceived > 1073741824 Then
            Mem2 = Math.Round(e.BytesReceived / 1024 / 1024 / 1024, 2) & " GB"
        Else
            Mem2 = Math.Round(e.BytesReceived / 1024 / 1024, 2) & " MB"
        End If
        Label4.Text = Mem2
        Label5.Text = e.ProgressPercentage & "%"
    End Sub

    Private Sub PrgComplete(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles TCP.DownloadFileCompleted

        ' A bar still at zero also counts as failure, so a download that finishes without any
        ' progress event is reported as an error.
        If e.Cancelled = True Or e.Error IsNot Nothing Or ProgressBar1.Value = 0 Then
            MessageBox.Show("Errore! Il download non è stato completato!" & vbCrLf & vbCrLf & "Verificare se la Linea di Rete è Connessa.", "Errore!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Il Download è stato completato con successo!" & vbCrLf & vbCrLf & "Ora puoi decomprimere L'Archivio zippato." & vbCrLf, "Download Completo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            System.Threading.Thread.Sleep(1000)
            Dim FilUsStr As New OpenFileDialog
            FilUsStr.Filter = " Files Zippato, Archivio_Estrazioni_Lotto_zip|*.*"
            FilUsStr.Title = " Devi decomprimere il File.zip    Archivio_Estrazioni_Lotto_zip "
            FilUsStr.FileName = "Archivio_Estrazioni_Lotto_zip"
            FilUsStr.InitialDirectory = "C:\Archivio_Estrazioni_NforLotto"
            ' Either dialog result closes the form; only OK also opens Explorer on the archive
            ' folder.
            If FilUsStr.ShowDialog = DialogResult.OK Then
                Dim Pth As String
                Pth = "C:\Archivio_Estrazioni_NforLotto"
                Process.Start("explorer.exe", Pth)
                Me.Close()
            Else : Me.Close()
            End If

        End If
        TextBox1.Enabled = True
        Button1.Text = "Download Terminato"
    End Sub

End Class
