''' <summary>
''' Drives the notes window from the main window: it saves typed text to a file, clears the box,
''' reopens the file, changes the font twice and turns on always-on-top. The file choices and both
''' font-dialog answers are queued before one window-thread block presses the buttons. That block
''' returns its readings as strings, which are then checked against the saved file.
''' </summary>
Public Class AppuntiTests
    <Fact>
    Public Sub AppuntiSalvaCancellaRiapreCambiaFontEStaInPrimoPiano()
        Dim f = Ui.Avvia()
        Ui.ScegliRuota(f, "Bari")
        Dim nome = Path.Combine(Ui.Cartella, "note.txt")
        ' Deleting first means the later file read shows only what ButtonSalva wrote.
        File.Delete(nome)
        ' There are two choices: the first serves the save and the second the reopen, in the order
        ' the buttons are pressed.
        Ui.ScegliFile(nome)
        Ui.ScegliFile(nome)
        Ui.Rispondi(Sub(d)
                        ' Font size 14 and colour Red, then OK.
                        Dim dimensioni = Ui.Controlli(d).OfType(Of ListBox)().First(Function(l) l.Items.Cast(Of Object).Any(Function(x) x.ToString() = "14"))
                        dimensioni.SelectedItem = dimensioni.Items.Cast(Of Object).First(Function(x) x.ToString() = "14")
                        ' The colour list is picked by its runtime type name, ColorComboBox, not
                        ' by its contents.
                        Dim colori = Ui.Controlli(d).OfType(Of ComboBox)().First(Function(c) c.GetType().Name = "ColorComboBox")
                        colori.SelectedItem = colori.Items.Cast(Of Object).First(Function(x) x.ToString() = "Red")
                        Ui.Controlli(d).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                    End Sub)
        ' This answers the second ButtonFont click, and Cancel there must keep size 14 and Red
        ' from the first.
        Ui.Rispondi(Sub(d)
                        ' Font again: style Bold, then Cancel.
                        Dim stili = Ui.Controlli(d).OfType(Of ListBox)().First(Function(l) l.Items.Cast(Of Object).Any(Function(x) x.ToString() = "Bold"))
                        stili.SelectedItem = stili.Items.Cast(Of Object).First(Function(x) x.ToString() = "Bold")
                        Ui.Controlli(d).OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                    End Sub)
        Dim r = Ui.Esegui(Function()
                              f.BtnPro.PerformClick()
                              f.ButtonAppunti.PerformClick()
                              Dim a = NumbersForLotto.My.MyProject.Forms.Appunti
                              a.TextBoxNotes.Text = "Bari 7 23 45"
                              a.ButtonSalva.PerformClick()
                              a.ButtonCancella.PerformClick()
                              ' The brackets make an empty box visible in the result, so after
                              ' Cancella the expected text is [].
                              Dim s = "[" & a.TextBoxNotes.Text & "]"
                              a.ButtonApri.PerformClick()
                              s &= a.TextBoxNotes.Text
                              a.ButtonFont.PerformClick()
                              a.ButtonFont.PerformClick()
                              a.BtnTop.PerformClick()
                              ' The box keeps a font it can still draw with.
                              Return {s, a.TextBoxNotes.Font.Size & " " & a.TextBoxNotes.Font.Bold & " " & (a.TextBoxNotes.Font.GetHeight() > 0) & " " &
                                         a.TextBoxNotes.ForeColor.Name & " " & a.TopMost & " " & a.BtnTop.Text}
                          End Function)
        Assert.Equal("Bari 7 23 45", File.ReadAllText(nome))
        Assert.Equal("[]Bari 7 23 45", r(0))
        Assert.Equal("14 False True Red True TopOn", r(1))
    End Sub
End Class
