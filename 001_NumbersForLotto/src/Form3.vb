''' <summary>
''' Passes the index of a double-clicked row, as text, to Form1.InserisciData, but only while the
''' window has the archive-list title.
''' </summary>
Public Class Form3

    Private Sub ListBoxN90_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxN90.DoubleClick
        If Me.Text = " Lista Archivio Estrazioni " Then
            ' The Integer index is converted implicitly to a string, so with no row selected this
            ' is "-1".
            Dim StrDtang As String = ListBoxN90.SelectedIndex

            Form1.InserisciData(StrDtang)
        End If

    End Sub
End Class
