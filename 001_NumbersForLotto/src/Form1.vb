Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the components the form must dispose; it can be Nothing, which is why Dispose
    ''' checks it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ButtonMilano As System.Windows.Forms.Button
    Friend WithEvents ButtonGenova As System.Windows.Forms.Button
    Friend WithEvents ButtonFirenze As System.Windows.Forms.Button
    Friend WithEvents ButtonCagliari As System.Windows.Forms.Button
    Friend WithEvents ButtonBari As System.Windows.Forms.Button
    Friend WithEvents ButtonVediArchivio As System.Windows.Forms.Button
    Friend WithEvents Label1Ruota As System.Windows.Forms.Label
    Friend WithEvents Label2Ruota As System.Windows.Forms.Label
    Friend WithEvents Label3Ruota As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ButtonEsiti As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents NupdowNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents NupdowEstr As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelStatistica As System.Windows.Forms.Label
    Friend WithEvents NumUpDownPP As System.Windows.Forms.NumericUpDown
    Friend WithEvents LbelRPCP As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LablEvideziaQpu As System.Windows.Forms.Label
    Friend WithEvents NUpDownCps As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents BtnA As System.Windows.Forms.Button
    Friend WithEvents BtnQ As System.Windows.Forms.Button
    Friend WithEvents BtnC As System.Windows.Forms.Button
    Friend WithEvents LblCount As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RdioBtn4 As System.Windows.Forms.RadioButton
    Friend WithEvents RdioBtn3 As System.Windows.Forms.RadioButton
    Friend WithEvents RdioBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents RdioBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents BtnAggiornaMan As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents BtnT As System.Windows.Forms.Button
    Friend WithEvents RdioBtn5 As System.Windows.Forms.RadioButton
    Friend WithEvents BtnPausa As System.Windows.Forms.Button
    Friend WithEvents Lbl_Nr2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nr1 As System.Windows.Forms.Label
    Friend WithEvents BtnStatistica As System.Windows.Forms.Button
    Friend WithEvents Rdbt60 As System.Windows.Forms.RadioButton
    Friend WithEvents Rdbt45 As System.Windows.Forms.RadioButton
    Friend WithEvents Rdbt30 As System.Windows.Forms.RadioButton
    Friend WithEvents Rdbt0 As System.Windows.Forms.RadioButton
    Friend WithEvents NupdwnNS As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnAvanti As System.Windows.Forms.Button
    Friend WithEvents BtnIndietro As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnPro As System.Windows.Forms.Button
    Friend WithEvents BtnCG As System.Windows.Forms.Button
    Friend WithEvents BtnAvvioCG As System.Windows.Forms.Button
    Friend WithEvents RichTB_Esiti As System.Windows.Forms.RichTextBox
    Friend WithEvents Panelx As System.Windows.Forms.Panel
    Friend WithEvents BtnCancellaRTB As System.Windows.Forms.Button
    Friend WithEvents BtnSalvaRTB As System.Windows.Forms.Button
    Friend WithEvents BtnStampaRTB As System.Windows.Forms.Button
    Friend WithEvents CbxStatistiche As System.Windows.Forms.CheckBox
    Friend WithEvents BtnAmbiTutte As System.Windows.Forms.Button

    ''' <summary>
    ''' A class-level Dim is Private and belongs to each Form1 instance, so it is not shared
    ''' across forms despite the note.
    ''' </summary>
    Dim temp As Integer = 0                  ''Variabili Globali
    ''' <summary>
    ''' VB names ignore case and class members win over imports, so a bare Min inside this class
    ''' finds this field rather than System.Math.Min. Write Math.Min to get the function.
    ''' </summary>
    Dim min As Integer = 0   ''Variabili Globali

    ''' <summary>
    ''' Starts as False, the Boolean default, until code sets it.
    ''' </summary>
    Private flag As Boolean                     '' flag puntata Minimizzata
    Private Consenso As Boolean = False          ''Variabile di Consenso Utilizzo algoritmo
    Private Consenso2 As Boolean = False          ''Variabile di Consenso Utilizzo algoritmo
    ''' <summary>
    ''' Public, so code outside the form can read and set it as well as the form itself.
    ''' </summary>
    Public Consenso3 As Boolean = False          ''Variabile di Consenso Utilizzo algoritmo Inserimento manuale dei numeri
    Public iManuale As Boolean = False      ''Variabile che individua l'immissione manuale dei 90 numeri
    Private Passo As Integer = 0             ''Variabile per il passo scelto
    Private Ripetizioni As Integer = 0      ''Variabile per la ripetizione scelta
    ''' <summary>
    ''' VB gives the upper index, not the length, so (4) makes five slots, 0 to 4. The same
    ''' holds for every (4) array below.
    ''' </summary>
    Private VettComb1(4) As Integer      ''Vettore per le prima colonna terne e quaterne risultato
    Private VettComb2(4) As Integer      ''Vettore per la 2th colonna terne e quaterne risultato
    Private VettComb3(4) As Integer      ''Vettore per la 3thhhc colonna terne e quaterne risultato
    Private VettComb4(4) As Integer      ''Vettore per la 3thhhc colonna terne e quaterne risultato
    ''' <summary>
    ''' Also five slots, 0 to 4.
    ''' </summary>
    Private VettComb1x(4) As Integer      ''Vettore per la imp colonna  quaterne di ripiego
    Private VettComb2x(4) As Integer      ''Vettore per la 2th colonna  quaterne di ripiego
    Private VettComb3x(4) As Integer      ''Vettore per la 3thhhc colonna  quaterne di ripiego

    ''' <summary>
    ''' Field initializers run when Form1 is built, before the body of Sub New, so these lists
    ''' already exist and are empty when InitializeComponent runs.
    ''' </summary>
    Dim LstQuaterne As New List(Of String)          'Lista per contenere le combinazioni per le Quaterne per il formato string
    Dim LstTerni As New List(Of String)             'Lista per contenere le combinazioni per le Terne per il formato string
    Dim LstBoxCombRis As New List(Of String)         'Lista che contiene le combinazioni con ripetizione con algoritmo
    Dim LstBoxAmbi As New List(Of String)            'Lista che contiene tutti gli ambi relativi ai numeri risultanti NBR
    Dim LstQuaterneB As New List(Of String)          'Backup Lista per contenere le combinazioni per le Quaterne per il formato string
    Dim LstTerniB As New List(Of String)             'Backup Lista per contenere le combinazioni per le Terne per il formato string
    Dim LstBoxCombRisB As New List(Of String)         'Backup Lista che contiene le combinazioni con ripetizione con algoritmo
    Dim LstBoxQuaternRipB As New List(Of String)     'Lista appoggio Quaterne con numeri rip. per Uso LstBoxCombRisB
    Dim LstBoxAmbiB As New List(Of String)            'Backup Lista che contiene tutti gli ambi relativi ai numeri risultanti NBR
    Private LstPassiOk As New List(Of Integer)       'Lista che contiene i passi dove il grado positivita prestabilita era OK
    Private LstPercCasiPositiviOk As New List(Of Integer) 'Lista che contiene la perc di casi positivi trovati passo per passo

    ''' <summary>
    ''' Upper bound 89 gives 90 slots, 0 to 89, one for each of the 90 lotto numbers. Doubles
    ''' start at 0.0.
    ''' </summary>
    Private VetCoefic(89) As Double      'Vettore temp appoggio per determinazione x coefic  storico

    ''' <summary>
    ''' Every (89) array here has 90 slots, 0 to 89. Integer slots start at 0 until filled.
    ''' </summary>
    Private VetN90(89) As Integer            ''Vettore che riferisce la posizione del valore all'interno del vettore in base all'estrazione scelta
    Private SortiN90(89) As Integer          'Vettore per contenere i 90 num per ogni estrz. e svuotare per nuova estrz.
    Private SortiN90Totali(89) As Integer    'Vettore per contenere i 90 num per ogni estrz. e svuotare per nuova estrz.
    Private Num90StatNspia(89) As Integer    ''Lista che contiene i numeri sorteggiati per 1-90 estrz. a seconda del parametro scelto
    Private Ritardi90Numeri(89) As Integer           'Lista che contine i ritardi per Ogni Num
    Private Frequenza90Numeri(89) As Integer         'Lista che contine le frequenze per Ogni Num
    Private Frequenza90Numeri60cicli(89) As Integer          'Lista che contine le frequenze per Ogni Num nei 60 cicli
    Private Frequenza90NumeriUlt4cicli(89) As Integer    'Lista che contine le frequenze per Ogni Num nei 4 cicli
    Private ArrayIndiceFrequenze90n(89) As Double            'ARRAY di ogni num. con indice di freq. sul totale dei num
    Dim ListaNpiuUsciti As New List(Of String)          ' Lista che ritorna da Funzione 2 piu usciti

    ''' <summary>
    ''' Five slots, 0 to 4, matching the five numbers of a draw.
    ''' </summary>
    Private VNJ1(4) As Integer     ''Vettore Numeth Estratto
    Private VNJ2(4) As Integer     ''Vettore Numeth Estratto
    Private VNJ3(4) As Integer     ''Vettore Numeth Estratto
    Private VetSN(4) As Integer    ''Vettore somma Num976
    Private VetSJ(4) As Integer    ''Vettore Somma Jolly
    Private VetDif(4) As Integer   ''Vettore Differenza
    Private Vetmd(4) As Integer    ''Vettore mag. o pic.
    Private Vetpd(4) As Integer    ''Vettore pari o disp.
    Private VNJT1(4) As Integer     ''Vettore Numeth Estratto ton
    Private VNJT2(4) As Integer     ''Vettore Numeth Estratto ton
    Private VNJT3(4) As Integer     ''Vettore Numeth Estratto ton

    ''' <summary>
    ''' Upper bound 3 gives four slots, 0 to 3. Index 4 raises IndexOutOfRangeException. The
    ''' same bound applies to Vpos1g through Vpos4g.
    ''' </summary>
    Private Vpos0g(3) As Integer            ''Vettore 5 posizioni- 5 numeri nella 1a gruppo
    Private Vpos1g(3) As Integer            ''Vettore 5 posizioni- 5 numeri di 2a 1maj=4 gruppo jolly
    Private Vpos2g(3) As Integer            ''Vettore 5 posizioni- 5 numeri di 3th 1gm= 4 gruppo jolly
    Private Vpos3g(3) As Integer            ''Vettore 5 posizioni- 5 numeri di 3th 1gm=4 gruppo jolly
    Private Vpos4g(3) As Integer            ''Vettore 5 posizioni- 5 numeri di 3th 1gm=4 gruppo jolly


    ''' <summary>
    ''' Public and created at construction, so other classes can fill or read the archive
    ''' through the form instance. It is never Nothing unless something reassigns it.
    ''' </summary>
    Public LstArchivio As New List(Of String)           ''Lista utilizzata per contenere le estrazioni dell'archivio
    Public DataArchivio As New List(Of String)              ''Lista (data ) utilizzata per contenere le date delle varie estrazioni
    Public RuoteArchivio As New List(Of String)             'Lista (ruote) utilizzata per contenere le ruote delle rispettice date delle estrazioni
    Public PrimoEstr As New List(Of String)
    Public SecondoEstr As New List(Of String)
    Public TerzoEstr As New List(Of String)
    Public QuartoEstr As New List(Of String)
    Public QuintoEstr As New List(Of String)

    Public NumEstrazArch As Integer     ''Variabile contenente il numero dell'estrazione dell'archivio
    Public DataUltEstraz As String            ''Variabile contenente la data dell'ultima estrazione
    Dim lstNumScelti As New List(Of Integer)             'Lista che contiene i numeri(in,) scelti
    Dim lstNumScelti2 As New List(Of Integer)     ''Lista che contiene i 5 o meno numeri scelti inseriti nelle textbox
    ''' <summary>
    ''' Upper bound 19 gives 20 string slots. Each starts as Nothing, not an empty string, until
    ''' assigned.
    ''' </summary>
    Dim ArrayAmbiPU(19) As String    'ARRAY stringa per contenere gli ambi più uscit interi
    ''' <summary>
    ''' Upper bound 9 gives 10 slots, each Nothing until assigned.
    ''' </summary>
    Dim ArrayTerniPU(9) As String    'ARRAY stringa per contenere gli ambi più uscit interi
    ''' <summary>
    ''' Upper bound 4 gives five slots, each Nothing until assigned.
    ''' </summary>
    Dim ArrayQtrnPU(4) As String    'ARRAY stringa per contenere gli ambi più uscit interi
    ''' <summary>
    ''' Upper bound 3 gives four slots, 0 to 3, each Nothing until assigned.
    ''' </summary>
    Dim ArrayCinqPU(3) As String    'ARRAY stringa per contenere gli ambi più uscit interi
    Dim ColorePulsante As Short     'Var. per switching colore pulsante controllo GENERA/FERMA
    ''' <summary>
    ''' Starts at 1, not the Short default of 0.
    ''' </summary>
    Dim Pausa As Short = 1  ' STATO DI DEFAULTM  DEBUG STEP-BY-STEP 1

    Public LstMieiNumeri As New List(Of Integer)         'Public Lista dell'utente
    Public LstStatEstrazFreq90n As New List(Of Integer)         'Public Lista dell'utente

    ''' <summary>
    ''' One reader at form level, shared by every method of this form. It stays Nothing until
    ''' assigned.
    ''' </summary>
    Dim Reader As System.IO.StreamReader

    ''' <summary>
    ''' InitializeComponent must run here before anything touches a control field, since those
    ''' fields are Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' With Just My Code on, the debugger steps over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the components throws, so
        ' the form's own handle and resources are still released.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed
            ' objects must not be touched, so components are disposed only on an explicit
            ' Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last, after the form's own components are released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
