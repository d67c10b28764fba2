#Region "Imports"

Imports System.IO
Imports System.Threading
Imports System.Windows
Imports System.ComponentModel
Imports System.Environment
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' With WithEvents, assigning another control to one of these fields detaches its Handles-bound
	''' handlers from the old instance and attaches them to the new one.
	''' </summary>
	Friend WithEvents BtnStop As System.Windows.Forms.Button
	''' <summary>
	''' Friend access lets any code in the same assembly read these control fields or put a
	''' different control in them, not only code inside this form.
	''' </summary>
	Friend WithEvents TextBoxComb1 As System.Windows.Forms.TextBox
	Friend WithEvents TextBoxComb2 As System.Windows.Forms.TextBox
	Friend WithEvents TextBoxComb3 As System.Windows.Forms.TextBox
	''' <summary>
	''' Text is a string, so a number typed here has to be parsed before use, and CInt on an empty
	''' box throws InvalidCastException.
	''' </summary>
	Friend WithEvents TextBoxQuartinePRip As System.Windows.Forms.TextBox
	Friend WithEvents TextBoxPasso As System.Windows.Forms.TextBox
	Friend WithEvents TextBoxPunti1 As System.Windows.Forms.TextBox
	Friend WithEvents TextBoxPunti2 As System.Windows.Forms.TextBox
	Friend WithEvents ButtonDati As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents TextBoxPasso2 As System.Windows.Forms.TextBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents TextBoxPuntegTot As System.Windows.Forms.TextBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents TextBoxCasiPos As System.Windows.Forms.TextBox
	Friend WithEvents Label10 As System.Windows.Forms.Label
	''' <summary>
	''' A ListBox stores its Items as objects and shows each one through ToString, so a value read
	''' back from Items needs a cast to its real type.
	''' </summary>
	Friend WithEvents ListBoxCombRis As System.Windows.Forms.ListBox
	Friend WithEvents ListBoxAmbi As System.Windows.Forms.ListBox
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents ListBoxSortite As System.Windows.Forms.ListBox
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents ButtonVisualizza As System.Windows.Forms.Button
	Friend WithEvents ButtonRigenera As System.Windows.Forms.Button
	''' <summary>
	''' CheckedChanged fires whenever Checked changes, including when code sets it, so a handler
	''' bound to CheckBox1, CheckBox2 or CheckBox3 also runs during programmatic resets.
	''' </summary>
	Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
	Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
	Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents TextBoxCasiEsam As System.Windows.Forms.TextBox
	Friend WithEvents TextBoxMCP As System.Windows.Forms.TextBox
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
	Friend WithEvents TextBoxNrepliche As System.Windows.Forms.TextBox
	Friend WithEvents ButtonMen1 As System.Windows.Forms.Button
	Friend WithEvents ButtonPiù1 As System.Windows.Forms.Button
	Friend WithEvents Label15 As System.Windows.Forms.Label
	''' <summary>
	''' NumericUpDown.Value is a Decimal, so storing it in an Integer needs a conversion, for
	''' example CInt(NumUpDown1.Value).
	''' </summary>
	Friend WithEvents NumUpDown1 As System.Windows.Forms.NumericUpDown
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents LabeldiStato As System.Windows.Forms.Label
	Friend WithEvents ButtonAppunti As System.Windows.Forms.Button
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents TextBoxLimitePT As System.Windows.Forms.TextBox
	Friend WithEvents Label18 As System.Windows.Forms.Label
	''' <summary>
	''' Setting Value from code to a number below Minimum or above Maximum throws
	''' ArgumentOutOfRangeException instead of clamping it.
	''' </summary>
	Friend WithEvents NumUpDownDif As System.Windows.Forms.NumericUpDown
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents TextBoxSJTot As System.Windows.Forms.TextBox
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents TextBoxSJRis As System.Windows.Forms.TextBox
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents TextBoxSJ3 As System.Windows.Forms.TextBox
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents TextBoxSJ2 As System.Windows.Forms.TextBox
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents TextBoxSJ1 As System.Windows.Forms.TextBox
	Friend WithEvents ButtonVisAmbi As System.Windows.Forms.Button
	Friend WithEvents ButtonVerifica As System.Windows.Forms.Button
	Friend WithEvents ButtonTest As System.Windows.Forms.Button
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents LabelOraFine As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Friend WithEvents LabelOraInizio As System.Windows.Forms.Label
	''' <summary>
	''' A single ToolTip component serves many controls, with a separate text for each control given
	''' through SetToolTip.
	''' </summary>
	Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
	Friend WithEvents LabelAvvisi As System.Windows.Forms.Label
	Friend WithEvents NumUpDown2 As System.Windows.Forms.NumericUpDown
	Friend WithEvents Button90n As System.Windows.Forms.Button
	''' <summary>
	''' Value must stay between Minimum and Maximum, so with Minimum 0 and Maximum 100, assigning
	''' 101 throws ArgumentOutOfRangeException.
	''' </summary>
	Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	''' <summary>
	''' PerformClick raises Click only while the button is both visible and enabled, so disabling it
	''' also stops clicks triggered from code.
	''' </summary>
	Friend WithEvents BtnElabora As System.Windows.Forms.Button

	Friend WithEvents ButtonPiùSortiti As System.Windows.Forms.Button
	Friend WithEvents NumUpDownPv As System.Windows.Forms.NumericUpDown
	Friend WithEvents Panel3 As System.Windows.Forms.Panel
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents TextBoxDataEstrazione As System.Windows.Forms.TextBox
	Friend WithEvents BtnAggiornaInt As System.Windows.Forms.Button
	Friend WithEvents Label27 As System.Windows.Forms.Label
	''' <summary>
	''' Each of these eleven buttons has its own WithEvents field, so a single handler can list
	''' several of them in its Handles clause and tell them apart through its sender argument.
	''' </summary>
	Friend WithEvents ButtonNazionale As System.Windows.Forms.Button
	Friend WithEvents ButtonVenezia As System.Windows.Forms.Button
	Friend WithEvents ButtonTorino As System.Windows.Forms.Button
	Friend WithEvents ButtonRoma As System.Windows.Forms.Button
	Friend WithEvents ButtonPalermo As System.Windows.Forms.Button
	Friend WithEvents ButtonNapoli As System.Windows.Forms.Button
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
	''' <summary>
	''' NupdowNum and NupdowEstr are NumericUpDown controls, so their Value is a Decimal and must be
	''' converted before it is used as an index or a count.
	''' </summary>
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
	''' <summary>
	''' With AutoCheck on, checking one radio button unchecks every other radio button in the same
	''' parent container, so RdioBtn1 to RdioBtn5 form one exclusive group only if they share a
	''' parent.
	''' </summary>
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
	''' <summary>
	''' Rdbt0, Rdbt30, Rdbt40 and Rdbt60 follow the same rule: they exclude one another only while
	''' they sit in the same container, and CheckedChanged fires both on the option being unchecked
	''' and on the one being checked.
	''' </summary>
	Friend WithEvents Rdbt60 As System.Windows.Forms.RadioButton
	Friend WithEvents Rdbt40 As System.Windows.Forms.RadioButton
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
	''' <summary>
	''' A GroupBox is a container in its own right, so radio buttons placed inside it make a
	''' separate exclusive group from those on the form or on any panel.
	''' </summary>
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents BtnPro As System.Windows.Forms.Button
	Friend WithEvents BtnCG As System.Windows.Forms.Button
	Friend WithEvents BtnAvvioCG As System.Windows.Forms.Button
	Friend WithEvents Panelx As System.Windows.Forms.Panel
	Friend WithEvents BtnCancellaRTB As System.Windows.Forms.Button
	Friend WithEvents BtnSalvaRTB As System.Windows.Forms.Button
	Friend WithEvents BtnStampaRTB As System.Windows.Forms.Button
	Friend WithEvents CbxStatistiche As System.Windows.Forms.CheckBox
	Friend WithEvents BtnAmbiTutte As System.Windows.Forms.Button
	Friend WithEvents NumUpDownNcorr As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Assigning Text replaces the whole contents, while AppendText adds to the end and scrolls the
    ''' caret there.
    ''' </summary>
    Friend WithEvents TB_Esiti As System.Windows.Forms.TextBox
	Friend WithEvents BtnLeMigliori As System.Windows.Forms.Button
	Friend WithEvents NumUpDownNumC As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnSimula As System.Windows.Forms.Button
    Friend WithEvents NumUpDownAV As NumericUpDown
    Friend WithEvents GrBoxSim As GroupBox
    Friend WithEvents CBCorPosiz1 As CheckBox
    ''' <summary>
    ''' Setting Value from code raises ValueChanged exactly as a user edit does, so handlers bound
    ''' to these fields also run while code fills them in.
    ''' </summary>
    Friend WithEvents NumUpDownTcNspia As NumericUpDown
    Friend WithEvents NumUpDownCoE3 As NumericUpDown
    Friend WithEvents NumUpDownCoE2 As NumericUpDown
    Friend WithEvents NumUpDownCoE1 As NumericUpDown
    Friend WithEvents Label_3 As Label
    Friend WithEvents Label_e2 As Label
    Friend WithEvents Label_e1 As Label
    Friend WithEvents NupDperc As NumericUpDown
    Friend WithEvents BtnStopSimula As Button
    ''' <summary>
    ''' A ToolStripStatusLabel is an item of the StatusStrip rather than a Control, so it is laid
    ''' out and repainted by its strip.
    ''' </summary>
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents TLabelStato As ToolStripStatusLabel
    ''' <summary>
    ''' A LinkLabel reports clicks on its link text through LinkClicked, which is separate from the
    ''' ordinary Click event.
    ''' </summary>
    Friend WithEvents LinkLabel_Ultimo As LinkLabel
    Friend WithEvents LabelTime As Label
    Friend WithEvents TimerTime As Timer
    Friend WithEvents TimerColori As Timer
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so the controls of this form may be changed from there
    ''' only through Invoke, ReportProgress or RunWorkerCompleted.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As ComponentModel.BackgroundWorker
    Friend WithEvents BtnMetodoX As Button
    ''' <summary>
    ''' CBCorPosiz1, CBCorPosiz2 and CBCorPosiz3 are separate WithEvents fields, so each needs its
    ''' own entry in a Handles clause, or a shared handler that lists all three.
    ''' </summary>
    Friend WithEvents CBCorPosiz2 As CheckBox
    Friend WithEvents CBCorPosiz3 As CheckBox
    ''' <summary>
    ''' BGWsim2 and BGWsim3 follow the same thread rule as BackgroundWorker1.
    ''' </summary>
    Friend WithEvents BGWsim2 As ComponentModel.BackgroundWorker
    Friend WithEvents BGWsim3 As ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Like the other NumericUpDown fields, this one gives a Decimal Value, and it raises
    ''' ValueChanged as well when code assigns it.
    ''' </summary>
    Friend WithEvents NumUpDownAmbi As NumericUpDown
    Friend WithEvents TimerDataI As Timer
    Friend WithEvents TimerDataA As Timer
    Friend WithEvents BtnRisultati As Button
    ''' <summary>
    ''' Cbx3Sim and CbxMetX expose Checked as a Boolean and CheckState as a three-valued setting,
    ''' and CheckState differs from Checked only when ThreeState is on.
    ''' </summary>
    Friend WithEvents Cbx3Sim As CheckBox
    Friend WithEvents NUDSim As NumericUpDown
    Friend WithEvents LblVn As Label
    Friend WithEvents LblRm As Label
    Friend WithEvents LblNa As Label
    Friend WithEvents LblGe As Label
    Friend WithEvents LblNz As Label
    Friend WithEvents LblTo As Label
    Friend WithEvents LblPa As Label
    Friend WithEvents LblMi As Label
    Friend WithEvents LblFi As Label
    Friend WithEvents LblBa As Label
    Friend WithEvents LblCa As Label
    Friend WithEvents CbxMetX As CheckBox
    Friend WithEvents Btn7e As Button
    Friend WithEvents LblMediaLoop As Label
    ''' <summary>
    ''' With DecimalPlaces at 0 the control shows whole numbers, but Value is still a Decimal and
    ''' needs converting before it can be used as a loop bound.
    ''' </summary>
    Friend WithEvents NupD_Cicli As NumericUpDown
    Friend WithEvents NupDnCinquine As NumericUpDown

#Region " Dichiarazioni globali "

	''' <summary>
	''' Starts False, as every Boolean field does.
	''' </summary>
	Private flag As Boolean
	''' <summary>
	''' Each As clause types only the names since the previous As: VetCoefic is Double, VetN90,
	''' SortiN90 and SortiN90Totali are Integer, and only Num90StatNspia and VirtNum90StatNspia are
	''' Long.
	''' </summary>
	Private VetCoefic() As Double, VetN90(), SortiN90(), SortiN90Totali() As Integer,
		Num90StatNspia(), VirtNum90StatNspia() As Long
	''' <summary>
	''' Cariche sits between array names but is a plain Boolean. Ritardi90Numeri, Frequenza90Numeri
	''' and the two arrays on the next line are all Integer arrays.
	''' </summary>
	Friend Ritardi90Numeri(), Frequenza90Numeri() As Integer, Cariche As Boolean,
		Frequenza90Numeri90cicli(), Frequenza90NumeriUlt2cicli() As Integer

	''' <summary>
	''' NumEstrazArch starts at zero and DataUltEstraz at Nothing, so code reading them before they
	''' are set sees those values.
	''' </summary>
	Public NumEstrazArch As Integer, DataUltEstraz As String 'ultima estrazione 

	''' <summary>
	''' ArrayAmbiPURitardi is the only Integer array in this declaration. ArrayAmbiPiùUscitiSNS,
	''' ArrayAmbiPU, ArrayTerniPU and the three arrays on the next line all hold strings.
	''' </summary>
	Private ArrayAmbiPiùUscitiSNS(), ArrayAmbiPU() As String, ArrayAmbiPURitardi() As Integer, ArrayTerniPU() As String,
		ArrayQtrnPU(), ArrayCinqPU(), ArrayCinqPU2() As String

	''' <summary>
	''' A Short holds values from -32768 to 32767 and starts at 0, so an arithmetic result outside
	''' that range overflows when it is stored here.
	''' </summary>
	Private ColorePulsante As Short 'rem colore pulsante sistema 18-02-23
	'RUOTE liste archivio
	Public LstPrimoEstrRuota, LstSecondoEsRuota, LstTerzoEstrRuota, LstQuartoEstRuota, LstQuintoEstRuota As _
		List(Of Integer)
	'archivi virtuali	
	Public ArchVirtPrimoEstr, ArchVirtSecondoEs, ArchVirtTerzoEstr, ArchVirtQuartoEst, ArchVirtQuintoEst As List(Of _
	Integer)
	''' <summary>
	''' The reader keeps its file open until it is closed or disposed.
	''' </summary>
	Private Reader As StreamReader
	''' <summary>
	''' Friend, so code anywhere in the assembly can read or reset this counter, and it starts at
	''' zero.
	''' </summary>
	Friend EstrazioniContate As Integer
#End Region

End Class
