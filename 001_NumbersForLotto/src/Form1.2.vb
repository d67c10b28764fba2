' Event handlers for the main form. On load, it makes sure an archive folder exists and, the first
' time, seeds it with a history file taken from the embedded resources. The data button restores
' highlighted number buttons, clears the result fields and calls ImmissioneDati, but only while
' Consenso3 is False. The process button requires Consenso, sets Consenso3 so that later data
' clicks do nothing, resets result state and calls Elaborazione. Stop and pause only write the
' shared Pausa value (2 for stop, 0 or 1 for pause) and update their buttons.
Imports System.Math
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Codice generato da Progettazione Windows Form "

#End Region

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The file is written only when the folder is missing, so an existing folder keeps
            ' whatever it holds, even if the history file is absent.
            If System.IO.Directory.Exists("C:\Archivio_Estrazioni_NforLotto") Then
            Else
                System.IO.Directory.CreateDirectory("C:\Archivio_Estrazioni_NforLotto")
                Dim MyTextFile As New System.IO.StreamWriter("C:\Archivio_Estrazioni_NforLotto\storico01-oggi.txt")
                MyTextFile.WriteLine(My.Resources.storico01_oggi)
                MyTextFile.Close()
                MyTextFile.Dispose()
            End If
        Catch
            ' Any exception from the check, the folder creation or the write lands here and shows
            ' the same message.
            MsgBox("Non trovo la Directory (C:\)", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub ButtonDati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDati.Click
        If Consenso3 = False Then
            Dim X As Object
            For Each X In Panel3.Controls
                If TypeOf X Is Button Then
                    Dim Ctrl = DirectCast(X, Button)
                    If Ctrl.BackColor = Color.Gold Then
                        ' Only values 1 and 2 restore a colour; with any other ColorePulsante,
                        ' gold buttons stay gold.
                        Select Case ColorePulsante
                            Case 1
                                Ctrl.BackColor = Color.Aquamarine
                            Case 2
                                Ctrl.BackColor = Color.MediumTurquoise
                        End Select
                    End If
                End If
            Next
            '---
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
            ' Lets pending repaints run so the cleared fields appear before ImmissioneDati starts.
            System.Windows.Forms.Application.DoEvents()
            ImmissioneDati()
        End If
    End Sub

    Private Sub BtnStop_Click(sender As System.Object, e As System.EventArgs) Handles BtnStop.Click
        Pausa = 2
        BtnElabora.Enabled = True
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub BtnPausa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPausa.Click
        ' Toggles only between 0 and 1; once Stop has set Pausa to 2, this click changes nothing.
        If (Pausa = 1) Then
            Pausa = 0
            BtnPausa.Text = ">"
        ElseIf (Pausa = 0) Then
            Pausa = 1
            BtnPausa.Text = "||"
            LabeldiStato.Text = " Procedo a Fase3 "
        End If
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub BtnElabora_Click(sender As System.Object, e As System.EventArgs) Handles BtnElabora.Click
        If Consenso Then
            Consenso3 = True
            ' Accumulated result lists are cleared only on the first run; Ripetizioni is
            ' incremented below, so later runs keep and extend them.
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
            ' Clears only the first 20, 10, 5 and 4 elements of these arrays; each array must be
            ' at least that long, or Array.Clear throws.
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
            System.Windows.Forms.Application.DoEvents()
            Elaborazione()
        End If
    End Sub

End Class
