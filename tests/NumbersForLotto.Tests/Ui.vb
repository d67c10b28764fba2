Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: runs the tests' window work on one thread, as the program runs on one, starts the
''' program's own main window once, and answers the modal dialogs it opens as a person would.
''' </summary>
Public Module Ui
    Private ReadOnly Lavori As New BlockingCollection(Of Action)
    Private Filo As Thread
    Private ReadOnly Risposte As New Queue(Of Action(Of Form))
    Private ReadOnly Visti As New HashSet(Of Form)
    Private Orologio As Windows.Forms.Timer
    ''' <summary>Texts of the message boxes shown, in order.</summary>
    Public ReadOnly Messaggi As New List(Of String)
    ''' <summary>The working folder the program was started in.</summary>
    Public Cartella As String

    ''' <summary>Runs the work on the window thread and waits for it.</summary>
    Public Sub Esegui(lavoro As Action)
        SyncLock Lavori
            If Filo Is Nothing Then
                Filo = New Thread(AddressOf Ciclo) With {.IsBackground = True}
                Filo.SetApartmentState(ApartmentState.STA)
                Filo.Start()
            End If
        End SyncLock
        Dim fatto As New ManualResetEventSlim
        Dim errore As Exception = Nothing
        Lavori.Add(Sub()
                       Try
                           lavoro()
                       Catch ex As Exception
                           errore = ex
                       End Try
                       fatto.Set()
                   End Sub)
        If Not fatto.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("window thread")
        If errore IsNot Nothing Then Throw New Exception(errore.ToString())
    End Sub

    Public Function Esegui(Of T)(lavoro As Func(Of T)) As T
        Dim r As T
        Esegui(Sub() r = lavoro())
        Return r
    End Function

    Private Sub Ciclo()
        Orologio = New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Orologio.Tick, AddressOf Controlla
        Orologio.Start()
        For Each lavoro In Lavori.GetConsumingEnumerable()
            lavoro()
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' The program's own start: the default instance of Form1, shown, as its Main does. Each test
    ''' starts here: answers left by an earlier test are dropped, and once the archive is loaded the
    ''' date goes back to its last draw.
    ''' </summary>
    Public Function Avvia() As NumbersForLotto.Form1
        SyncLock Risposte
            Risposte.Clear()
        End SyncLock
        Return Esegui(Function()
                          Dim f = NumbersForLotto.My.MyProject.Forms.Form1
                          If f.DataArchivio.Count > 0 Then f.TextBoxDataEstrazione.Text = f.DataArchivio.Last()
                          If Not f.Visible Then
                              Cartella = Path.Combine(Path.GetTempPath(), "nfl-" & Guid.NewGuid().ToString("N"))
                              Directory.CreateDirectory(Cartella)
                              Environment.CurrentDirectory = Cartella
                              f.Show()
                              Application.DoEvents()
                          End If
                          Return f
                      End Function)
    End Function

    ''' <summary>The archive file written at the first start, under its name now (opening it renames it by its last date).</summary>
    Public ReadOnly Property FileArchivio As String
        Get
            Return Directory.GetFiles(Path.Combine(Cartella, "C:\Archivio_Estrazioni_NforLotto"), "storico01-oggi*.txt").Single()
        End Get
    End Property

    ''' <summary>A copy of the archive, in its folder, with a title line first that has no separator; returns its file name.</summary>
    Public Function ArchivioConTitolo() As String
        Dim nome = Path.Combine(Path.GetDirectoryName(FileArchivio), "con-titolo.txt")
        File.WriteAllLines(nome, {"ArchivioEstrazioniLotto"}.Concat(File.ReadAllLines(FileArchivio)))
        Return Path.GetFileName(nome)
    End Function

    ''' <summary>
    ''' Presses a wheel button on the main window; the first time, the archive is opened by its
    ''' name from the file dialog, which starts in the archive folder, as a person would.
    ''' </summary>
    Public Sub ScegliRuota(f As NumbersForLotto.Form1, nome As String)
        If Esegui(Function() f.LstArchivio.Count) = 0 Then ScegliFile(Path.GetFileName(FileArchivio))
        Esegui(Sub() Controlli(f).OfType(Of Button)().First(Function(b) b.Text = nome AndAlso b.Parent Is f.Panel3).PerformClick())
    End Sub

    ''' <summary>Lets the window thread run its timers for a while.</summary>
    Public Sub Attendi(millisecondi As Integer)
        Dim fine = DateTime.Now.AddMilliseconds(millisecondi)
        While DateTime.Now < fine
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Queues how the next modal dialog is answered.</summary>
    Public Sub Rispondi(risposta As Action(Of Form))
        SyncLock Risposte
            Risposte.Enqueue(risposta)
        End SyncLock
    End Sub

    Public Sub Premi(risultato As DialogResult)
        Rispondi(Sub(f) Clicca(f, risultato))
    End Sub

    ''' <summary>Types a path in a file dialog and presses its Open/Save button.</summary>
    Public Sub ScegliFile(percorso As String)
        Rispondi(Sub(f)
                     Dim casella = Controlli(f).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList)
                     casella.Text = percorso
                     f.AcceptButton.PerformClick()
                 End Sub)
    End Sub

    ''' <summary>Types a text in an input box and presses OK.</summary>
    Public Sub Scrivi(testo As String)
        Rispondi(Sub(f)
                     Controlli(f).OfType(Of TextBox)().First().Text = testo
                     Clicca(f, DialogResult.OK)
                 End Sub)
    End Sub

    Public Function Controlli(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Controlli(x)))
    End Function

    Private Sub Clicca(f As Form, risultato As DialogResult)
        Dim b = Controlli(f).OfType(Of Button)().FirstOrDefault(Function(x) x.DialogResult = risultato)
        If b IsNot Nothing Then b.PerformClick() Else f.DialogResult = risultato
    End Sub

    Private Sub Controlla(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.Visible AndAlso Not Visti.Contains(f) Then
                Visti.Add(f)
                ' A dialog shown again (a FontDialog keeps its window) is answered again.
                AddHandler f.VisibleChanged, Sub() If Not f.Visible Then Visti.Remove(f)
                Dim campo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If campo IsNot Nothing Then Messaggi.Add(CStr(campo.GetValue(f)))
                Dim risposta As Action(Of Form) = Nothing
                SyncLock Risposte
                    If Risposte.Count > 0 Then risposta = Risposte.Dequeue()
                End SyncLock
                Try
                    If risposta Is Nothing Then Clicca(f, If(campo IsNot Nothing, DialogResult.OK, DialogResult.Cancel)) Else risposta(f)
                Catch ex As Exception
                    ' A wrong answer closes the dialog, so that the next tests are not left waiting.
                    System.Console.Error.WriteLine("ERR " & ex.ToString())
                    Clicca(f, If(campo IsNot Nothing, DialogResult.OK, DialogResult.Cancel))
                End Try
            End If
        Next
    End Sub

    ''' <summary>The repository's stubs/ folder (stand-ins for Explorer, the browser, the archive server), put first on PATH.</summary>
    Public Function Stubs() As String
        Dim cartella = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "stubs"))
        Dim percorso = Environment.GetEnvironmentVariable("PATH")
        If Not percorso.StartsWith(cartella & ":") Then Environment.SetEnvironmentVariable("PATH", cartella & ":" & percorso)
        Return cartella
    End Function

    ''' <summary>Raises an event a person causes with the mouse (MouseDown, MouseUp, a text box Click) through the control's own On... method.</summary>
    Public Sub Evento(c As Control, nome As String, Optional argomenti As EventArgs = Nothing)
        GetType(Control).GetMethod("On" & nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {If(argomenti, EventArgs.Empty)})
    End Sub

    ''' <summary>Presses Elaborazione and at once Stop, which frees the main window again (Inserisci Numeri, wheels).</summary>
    Public Sub ElaboraEFerma(f As NumbersForLotto.Form1)
        Esegui(Sub()
                   f.BeginInvoke(New Action(Sub() f.BtnStop.PerformClick()))
                   f.BtnElabora.PerformClick()
               End Sub)
    End Sub
End Module
