''' <summary>
''' Owner-draws a list box, colouring an item dark red when Form1.Ritardi90Numeri at its index
''' exceeds 25. On double-click, only while the caption is " Lista Archivio Estrazioni ", it passes
''' the selected index to Form1.InserisciData.
''' </summary>
Public Class TabStatistiche


    Private Sub ListBoxN90_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxN90.DoubleClick
        If Me.Text = " Lista Archivio Estrazioni " Then
            Dim sData As String
            ' SelectedIndex converts implicitly to text, so the fourth item arrives as "3".
            sData = ListBoxN90.SelectedIndex
            Form1.InserisciData(sData)
        End If
    End Sub

    Private Sub ListBoxN90_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBoxN90.DrawItem
        e.DrawBackground()

        ' Draw the text.
        If e.Index > -1 Then
            Using br As New SolidBrush(Color.FromArgb(0, 0, 0))
                e.Graphics.DrawString((CType(sender, ListBox)).Items(e.Index).ToString(), e.Font, br, e.Bounds)
            End Using
        End If


        ' Indexes outside 0–89 fall back to 0, which keeps the Ritardi90Numeri lookup in range,
        ' since And also evaluates it when the index is -1.
        Dim XX As Integer = 0
        If e.Index > -1 And e.Index < 90 Then
            XX = e.Index
        End If
        e.DrawBackground()
        ' A value of 26 at index 5 draws item 5 in red, while 25 stays black.
        If Form1.Ritardi90Numeri(XX) > 25 And e.Index > -1 Then
            Using br As New SolidBrush(Color.FromArgb(192, 0, 0))
                e.Graphics.DrawString((CType(sender, ListBox)).Items(e.Index).ToString(), e.Font, br, e.Bounds)
            End Using

        Else
            If e.Index > -1 Then
                Using br As New SolidBrush(Color.FromArgb(0, 0, 0))
                    e.Graphics.DrawString((CType(sender, ListBox)).Items(e.Index).ToString(), e.Font, br, e.Bounds)
                End Using

            End If
        End If


    End Sub


End Class
