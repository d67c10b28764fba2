''' <summary>
''' A modal dialog where the user picks one city, or "Nazionale", from radio buttons in Panel1. On
''' OK it passes that choice as a two-letter code to Form1's Carica_Archivio_Estrazioni and then
''' closes. Cancel closes without loading anything.
''' </summary>
Public Class Dialog1

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        ' The load runs before Close, so Form1 gets the code while this dialog is still open.
        ImmettiRuota()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Sub ImmettiRuota()

        ' Only the direct children of Panel1 are scanned, so a radio button inside a nested
        ' container is never found.
        For Each sender As Object In Me.Panel1.Controls
            Dim RadioButtonClicked As RadioButton = TryCast(sender, RadioButton)
            ' Check to see if the button is checked
            If RadioButtonClicked IsNot Nothing AndAlso RadioButtonClicked.Checked Then
                ' The match is on the exact caption, for example "Roma" becomes "RM" and
                ' "Nazionale" becomes "RN". A caption not listed here loads nothing.
                Select Case RadioButtonClicked.Text
                    Case Is = "Bari"
                        Form1.Carica_Archivio_Estrazioni("BA")

                    Case Is = "Cagliari"
                        Form1.Carica_Archivio_Estrazioni("CA")

                    Case Is = "Firenze"
                        Form1.Carica_Archivio_Estrazioni("FI")

                    Case Is = "Genova"
                        Form1.Carica_Archivio_Estrazioni("GE")

                    Case Is = "Milano"
                        Form1.Carica_Archivio_Estrazioni("MI")

                    Case Is = "Napoli"
                        Form1.Carica_Archivio_Estrazioni("NA")

                    Case Is = "Palermo"
                        Form1.Carica_Archivio_Estrazioni("PA")

                    Case Is = "Roma"
                        Form1.Carica_Archivio_Estrazioni("RM")

                    Case Is = "Torino"
                        Form1.Carica_Archivio_Estrazioni("TO")

                    Case Is = "Venezia"
                        Form1.Carica_Archivio_Estrazioni("VE")

                    Case Is = "Nazionale"
                        Form1.Carica_Archivio_Estrazioni("RN")

                End Select
            End If
        Next


    End Sub

End Class
