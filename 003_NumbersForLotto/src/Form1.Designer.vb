Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.TextBoxComb1 = New System.Windows.Forms.TextBox()
        Me.TextBoxComb2 = New System.Windows.Forms.TextBox()
        Me.TextBoxComb3 = New System.Windows.Forms.TextBox()
        Me.TextBoxQuartinePRip = New System.Windows.Forms.TextBox()
        Me.TextBoxPasso = New System.Windows.Forms.TextBox()
        Me.TextBoxPunti1 = New System.Windows.Forms.TextBox()
        Me.TextBoxPunti2 = New System.Windows.Forms.TextBox()
        Me.ButtonDati = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxPasso2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxPuntegTot = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxCasiPos = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ListBoxCombRis = New System.Windows.Forms.ListBox()
        Me.ListBoxAmbi = New System.Windows.Forms.ListBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ListBoxSortite = New System.Windows.Forms.ListBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ButtonVisualizza = New System.Windows.Forms.Button()
        Me.ButtonRigenera = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxCasiEsam = New System.Windows.Forms.TextBox()
        Me.TextBoxMCP = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.TextBoxNrepliche = New System.Windows.Forms.TextBox()
        Me.ButtonMen1 = New System.Windows.Forms.Button()
        Me.ButtonPiù1 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LablEvideziaQpu = New System.Windows.Forms.Label()
        Me.LabeldiStato = New System.Windows.Forms.Label()
        Me.ButtonAppunti = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxLimitePT = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.NumUpDownDif = New System.Windows.Forms.NumericUpDown()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CbxStatistiche = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxSJTot = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxSJRis = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxSJ3 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxSJ2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxSJ1 = New System.Windows.Forms.TextBox()
        Me.ButtonVerifica = New System.Windows.Forms.Button()
        Me.ButtonTest = New System.Windows.Forms.Button()
        Me.BtnStatistica = New System.Windows.Forms.Button()
        Me.ButtonVisAmbi = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelOraFine = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LabelOraInizio = New System.Windows.Forms.Label()
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.NumUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Button90n = New System.Windows.Forms.Button()
        Me.BtnElabora = New System.Windows.Forms.Button()
        Me.ButtonPiùSortiti = New System.Windows.Forms.Button()
        Me.NumUpDownPv = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxDataEstrazione = New System.Windows.Forms.TextBox()
        Me.BtnAggiornaInt = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ButtonVediArchivio = New System.Windows.Forms.Button()
        Me.ButtonEsiti = New System.Windows.Forms.Button()
        Me.NupdowEstr = New System.Windows.Forms.NumericUpDown()
        Me.NupdowNum = New System.Windows.Forms.NumericUpDown()
        Me.NUpDownCps = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.BtnAggiornaMan = New System.Windows.Forms.Button()
        Me.BtnPausa = New System.Windows.Forms.Button()
        Me.Lbl_Nr2 = New System.Windows.Forms.Label()
        Me.Lbl_Nr1 = New System.Windows.Forms.Label()
        Me.Rdbt0 = New System.Windows.Forms.RadioButton()
        Me.NupdwnNS = New System.Windows.Forms.NumericUpDown()
        Me.BtnIndietro = New System.Windows.Forms.Button()
        Me.BtnAvanti = New System.Windows.Forms.Button()
        Me.BtnCG = New System.Windows.Forms.Button()
        Me.BtnPro = New System.Windows.Forms.Button()
        Me.BtnAvvioCG = New System.Windows.Forms.Button()
        Me.BtnAmbiTutte = New System.Windows.Forms.Button()
        Me.NumUpDownNcorr = New System.Windows.Forms.NumericUpDown()
        Me.BtnLeMigliori = New System.Windows.Forms.Button()
        Me.NumUpDownNumC = New System.Windows.Forms.NumericUpDown()
        Me.BtnSimula = New System.Windows.Forms.Button()
        Me.NumUpDownAV = New System.Windows.Forms.NumericUpDown()
        Me.GrBoxSim = New System.Windows.Forms.GroupBox()
        Me.NupD_Cicli = New System.Windows.Forms.NumericUpDown()
        Me.CbxMetX = New System.Windows.Forms.CheckBox()
        Me.NUDSim = New System.Windows.Forms.NumericUpDown()
        Me.Cbx3Sim = New System.Windows.Forms.CheckBox()
        Me.CBCorPosiz2 = New System.Windows.Forms.CheckBox()
        Me.CBCorPosiz3 = New System.Windows.Forms.CheckBox()
        Me.NupDperc = New System.Windows.Forms.NumericUpDown()
        Me.Label_3 = New System.Windows.Forms.Label()
        Me.Label_e2 = New System.Windows.Forms.Label()
        Me.Label_e1 = New System.Windows.Forms.Label()
        Me.CBCorPosiz1 = New System.Windows.Forms.CheckBox()
        Me.NumUpDownTcNspia = New System.Windows.Forms.NumericUpDown()
        Me.NumUpDownCoE3 = New System.Windows.Forms.NumericUpDown()
        Me.NumUpDownCoE2 = New System.Windows.Forms.NumericUpDown()
        Me.NumUpDownCoE1 = New System.Windows.Forms.NumericUpDown()
        Me.BtnStopSimula = New System.Windows.Forms.Button()
        Me.BtnMetodoX = New System.Windows.Forms.Button()
        Me.NumUpDownAmbi = New System.Windows.Forms.NumericUpDown()
        Me.BtnRisultati = New System.Windows.Forms.Button()
        Me.LblCa = New System.Windows.Forms.Label()
        Me.LblBa = New System.Windows.Forms.Label()
        Me.LblFi = New System.Windows.Forms.Label()
        Me.LblMi = New System.Windows.Forms.Label()
        Me.LblPa = New System.Windows.Forms.Label()
        Me.LblTo = New System.Windows.Forms.Label()
        Me.LblNz = New System.Windows.Forms.Label()
        Me.LblGe = New System.Windows.Forms.Label()
        Me.LblNa = New System.Windows.Forms.Label()
        Me.LblRm = New System.Windows.Forms.Label()
        Me.LblVn = New System.Windows.Forms.Label()
        Me.Btn7e = New System.Windows.Forms.Button()
        Me.LblMediaLoop = New System.Windows.Forms.Label()
        Me.NupDnCinquine = New System.Windows.Forms.NumericUpDown()
        Me.NumUpDownPP = New System.Windows.Forms.NumericUpDown()
        Me.LabelAvvisi = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panelx = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LblCount = New System.Windows.Forms.Label()
        Me.ButtonNazionale = New System.Windows.Forms.Button()
        Me.ButtonVenezia = New System.Windows.Forms.Button()
        Me.ButtonTorino = New System.Windows.Forms.Button()
        Me.ButtonRoma = New System.Windows.Forms.Button()
        Me.ButtonPalermo = New System.Windows.Forms.Button()
        Me.ButtonNapoli = New System.Windows.Forms.Button()
        Me.ButtonMilano = New System.Windows.Forms.Button()
        Me.ButtonGenova = New System.Windows.Forms.Button()
        Me.ButtonFirenze = New System.Windows.Forms.Button()
        Me.ButtonCagliari = New System.Windows.Forms.Button()
        Me.ButtonBari = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label1Ruota = New System.Windows.Forms.Label()
        Me.Label2Ruota = New System.Windows.Forms.Label()
        Me.Label3Ruota = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LabelStatistica = New System.Windows.Forms.Label()
        Me.LbelRPCP = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Rdbt60 = New System.Windows.Forms.RadioButton()
        Me.Rdbt40 = New System.Windows.Forms.RadioButton()
        Me.Rdbt30 = New System.Windows.Forms.RadioButton()
        Me.BtnA = New System.Windows.Forms.Button()
        Me.BtnQ = New System.Windows.Forms.Button()
        Me.BtnC = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RdioBtn4 = New System.Windows.Forms.RadioButton()
        Me.RdioBtn5 = New System.Windows.Forms.RadioButton()
        Me.RdioBtn3 = New System.Windows.Forms.RadioButton()
        Me.RdioBtn2 = New System.Windows.Forms.RadioButton()
        Me.RdioBtn1 = New System.Windows.Forms.RadioButton()
        Me.BtnT = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TB_Esiti = New System.Windows.Forms.TextBox()
        Me.BtnStampaRTB = New System.Windows.Forms.Button()
        Me.BtnSalvaRTB = New System.Windows.Forms.Button()
        Me.BtnCancellaRTB = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TLabelStato = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LinkLabel_Ultimo = New System.Windows.Forms.LinkLabel()
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.TimerTime = New System.Windows.Forms.Timer(Me.components)
        Me.TimerColori = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BGWsim2 = New System.ComponentModel.BackgroundWorker()
        Me.BGWsim3 = New System.ComponentModel.BackgroundWorker()
        Me.TimerDataI = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDataA = New System.Windows.Forms.Timer(Me.components)
        CType(Me.NumUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.NumUpDownDif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.NumUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownPv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NupdowEstr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NupdowNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDownCps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NupdwnNS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownNcorr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownNumC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownAV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxSim.SuspendLayout()
        CType(Me.NupD_Cicli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDSim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NupDperc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownTcNspia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownCoE3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownCoE2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownCoE1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownAmbi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NupDnCinquine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownPP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panelx.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStop
        '
        Me.BtnStop.BackgroundImage = My.Resources.Resources.Img_Stop
        Me.BtnStop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnStop.Enabled = False
        Me.BtnStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStop.Location = New System.Drawing.Point(131, 203)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(30, 30)
        Me.BtnStop.TabIndex = 0
        Me.ToolTipInfo.SetToolTip(Me.BtnStop, "Ferma l'elaborazione")
        Me.BtnStop.UseVisualStyleBackColor = True
        '
        'TextBoxComb1
        '
        Me.TextBoxComb1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxComb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxComb1.Location = New System.Drawing.Point(224, 47)
        Me.TextBoxComb1.Name = "TextBoxComb1"
        Me.TextBoxComb1.ReadOnly = True
        Me.TextBoxComb1.Size = New System.Drawing.Size(202, 21)
        Me.TextBoxComb1.TabIndex = 1
        Me.ToolTipInfo.SetToolTip(Me.TextBoxComb1, "Terzultima Estrazione")
        '
        'TextBoxComb2
        '
        Me.TextBoxComb2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxComb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxComb2.ForeColor = System.Drawing.Color.Blue
        Me.TextBoxComb2.Location = New System.Drawing.Point(224, 99)
        Me.TextBoxComb2.Name = "TextBoxComb2"
        Me.TextBoxComb2.ReadOnly = True
        Me.TextBoxComb2.Size = New System.Drawing.Size(202, 21)
        Me.TextBoxComb2.TabIndex = 2
        Me.ToolTipInfo.SetToolTip(Me.TextBoxComb2, "Penultima Estrazione")
        '
        'TextBoxComb3
        '
        Me.TextBoxComb3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxComb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxComb3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxComb3.Location = New System.Drawing.Point(224, 149)
        Me.TextBoxComb3.Name = "TextBoxComb3"
        Me.TextBoxComb3.ReadOnly = True
        Me.TextBoxComb3.Size = New System.Drawing.Size(202, 21)
        Me.TextBoxComb3.TabIndex = 3
        Me.ToolTipInfo.SetToolTip(Me.TextBoxComb3, "Ultima Estrazione")
        '
        'TextBoxQuartinePRip
        '
        Me.TextBoxQuartinePRip.BackColor = System.Drawing.Color.MistyRose
        Me.TextBoxQuartinePRip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxQuartinePRip.ForeColor = System.Drawing.Color.Red
        Me.TextBoxQuartinePRip.Location = New System.Drawing.Point(10, 31)
        Me.TextBoxQuartinePRip.Multiline = True
        Me.TextBoxQuartinePRip.Name = "TextBoxQuartinePRip"
        Me.TextBoxQuartinePRip.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxQuartinePRip.Size = New System.Drawing.Size(202, 81)
        Me.TextBoxQuartinePRip.TabIndex = 4
        Me.ToolTipInfo.SetToolTip(Me.TextBoxQuartinePRip, "Elenco delle quartine più ripetute.")
        '
        'TextBoxPasso
        '
        Me.TextBoxPasso.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxPasso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPasso.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxPasso.Name = "TextBoxPasso"
        Me.TextBoxPasso.ReadOnly = True
        Me.TextBoxPasso.Size = New System.Drawing.Size(45, 21)
        Me.TextBoxPasso.TabIndex = 5
        Me.TextBoxPasso.Text = "0"
        '
        'TextBoxPunti1
        '
        Me.TextBoxPunti1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxPunti1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPunti1.Location = New System.Drawing.Point(6, 71)
        Me.TextBoxPunti1.Name = "TextBoxPunti1"
        Me.TextBoxPunti1.ReadOnly = True
        Me.TextBoxPunti1.Size = New System.Drawing.Size(77, 21)
        Me.TextBoxPunti1.TabIndex = 6
        Me.TextBoxPunti1.Text = "0"
        '
        'TextBoxPunti2
        '
        Me.TextBoxPunti2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxPunti2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPunti2.Location = New System.Drawing.Point(6, 121)
        Me.TextBoxPunti2.Name = "TextBoxPunti2"
        Me.TextBoxPunti2.ReadOnly = True
        Me.TextBoxPunti2.Size = New System.Drawing.Size(77, 21)
        Me.TextBoxPunti2.TabIndex = 7
        Me.TextBoxPunti2.Text = "0"
        '
        'ButtonDati
        '
        Me.ButtonDati.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonDati.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDati.ForeColor = System.Drawing.Color.Blue
        Me.ButtonDati.Location = New System.Drawing.Point(0, 17)
        Me.ButtonDati.Name = "ButtonDati"
        Me.ButtonDati.Size = New System.Drawing.Size(150, 23)
        Me.ButtonDati.TabIndex = 8
        Me.ButtonDati.Text = "Inserisci Numeri"
        Me.ToolTipInfo.SetToolTip(Me.ButtonDati, resources.GetString("ButtonDati.ToolTip"))
        Me.ButtonDati.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(224, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 15)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "1^ combinazione"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(224, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 15)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "2^  combinazione"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(224, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 15)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "3^  combinazione"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 15)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Quartine più ripetute"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(3, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 15)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Passo migliore"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(3, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 15)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Punteggio1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(3, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 15)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Punteggio2"
        '
        'TextBoxPasso2
        '
        Me.TextBoxPasso2.BackColor = System.Drawing.Color.Salmon
        Me.TextBoxPasso2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPasso2.ForeColor = System.Drawing.SystemColors.Menu
        Me.TextBoxPasso2.Location = New System.Drawing.Point(59, 19)
        Me.TextBoxPasso2.Name = "TextBoxPasso2"
        Me.TextBoxPasso2.ReadOnly = True
        Me.TextBoxPasso2.Size = New System.Drawing.Size(33, 21)
        Me.TextBoxPasso2.TabIndex = 16
        Me.TextBoxPasso2.Text = "0"
        Me.ToolTipInfo.SetToolTip(Me.TextBoxPasso2, "Questo parametro per essere ottimale dovrà" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "risultare con i valori di 3,00 oppure di" & _
                " 2,99, oppure" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di 3,01.")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(3, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 15)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Punteg.Totale"
        '
        'TextBoxPuntegTot
        '
        Me.TextBoxPuntegTot.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxPuntegTot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPuntegTot.Location = New System.Drawing.Point(6, 177)
        Me.TextBoxPuntegTot.Name = "TextBoxPuntegTot"
        Me.TextBoxPuntegTot.ReadOnly = True
        Me.TextBoxPuntegTot.Size = New System.Drawing.Size(77, 21)
        Me.TextBoxPuntegTot.TabIndex = 17
        Me.TextBoxPuntegTot.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(3, 221)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 15)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Casi Positivi"
        '
        'TextBoxCasiPos
        '
        Me.TextBoxCasiPos.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxCasiPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCasiPos.Location = New System.Drawing.Point(6, 239)
        Me.TextBoxCasiPos.Name = "TextBoxCasiPos"
        Me.TextBoxCasiPos.ReadOnly = True
        Me.TextBoxCasiPos.Size = New System.Drawing.Size(77, 21)
        Me.TextBoxCasiPos.TabIndex = 19
        Me.TextBoxCasiPos.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(202, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 15)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Cinquine  +sortite"
        '
        'ListBoxCombRis
        '
        Me.ListBoxCombRis.BackColor = System.Drawing.Color.MistyRose
        Me.ListBoxCombRis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxCombRis.ForeColor = System.Drawing.Color.Red
        Me.ListBoxCombRis.FormattingEnabled = True
        Me.ListBoxCombRis.ItemHeight = 15
        Me.ListBoxCombRis.Location = New System.Drawing.Point(205, 23)
        Me.ListBoxCombRis.Name = "ListBoxCombRis"
        Me.ListBoxCombRis.Size = New System.Drawing.Size(185, 154)
        Me.ListBoxCombRis.TabIndex = 22
        Me.ToolTipInfo.SetToolTip(Me.ListBoxCombRis, "Quì vengono elencate le cinquine più ripetute.")
        '
        'ListBoxAmbi
        '
        Me.ListBoxAmbi.BackColor = System.Drawing.Color.MistyRose
        Me.ListBoxAmbi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxAmbi.ForeColor = System.Drawing.Color.Red
        Me.ListBoxAmbi.FormattingEnabled = True
        Me.ListBoxAmbi.ItemHeight = 15
        Me.ListBoxAmbi.Location = New System.Drawing.Point(3, 23)
        Me.ListBoxAmbi.Name = "ListBoxAmbi"
        Me.ListBoxAmbi.Size = New System.Drawing.Size(187, 154)
        Me.ListBoxAmbi.Sorted = True
        Me.ListBoxAmbi.TabIndex = 24
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 15)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Combin.  Ambi"
        '
        'ListBoxSortite
        '
        Me.ListBoxSortite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxSortite.ForeColor = System.Drawing.Color.Red
        Me.ListBoxSortite.FormattingEnabled = True
        Me.ListBoxSortite.ItemHeight = 15
        Me.ListBoxSortite.Location = New System.Drawing.Point(412, 379)
        Me.ListBoxSortite.Name = "ListBoxSortite"
        Me.ListBoxSortite.Size = New System.Drawing.Size(167, 154)
        Me.ListBoxSortite.TabIndex = 26
        Me.ToolTipInfo.SetToolTip(Me.ListBoxSortite, "Quì vengono elencate tutte le Sortite.")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(411, 361)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 15)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "S+"
        Me.ToolTipInfo.SetToolTip(Me.Label12, "Quì vengono elencate le maggiori Sortite.")
        '
        'ButtonVisualizza
        '
        Me.ButtonVisualizza.BackColor = System.Drawing.Color.MediumTurquoise
        Me.ButtonVisualizza.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVisualizza.Location = New System.Drawing.Point(2, 5)
        Me.ButtonVisualizza.Name = "ButtonVisualizza"
        Me.ButtonVisualizza.Size = New System.Drawing.Size(150, 23)
        Me.ButtonVisualizza.TabIndex = 27
        Me.ButtonVisualizza.Text = "Visualizza Combin."
        Me.ToolTipInfo.SetToolTip(Me.ButtonVisualizza, "Al termine dell'elaborazione con questo pulsante" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "potrai visualizzare i risultati." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "")
        Me.ButtonVisualizza.UseVisualStyleBackColor = False
        '
        'ButtonRigenera
        '
        Me.ButtonRigenera.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRigenera.ForeColor = System.Drawing.Color.Blue
        Me.ButtonRigenera.Location = New System.Drawing.Point(12, 76)
        Me.ButtonRigenera.Name = "ButtonRigenera"
        Me.ButtonRigenera.Size = New System.Drawing.Size(150, 23)
        Me.ButtonRigenera.TabIndex = 28
        Me.ButtonRigenera.Text = "Rigenera"
        Me.ToolTipInfo.SetToolTip(Me.ButtonRigenera, "Verranno ripristinati i parametri iniziali e cambiato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "il Parametro del Passo, se vuoi prova" & _
                "re ancora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con lo stesso passo, allora premi direttamente " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "il pulsante Elaborazione." &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ButtonRigenera.UseVisualStyleBackColor = True
        Me.ButtonRigenera.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(564, 361)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 29
        Me.ToolTipInfo.SetToolTip(Me.CheckBox1, "Serve per dare il consenso alla visualizzazione.")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(378, 2)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 30
        Me.ToolTipInfo.SetToolTip(Me.CheckBox2, "Serve per dare il consenso alla visualizzazione.")
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(174, 2)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 31
        Me.ToolTipInfo.SetToolTip(Me.CheckBox3, "Serve per dare il consenso alla visualizzazione.")
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(5, 30)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 15)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Casi Esaminati"
        '
        'TextBoxCasiEsam
        '
        Me.TextBoxCasiEsam.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxCasiEsam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCasiEsam.Location = New System.Drawing.Point(3, 48)
        Me.TextBoxCasiEsam.Name = "TextBoxCasiEsam"
        Me.TextBoxCasiEsam.ReadOnly = True
        Me.TextBoxCasiEsam.Size = New System.Drawing.Size(147, 21)
        Me.TextBoxCasiEsam.TabIndex = 32
        Me.TextBoxCasiEsam.Text = "0"
        '
        'TextBoxMCP
        '
        Me.TextBoxMCP.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxMCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMCP.Location = New System.Drawing.Point(6, 294)
        Me.TextBoxMCP.Name = "TextBoxMCP"
        Me.TextBoxMCP.ReadOnly = True
        Me.TextBoxMCP.Size = New System.Drawing.Size(52, 21)
        Me.TextBoxMCP.TabIndex = 34
        Me.TextBoxMCP.Text = "0"
        Me.ToolTipInfo.SetToolTip(Me.TextBoxMCP, "Da delle prove effettuate da me, questo parametro" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "per essere ottimale deve risultare sotto il valo" & _
                "re" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di 100, più è basso e più probabile sarà una " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "estrapolazione numeric" & _
                "a positiva.")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(3, 276)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(121, 15)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "MediaCasiPositivi"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(197, 13)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 36
        Me.ToolTipInfo.SetToolTip(Me.CheckBox4, "Serve per dare il consenso alla visualizzazione.")
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'TextBoxNrepliche
        '
        Me.TextBoxNrepliche.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxNrepliche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNrepliche.Location = New System.Drawing.Point(46, 130)
        Me.TextBoxNrepliche.Name = "TextBoxNrepliche"
        Me.TextBoxNrepliche.ReadOnly = True
        Me.TextBoxNrepliche.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxNrepliche.TabIndex = 37
        Me.TextBoxNrepliche.Text = "4"
        Me.ToolTipInfo.SetToolTip(Me.TextBoxNrepliche, "Indica il numero di volte che vogliamo abbiano " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sortito le quartine per essere visuallizzate.")
        '
        'ButtonMen1
        '
        Me.ButtonMen1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMen1.Location = New System.Drawing.Point(10, 128)
        Me.ButtonMen1.Name = "ButtonMen1"
        Me.ButtonMen1.Size = New System.Drawing.Size(30, 23)
        Me.ButtonMen1.TabIndex = 38
        Me.ButtonMen1.Text = "-1"
        Me.ButtonMen1.UseVisualStyleBackColor = True
        '
        'ButtonPiù1
        '
        Me.ButtonPiù1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPiù1.Location = New System.Drawing.Point(88, 129)
        Me.ButtonPiù1.Name = "ButtonPiù1"
        Me.ButtonPiù1.Size = New System.Drawing.Size(31, 23)
        Me.ButtonPiù1.TabIndex = 39
        Me.ButtonPiù1.Text = "+1"
        Me.ButtonPiù1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 112)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 15)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Numero  Sortite"
        '
        'NumUpDown1
        '
        Me.NumUpDown1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.NumUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDown1.ForeColor = System.Drawing.Color.Red
        Me.NumUpDown1.Location = New System.Drawing.Point(137, 131)
        Me.NumUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDown1.Name = "NumUpDown1"
        Me.NumUpDown1.ReadOnly = True
        Me.NumUpDown1.Size = New System.Drawing.Size(75, 21)
        Me.NumUpDown1.TabIndex = 41
        Me.ToolTipInfo.SetToolTip(Me.NumUpDown1, "Indica la quantità di quartine più uscite che" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "vogliamo visualizzare.")
        Me.NumUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(133, 113)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 15)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "Visualizzane"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.LablEvideziaQpu)
        Me.Panel1.Controls.Add(Me.TextBoxQuartinePRip)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.NumUpDown1)
        Me.Panel1.Controls.Add(Me.CheckBox4)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.TextBoxNrepliche)
        Me.Panel1.Controls.Add(Me.ButtonPiù1)
        Me.Panel1.Controls.Add(Me.ButtonMen1)
        Me.Panel1.Location = New System.Drawing.Point(214, 176)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(227, 179)
        Me.Panel1.TabIndex = 43
        '
        'LablEvideziaQpu
        '
        Me.LablEvideziaQpu.AutoSize = True
        Me.LablEvideziaQpu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LablEvideziaQpu.Location = New System.Drawing.Point(10, 156)
        Me.LablEvideziaQpu.Name = "LablEvideziaQpu"
        Me.LablEvideziaQpu.Size = New System.Drawing.Size(119, 15)
        Me.LablEvideziaQpu.TabIndex = 43
        Me.LablEvideziaQpu.Text = "______________"
        Me.ToolTipInfo.SetToolTip(Me.LablEvideziaQpu, "Quì viene visualizzata la quartina" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "più uscita e il " & _
                "numero di sortite")
        '
        'LabeldiStato
        '
        Me.LabeldiStato.AutoSize = True
        Me.LabeldiStato.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabeldiStato.ForeColor = System.Drawing.Color.Green
        Me.LabeldiStato.Location = New System.Drawing.Point(12, 184)
        Me.LabeldiStato.Name = "LabeldiStato"
        Me.LabeldiStato.Size = New System.Drawing.Size(109, 18)
        Me.LabeldiStato.TabIndex = 44
        Me.LabeldiStato.Text = "Attendo i Dati"
        Me.ToolTipInfo.SetToolTip(Me.LabeldiStato, "Indica lo stato di elaborazione.")
        '
        'ButtonAppunti
        '
        Me.ButtonAppunti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAppunti.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonAppunti.Location = New System.Drawing.Point(0, 321)
        Me.ButtonAppunti.Name = "ButtonAppunti"
        Me.ButtonAppunti.Size = New System.Drawing.Size(109, 23)
        Me.ButtonAppunti.TabIndex = 45
        Me.ButtonAppunti.Text = " Appunti"
        Me.ToolTipInfo.SetToolTip(Me.ButtonAppunti, "Se si vuole prendere appunti.")
        Me.ButtonAppunti.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(3, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(156, 15)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "Limite PunteggioTotale"
        '
        'TextBoxLimitePT
        '
        Me.TextBoxLimitePT.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxLimitePT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLimitePT.Location = New System.Drawing.Point(6, 24)
        Me.TextBoxLimitePT.Name = "TextBoxLimitePT"
        Me.TextBoxLimitePT.ReadOnly = True
        Me.TextBoxLimitePT.Size = New System.Drawing.Size(147, 21)
        Me.TextBoxLimitePT.TabIndex = 46
        Me.TextBoxLimitePT.Text = "50000"
        Me.ToolTipInfo.SetToolTip(Me.TextBoxLimitePT, "Parametro per l'elaborazione, è il punteggio" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "che d" & _
                "eve raggiungere l'elaborazione, può" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "essere aument" & _
                "ato, ma aumenterà anche il" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tempo di esecuzione.")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(160, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 15)
        Me.Label18.TabIndex = 49
        Me.Label18.Text = "Dif."
        '
        'NumUpDownDif
        '
        Me.NumUpDownDif.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.NumUpDownDif.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownDif.ForeColor = System.Drawing.Color.Red
        Me.NumUpDownDif.Location = New System.Drawing.Point(159, 24)
        Me.NumUpDownDif.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumUpDownDif.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDownDif.Name = "NumUpDownDif"
        Me.NumUpDownDif.ReadOnly = True
        Me.NumUpDownDif.Size = New System.Drawing.Size(31, 21)
        Me.NumUpDownDif.TabIndex = 48
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownDif, "Questo parametro va  da 1 a 3, serve per " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aumentare o diminu" & _
                "ire la selezione delle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "combinazioni valide, il li" & _
                "vello 1 è il più" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selettivo, ma richiede un " & _
                "tempo di elaborazione " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "maggiore.")
        Me.NumUpDownDif.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Controls.Add(Me.CbxStatistiche)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.TextBoxSJTot)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.TextBoxSJRis)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.TextBoxSJ3)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.TextBoxSJ2)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.TextBoxSJ1)
        Me.Panel2.Controls.Add(Me.ButtonAppunti)
        Me.Panel2.Controls.Add(Me.ButtonVerifica)
        Me.Panel2.Controls.Add(Me.ButtonTest)
        Me.Panel2.Controls.Add(Me.BtnStatistica)
        Me.Panel2.Location = New System.Drawing.Point(585, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(109, 435)
        Me.Panel2.TabIndex = 50
        Me.ToolTipInfo.SetToolTip(Me.Panel2, "Quì vengono evidenziati alcuni valori statistici," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "che riguardano le somme J delle tre combinazio" & _
                "ni" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "inserite, la somma J risultante e la somma to" & _
                "tale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "delle tre somme J." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'CbxStatistiche
        '
        Me.CbxStatistiche.AutoSize = True
        Me.CbxStatistiche.Checked = True
        Me.CbxStatistiche.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbxStatistiche.Location = New System.Drawing.Point(91, 418)
        Me.CbxStatistiche.Name = "CbxStatistiche"
        Me.CbxStatistiche.Size = New System.Drawing.Size(15, 14)
        Me.CbxStatistiche.TabIndex = 144
        Me.ToolTipInfo.SetToolTip(Me.CbxStatistiche, "Permette l'inserimento nei Risultati, la visualizzazione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " dei numeri R" & _
                "itardatari e Frequenti.")
        Me.CbxStatistiche.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label23.Location = New System.Drawing.Point(6, 276)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 15)
        Me.Label23.TabIndex = 55
        Me.Label23.Text = "S.J Totale"
        '
        'TextBoxSJTot
        '
        Me.TextBoxSJTot.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxSJTot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSJTot.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TextBoxSJTot.Location = New System.Drawing.Point(9, 294)
        Me.TextBoxSJTot.Name = "TextBoxSJTot"
        Me.TextBoxSJTot.ReadOnly = True
        Me.TextBoxSJTot.Size = New System.Drawing.Size(77, 21)
        Me.TextBoxSJTot.TabIndex = 54
        Me.TextBoxSJTot.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label22.Location = New System.Drawing.Point(6, 187)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 15)
        Me.Label22.TabIndex = 53
        Me.Label22.Text = "S.J Risultante"
        '
        'TextBoxSJRis
        '
        Me.TextBoxSJRis.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxSJRis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSJRis.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TextBoxSJRis.Location = New System.Drawing.Point(9, 205)
        Me.TextBoxSJRis.Name = "TextBoxSJRis"
        Me.TextBoxSJRis.ReadOnly = True
        Me.TextBoxSJRis.Size = New System.Drawing.Size(77, 21)
        Me.TextBoxSJRis.TabIndex = 52
        Me.TextBoxSJRis.Text = "0"
        Me.ToolTipInfo.SetToolTip(Me.TextBoxSJRis, "Questo risultato deve risultare uguale ad " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "almeno uno dei t" & _
                "re quì sopra.")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label21.Location = New System.Drawing.Point(6, 103)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(71, 15)
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "SommaJ3"
        '
        'TextBoxSJ3
        '
        Me.TextBoxSJ3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxSJ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSJ3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TextBoxSJ3.Location = New System.Drawing.Point(9, 121)
        Me.TextBoxSJ3.Name = "TextBoxSJ3"
        Me.TextBoxSJ3.ReadOnly = True
        Me.TextBoxSJ3.Size = New System.Drawing.Size(77, 21)
        Me.TextBoxSJ3.TabIndex = 50
        Me.TextBoxSJ3.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label20.Location = New System.Drawing.Point(6, 53)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 15)
        Me.Label20.TabIndex = 49
        Me.Label20.Text = "SommaJ2"
        '
        'TextBoxSJ2
        '
        Me.TextBoxSJ2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxSJ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSJ2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TextBoxSJ2.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxSJ2.Name = "TextBoxSJ2"
        Me.TextBoxSJ2.ReadOnly = True
        Me.TextBoxSJ2.Size = New System.Drawing.Size(77, 21)
        Me.TextBoxSJ2.TabIndex = 48
        Me.TextBoxSJ2.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label19.Location = New System.Drawing.Point(6, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 15)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "SommaJ1"
        '
        'TextBoxSJ1
        '
        Me.TextBoxSJ1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxSJ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSJ1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TextBoxSJ1.Location = New System.Drawing.Point(9, 21)
        Me.TextBoxSJ1.Name = "TextBoxSJ1"
        Me.TextBoxSJ1.ReadOnly = True
        Me.TextBoxSJ1.Size = New System.Drawing.Size(77, 21)
        Me.TextBoxSJ1.TabIndex = 46
        Me.TextBoxSJ1.Text = "0"
        '
        'ButtonVerifica
        '
        Me.ButtonVerifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVerifica.ForeColor = System.Drawing.Color.Blue
        Me.ButtonVerifica.Location = New System.Drawing.Point(0, 354)
        Me.ButtonVerifica.Name = "ButtonVerifica"
        Me.ButtonVerifica.Size = New System.Drawing.Size(109, 23)
        Me.ButtonVerifica.TabIndex = 52
        Me.ButtonVerifica.Text = "Verifica"
        Me.ToolTipInfo.SetToolTip(Me.ButtonVerifica, "Serve per una verifica di studio, delle distanze" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "ciclometriche  di posizione estrazionale," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tra 4 c" & _
                "ombinazioni del lotto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "preferibilmente conse" & _
                "cutive.")
        Me.ButtonVerifica.UseVisualStyleBackColor = True
        '
        'ButtonTest
        '
        Me.ButtonTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTest.ForeColor = System.Drawing.Color.Blue
        Me.ButtonTest.Location = New System.Drawing.Point(0, 383)
        Me.ButtonTest.Name = "ButtonTest"
        Me.ButtonTest.Size = New System.Drawing.Size(109, 23)
        Me.ButtonTest.TabIndex = 53
        Me.ButtonTest.Text = "Test"
        Me.ToolTipInfo.SetToolTip(Me.ButtonTest, "Questo test serve per uno studio delle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distanze c" & _
                "iclometriche tra 3 numeri di" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "identica posizio" & _
                "ne estrazionale.")
        Me.ButtonTest.UseVisualStyleBackColor = True
        '
        'BtnStatistica
        '
        Me.BtnStatistica.Enabled = False
        Me.BtnStatistica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStatistica.ForeColor = System.Drawing.Color.DarkGreen
        Me.BtnStatistica.Location = New System.Drawing.Point(0, 412)
        Me.BtnStatistica.Name = "BtnStatistica"
        Me.BtnStatistica.Size = New System.Drawing.Size(109, 23)
        Me.BtnStatistica.TabIndex = 143
        Me.BtnStatistica.Text = "Statistica"
        Me.ToolTipInfo.SetToolTip(Me.BtnStatistica, "Avvio della ricerca statistica, delle sortite numeriche" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in base agli ultimi 5 numeri in" & _
                "seriti.")
        Me.BtnStatistica.UseVisualStyleBackColor = True
        '
        'ButtonVisAmbi
        '
        Me.ButtonVisAmbi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVisAmbi.Location = New System.Drawing.Point(117, 0)
        Me.ButtonVisAmbi.Name = "ButtonVisAmbi"
        Me.ButtonVisAmbi.Size = New System.Drawing.Size(37, 23)
        Me.ButtonVisAmbi.TabIndex = 51
        Me.ButtonVisAmbi.Text = "v.A"
        Me.ToolTipInfo.SetToolTip(Me.ButtonVisAmbi, "Visualizza gli Ambi più sortiti.")
        Me.ButtonVisAmbi.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(585, 464)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 15)
        Me.Label24.TabIndex = 114
        Me.Label24.Text = "Fine Ciclo :"
        '
        'LabelOraFine
        '
        Me.LabelOraFine.AutoSize = True
        Me.LabelOraFine.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelOraFine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOraFine.ForeColor = System.Drawing.Color.Red
        Me.LabelOraFine.Location = New System.Drawing.Point(585, 477)
        Me.LabelOraFine.Name = "LabelOraFine"
        Me.LabelOraFine.Size = New System.Drawing.Size(58, 15)
        Me.LabelOraFine.TabIndex = 113
        Me.LabelOraFine.Text = "Ora fine"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(585, 502)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(86, 15)
        Me.Label25.TabIndex = 116
        Me.Label25.Text = "Inizio Ciclo :"
        '
        'LabelOraInizio
        '
        Me.LabelOraInizio.AutoSize = True
        Me.LabelOraInizio.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelOraInizio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOraInizio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelOraInizio.Location = New System.Drawing.Point(585, 515)
        Me.LabelOraInizio.Name = "LabelOraInizio"
        Me.LabelOraInizio.Size = New System.Drawing.Size(69, 15)
        Me.LabelOraInizio.TabIndex = 115
        Me.LabelOraInizio.Text = "Ora inizio"
        '
        'ToolTipInfo
        '
        Me.ToolTipInfo.AutoPopDelay = 30000
        Me.ToolTipInfo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ToolTipInfo.InitialDelay = 1000
        Me.ToolTipInfo.IsBalloon = True
        Me.ToolTipInfo.ReshowDelay = 250
        Me.ToolTipInfo.ToolTipTitle = "Aiuto in Linea"
        '
        'NumUpDown2
        '
        Me.NumUpDown2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.NumUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDown2.ForeColor = System.Drawing.Color.Red
        Me.NumUpDown2.Location = New System.Drawing.Point(64, 294)
        Me.NumUpDown2.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumUpDown2.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumUpDown2.Name = "NumUpDown2"
        Me.NumUpDown2.ReadOnly = True
        Me.NumUpDown2.Size = New System.Drawing.Size(53, 21)
        Me.NumUpDown2.TabIndex = 118
        Me.ToolTipInfo.SetToolTip(Me.NumUpDown2, "Valore che indica ogni quanti casi esaminati" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di media deve risultare un caso pos" & _
                "itivo," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "il valore selezionato sarà quello massimo che" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "non dovrà essere su" & _
                "perato." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.NumUpDown2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Button90n
        '
        Me.Button90n.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button90n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button90n.Location = New System.Drawing.Point(0, 71)
        Me.Button90n.Name = "Button90n"
        Me.Button90n.Size = New System.Drawing.Size(113, 23)
        Me.Button90n.TabIndex = 119
        Me.Button90n.Text = "90n Sortite"
        Me.ToolTipInfo.SetToolTip(Me.Button90n, "Visualizza le sortite dei 90 numeri." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prendere in consider" & _
                "azione i numeri con le" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sortite più alte.")
        Me.Button90n.UseVisualStyleBackColor = False
        '
        'BtnElabora
        '
        Me.BtnElabora.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnElabora.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElabora.ForeColor = System.Drawing.Color.Black
        Me.BtnElabora.Location = New System.Drawing.Point(12, 234)
        Me.BtnElabora.Name = "BtnElabora"
        Me.BtnElabora.Size = New System.Drawing.Size(150, 23)
        Me.BtnElabora.TabIndex = 121
        Me.BtnElabora.Text = "Elaborazione"
        Me.ToolTipInfo.SetToolTip(Me.BtnElabora, "Avvio automatico di una o  più elaborazioni," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "per ricavare una somma delle sortite" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di ogni numero." &
                "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.BtnElabora.UseVisualStyleBackColor = False
        '
        'ButtonPiùSortiti
        '
        Me.ButtonPiùSortiti.BackColor = System.Drawing.Color.Yellow
        Me.ButtonPiùSortiti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPiùSortiti.ForeColor = System.Drawing.Color.Red
        Me.ButtonPiùSortiti.Location = New System.Drawing.Point(12, 101)
        Me.ButtonPiùSortiti.Name = "ButtonPiùSortiti"
        Me.ButtonPiùSortiti.Size = New System.Drawing.Size(150, 23)
        Me.ButtonPiùSortiti.TabIndex = 122
        Me.ButtonPiùSortiti.Text = "Vedi_Risultati"
        Me.ToolTipInfo.SetToolTip(Me.ButtonPiùSortiti, "Puoi visualizzare i numeri più Sortiti")
        Me.ButtonPiùSortiti.UseVisualStyleBackColor = False
        Me.ButtonPiùSortiti.Visible = False
        '
        'NumUpDownPv
        '
        Me.NumUpDownPv.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.NumUpDownPv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownPv.ForeColor = System.Drawing.Color.Black
        Me.NumUpDownPv.Location = New System.Drawing.Point(0, 24)
        Me.NumUpDownPv.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDownPv.Name = "NumUpDownPv"
        Me.NumUpDownPv.ReadOnly = True
        Me.NumUpDownPv.Size = New System.Drawing.Size(37, 21)
        Me.NumUpDownPv.TabIndex = 123
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownPv, "Questo parametro va  da 1 a 100, serve per " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selezionare il numero di elaborazioni automatiche.")
        Me.NumUpDownPv.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxDataEstrazione
        '
        Me.TextBoxDataEstrazione.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxDataEstrazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDataEstrazione.Location = New System.Drawing.Point(3, 29)
        Me.TextBoxDataEstrazione.Name = "TextBoxDataEstrazione"
        Me.TextBoxDataEstrazione.ReadOnly = True
        Me.TextBoxDataEstrazione.Size = New System.Drawing.Size(165, 21)
        Me.TextBoxDataEstrazione.TabIndex = 48
        Me.TextBoxDataEstrazione.Text = "Anno/Mese/Giorno"
        Me.ToolTipInfo.SetToolTip(Me.TextBoxDataEstrazione, "Data dell'ultima estrazione registrata in archivio")
        '
        'BtnAggiornaInt
        '
        Me.BtnAggiornaInt.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnAggiornaInt.BackgroundImage = My.Resources.Resources.HTTP2020
        Me.BtnAggiornaInt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnAggiornaInt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAggiornaInt.ForeColor = System.Drawing.Color.Black
        Me.BtnAggiornaInt.Location = New System.Drawing.Point(86, 71)
        Me.BtnAggiornaInt.Name = "BtnAggiornaInt"
        Me.BtnAggiornaInt.Size = New System.Drawing.Size(82, 29)
        Me.BtnAggiornaInt.TabIndex = 122
        Me.BtnAggiornaInt.Text = "    Internet"
        Me.ToolTipInfo.SetToolTip(Me.BtnAggiornaInt, resources.GetString("BtnAggiornaInt.ToolTip"))
        Me.BtnAggiornaInt.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Aquamarine
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(24, 111)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(124, 18)
        Me.Label27.TabIndex = 123
        Me.Label27.Text = "Ruote del Lotto"
        Me.ToolTipInfo.SetToolTip(Me.Label27, " Inserimento Dati automatico dall'archivio estrazioni, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " ten" & _
                "ere aggiornato l'archivio. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'ButtonVediArchivio
        '
        Me.ButtonVediArchivio.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonVediArchivio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVediArchivio.ForeColor = System.Drawing.Color.Black
        Me.ButtonVediArchivio.Location = New System.Drawing.Point(3, 14)
        Me.ButtonVediArchivio.Name = "ButtonVediArchivio"
        Me.ButtonVediArchivio.Size = New System.Drawing.Size(165, 24)
        Me.ButtonVediArchivio.TabIndex = 135
        Me.ButtonVediArchivio.Text = "Vedi Archivio"
        Me.ToolTipInfo.SetToolTip(Me.ButtonVediArchivio, "Visualizza l'archivio delle estrazioni")
        Me.ButtonVediArchivio.UseVisualStyleBackColor = False
        '
        'ButtonEsiti
        '
        Me.ButtonEsiti.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonEsiti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEsiti.ForeColor = System.Drawing.Color.Black
        Me.ButtonEsiti.Location = New System.Drawing.Point(46, 59)
        Me.ButtonEsiti.Name = "ButtonEsiti"
        Me.ButtonEsiti.Size = New System.Drawing.Size(82, 23)
        Me.ButtonEsiti.TabIndex = 136
        Me.ButtonEsiti.Text = " Esiti"
        Me.ToolTipInfo.SetToolTip(Me.ButtonEsiti, "Controlla e conta il punteggio nelle estrazioni successive.")
        Me.ButtonEsiti.UseVisualStyleBackColor = False
        '
        'NupdowEstr
        '
        Me.NupdowEstr.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.NupdowEstr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NupdowEstr.ForeColor = System.Drawing.Color.Red
        Me.NupdowEstr.Location = New System.Drawing.Point(127, 60)
        Me.NupdowEstr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NupdowEstr.Name = "NupdowEstr"
        Me.NupdowEstr.ReadOnly = True
        Me.NupdowEstr.Size = New System.Drawing.Size(36, 21)
        Me.NupdowEstr.TabIndex = 137
        Me.ToolTipInfo.SetToolTip(Me.NupdowEstr, "Numero di estrazioni successive da controllare." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.NupdowEstr.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'NupdowNum
        '
        Me.NupdowNum.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.NupdowNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NupdowNum.ForeColor = System.Drawing.Color.Red
        Me.NupdowNum.Location = New System.Drawing.Point(11, 60)
        Me.NupdowNum.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.NupdowNum.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NupdowNum.Name = "NupdowNum"
        Me.NupdowNum.ReadOnly = True
        Me.NupdowNum.Size = New System.Drawing.Size(36, 21)
        Me.NupdowNum.TabIndex = 139
        Me.ToolTipInfo.SetToolTip(Me.NupdowNum, "Quantità di numeri messi in gioco da controllare")
        Me.NupdowNum.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'NUpDownCps
        '
        Me.NUpDownCps.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.NUpDownCps.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUpDownCps.ForeColor = System.Drawing.Color.Black
        Me.NUpDownCps.Location = New System.Drawing.Point(342, 0)
        Me.NUpDownCps.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDownCps.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUpDownCps.Name = "NUpDownCps"
        Me.NUpDownCps.ReadOnly = True
        Me.NUpDownCps.Size = New System.Drawing.Size(31, 21)
        Me.NUpDownCps.TabIndex = 133
        Me.ToolTipInfo.SetToolTip(Me.NUpDownCps, "Questo parametro va  da 2 a 10, serve per " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aumentare o diminu" & _
                "ire il numero di presenze" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "che dovra" & _
                "nno avere le Cinquine più sortite." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.NUpDownCps.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(12, 8)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 30
        Me.ToolTipInfo.SetToolTip(Me.CheckBox5, "Serve per dare il consenso alla ricerca su più date" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "precedenti con" & _
                "secutive sulla stessa ruota.")
        Me.CheckBox5.UseVisualStyleBackColor = True
        Me.CheckBox5.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Aquamarine
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Red
        Me.Label31.Location = New System.Drawing.Point(15, 50)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(139, 18)
        Me.Label31.TabIndex = 141
        Me.Label31.Text = "Aggiorna Archivio"
        Me.ToolTipInfo.SetToolTip(Me.Label31, "Inserimento automatico dall'archivio, tenere aggiornato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "l'archivio.")
        '
        'BtnAggiornaMan
        '
        Me.BtnAggiornaMan.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnAggiornaMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAggiornaMan.ForeColor = System.Drawing.Color.Black
        Me.BtnAggiornaMan.Location = New System.Drawing.Point(3, 71)
        Me.BtnAggiornaMan.Name = "BtnAggiornaMan"
        Me.BtnAggiornaMan.Size = New System.Drawing.Size(82, 29)
        Me.BtnAggiornaMan.TabIndex = 142
        Me.BtnAggiornaMan.Text = "Manuale"
        Me.ToolTipInfo.SetToolTip(Me.BtnAggiornaMan, "Aggiorna l'archivio Manualmente.")
        Me.BtnAggiornaMan.UseVisualStyleBackColor = False
        '
        'BtnPausa
        '
        Me.BtnPausa.Enabled = False
        Me.BtnPausa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPausa.Location = New System.Drawing.Point(94, 203)
        Me.BtnPausa.Name = "BtnPausa"
        Me.BtnPausa.Size = New System.Drawing.Size(30, 30)
        Me.BtnPausa.TabIndex = 140
        Me.BtnPausa.Text = "||"
        Me.ToolTipInfo.SetToolTip(Me.BtnPausa, "Mette in Pausa l'elaborazione")
        Me.BtnPausa.UseVisualStyleBackColor = True
        '
        'Lbl_Nr2
        '
        Me.Lbl_Nr2.AutoSize = True
        Me.Lbl_Nr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Nr2.Location = New System.Drawing.Point(430, 152)
        Me.Lbl_Nr2.Name = "Lbl_Nr2"
        Me.Lbl_Nr2.Size = New System.Drawing.Size(15, 15)
        Me.Lbl_Nr2.TabIndex = 141
        Me.Lbl_Nr2.Text = "0"
        Me.ToolTipInfo.SetToolTip(Me.Lbl_Nr2, "Indica quanti numeri si sono ripetuti rispetto alla terzultima estrazione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e " & _
                "alla penultima estrazione.")
        '
        'Lbl_Nr1
        '
        Me.Lbl_Nr1.AutoSize = True
        Me.Lbl_Nr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Nr1.Location = New System.Drawing.Point(430, 102)
        Me.Lbl_Nr1.Name = "Lbl_Nr1"
        Me.Lbl_Nr1.Size = New System.Drawing.Size(15, 15)
        Me.Lbl_Nr1.TabIndex = 142
        Me.Lbl_Nr1.Text = "0"
        Me.ToolTipInfo.SetToolTip(Me.Lbl_Nr1, "Indica quanti numeri si sono ripetuti rispetto alla terzultima estrazione.")
        '
        'Rdbt0
        '
        Me.Rdbt0.AutoSize = True
        Me.Rdbt0.Location = New System.Drawing.Point(3, 50)
        Me.Rdbt0.Name = "Rdbt0"
        Me.Rdbt0.Size = New System.Drawing.Size(31, 17)
        Me.Rdbt0.TabIndex = 124
        Me.Rdbt0.Text = "0"
        Me.ToolTipInfo.SetToolTip(Me.Rdbt0, "Statistica numeri spia e Simulazione, quantità di numeri da  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " immettere nella elaborazio" & _
                "ne.")
        Me.Rdbt0.UseVisualStyleBackColor = True
        '
        'NupdwnNS
        '
        Me.NupdwnNS.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.NupdwnNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NupdwnNS.ForeColor = System.Drawing.Color.Black
        Me.NupdwnNS.Location = New System.Drawing.Point(94, 239)
        Me.NupdwnNS.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NupdwnNS.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NupdwnNS.Name = "NupdwnNS"
        Me.NupdwnNS.ReadOnly = True
        Me.NupdwnNS.Size = New System.Drawing.Size(31, 21)
        Me.NupdwnNS.TabIndex = 144
        Me.ToolTipInfo.SetToolTip(Me.NupdwnNS, "Questo parametro va  da 1 a 9, serve per " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " aumentare o diminuire il numero delle" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " estrazioni  successive da controllare nella statistica" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                " dei numeri spia." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.NupdwnNS.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'BtnIndietro
        '
        Me.BtnIndietro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnIndietro.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnIndietro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIndietro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnIndietro.Location = New System.Drawing.Point(128, 29)
        Me.BtnIndietro.Name = "BtnIndietro"
        Me.BtnIndietro.Size = New System.Drawing.Size(20, 20)
        Me.BtnIndietro.TabIndex = 144
        Me.BtnIndietro.Text = "<"
        Me.ToolTipInfo.SetToolTip(Me.BtnIndietro, "Sposta indietro la data.")
        Me.BtnIndietro.UseVisualStyleBackColor = False
        '
        'BtnAvanti
        '
        Me.BtnAvanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAvanti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnAvanti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAvanti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAvanti.Location = New System.Drawing.Point(148, 29)
        Me.BtnAvanti.Name = "BtnAvanti"
        Me.BtnAvanti.Size = New System.Drawing.Size(20, 20)
        Me.BtnAvanti.TabIndex = 145
        Me.BtnAvanti.Text = ">"
        Me.ToolTipInfo.SetToolTip(Me.BtnAvanti, "Sposta avanti la data.")
        Me.BtnAvanti.UseVisualStyleBackColor = False
        '
        'BtnCG
        '
        Me.BtnCG.AutoSize = True
        Me.BtnCG.BackColor = System.Drawing.Color.LightGray
        Me.BtnCG.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnCG.Location = New System.Drawing.Point(27, 534)
        Me.BtnCG.Name = "BtnCG"
        Me.BtnCG.Size = New System.Drawing.Size(72, 23)
        Me.BtnCG.TabIndex = 146
        Me.BtnCG.Text = "ClickandGo"
        Me.ToolTipInfo.SetToolTip(Me.BtnCG, "Interfaccia facile")
        Me.BtnCG.UseVisualStyleBackColor = False
        '
        'BtnPro
        '
        Me.BtnPro.AutoSize = True
        Me.BtnPro.BackColor = System.Drawing.Color.DarkGray
        Me.BtnPro.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnPro.Location = New System.Drawing.Point(103, 534)
        Me.BtnPro.Name = "BtnPro"
        Me.BtnPro.Size = New System.Drawing.Size(60, 23)
        Me.BtnPro.TabIndex = 147
        Me.BtnPro.Text = "Profess."
        Me.ToolTipInfo.SetToolTip(Me.BtnPro, "Interfaccia Pro")
        Me.BtnPro.UseVisualStyleBackColor = False
        '
        'BtnAvvioCG
        '
        Me.BtnAvvioCG.BackColor = System.Drawing.Color.DarkGray
        Me.BtnAvvioCG.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnAvvioCG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAvvioCG.Location = New System.Drawing.Point(10, 27)
        Me.BtnAvvioCG.Name = "BtnAvvioCG"
        Me.BtnAvvioCG.Size = New System.Drawing.Size(88, 23)
        Me.BtnAvvioCG.TabIndex = 148
        Me.BtnAvvioCG.Text = "Click and Go"
        Me.ToolTipInfo.SetToolTip(Me.BtnAvvioCG, "Avvia ricerca")
        Me.BtnAvvioCG.UseVisualStyleBackColor = False
        '
        'BtnAmbiTutte
        '
        Me.BtnAmbiTutte.BackColor = System.Drawing.Color.DarkGray
        Me.BtnAmbiTutte.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnAmbiTutte.Location = New System.Drawing.Point(10, 84)
        Me.BtnAmbiTutte.Name = "BtnAmbiTutte"
        Me.BtnAmbiTutte.Size = New System.Drawing.Size(88, 23)
        Me.BtnAmbiTutte.TabIndex = 153
        Me.BtnAmbiTutte.Text = "Ambi"
        Me.ToolTipInfo.SetToolTip(Me.BtnAmbiTutte, "Avvia ricerca Ambi a tutte le Ruote")
        Me.BtnAmbiTutte.UseVisualStyleBackColor = False
        '
        'NumUpDownNcorr
        '
        Me.NumUpDownNcorr.BackColor = System.Drawing.Color.DarkRed
        Me.NumUpDownNcorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownNcorr.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.NumUpDownNcorr.Location = New System.Drawing.Point(10, 113)
        Me.NumUpDownNcorr.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDownNcorr.Name = "NumUpDownNcorr"
        Me.NumUpDownNcorr.ReadOnly = True
        Me.NumUpDownNcorr.Size = New System.Drawing.Size(31, 20)
        Me.NumUpDownNcorr.TabIndex = 154
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownNcorr, "Quantità corrispodenze dei numeri spia:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "più di zero" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "più di uno")
        Me.NumUpDownNcorr.Visible = False
        '
        'BtnLeMigliori
        '
        Me.BtnLeMigliori.BackColor = System.Drawing.Color.DarkGray
        Me.BtnLeMigliori.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnLeMigliori.Location = New System.Drawing.Point(10, 153)
        Me.BtnLeMigliori.Name = "BtnLeMigliori"
        Me.BtnLeMigliori.Size = New System.Drawing.Size(88, 23)
        Me.BtnLeMigliori.TabIndex = 156
        Me.BtnLeMigliori.Text = "LeMigliori"
        Me.ToolTipInfo.SetToolTip(Me.BtnLeMigliori, "Avvia ricerca delle migliori cinquine per la ruota selezionata.")
        Me.BtnLeMigliori.UseVisualStyleBackColor = False
        '
        'NumUpDownNumC
        '
        Me.NumUpDownNumC.BackColor = System.Drawing.Color.DarkRed
        Me.NumUpDownNumC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownNumC.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.NumUpDownNumC.Increment = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumUpDownNumC.Location = New System.Drawing.Point(10, 133)
        Me.NumUpDownNumC.Maximum = New Decimal(New Integer() {50000000, 0, 0, 0})
        Me.NumUpDownNumC.Minimum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumUpDownNumC.Name = "NumUpDownNumC"
        Me.NumUpDownNumC.ReadOnly = True
        Me.NumUpDownNumC.Size = New System.Drawing.Size(88, 20)
        Me.NumUpDownNumC.TabIndex = 157
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownNumC, "Numero di cinquine che verranno generate.")
        Me.NumUpDownNumC.Value = New Decimal(New Integer() {5000000, 0, 0, 0})
        '
        'BtnSimula
        '
        Me.BtnSimula.BackColor = System.Drawing.Color.DarkGray
        Me.BtnSimula.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnSimula.Location = New System.Drawing.Point(11, 212)
        Me.BtnSimula.Name = "BtnSimula"
        Me.BtnSimula.Size = New System.Drawing.Size(88, 23)
        Me.BtnSimula.TabIndex = 158
        Me.BtnSimula.Text = "Simulazione"
        Me.ToolTipInfo.SetToolTip(Me.BtnSimula, "Avvia simulazione estrazioni probabili" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in base alle estrazioni precedenti rea" & _
                "li," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sulle quali verrà ricavata una ricerca" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "statistica dei numeri più frequenti.")
        Me.BtnSimula.UseVisualStyleBackColor = False
        '
        'NumUpDownAV
        '
        Me.NumUpDownAV.BackColor = System.Drawing.Color.DarkRed
        Me.NumUpDownAV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownAV.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.NumUpDownAV.Increment = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumUpDownAV.Location = New System.Drawing.Point(11, 192)
        Me.NumUpDownAV.Maximum = New Decimal(New Integer() {50000000, 0, 0, 0})
        Me.NumUpDownAV.Minimum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumUpDownAV.Name = "NumUpDownAV"
        Me.NumUpDownAV.ReadOnly = True
        Me.NumUpDownAV.Size = New System.Drawing.Size(88, 20)
        Me.NumUpDownAV.TabIndex = 159
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownAV, "Numero di Estrazioni che verranno generate.")
        Me.NumUpDownAV.Value = New Decimal(New Integer() {3000000, 0, 0, 0})
        '
        'GrBoxSim
        '
        Me.GrBoxSim.Controls.Add(Me.NupD_Cicli)
        Me.GrBoxSim.Controls.Add(Me.CbxMetX)
        Me.GrBoxSim.Controls.Add(Me.NUDSim)
        Me.GrBoxSim.Controls.Add(Me.Cbx3Sim)
        Me.GrBoxSim.Controls.Add(Me.CBCorPosiz2)
        Me.GrBoxSim.Controls.Add(Me.CBCorPosiz3)
        Me.GrBoxSim.Controls.Add(Me.NupDperc)
        Me.GrBoxSim.Controls.Add(Me.Label_3)
        Me.GrBoxSim.Controls.Add(Me.Label_e2)
        Me.GrBoxSim.Controls.Add(Me.Label_e1)
        Me.GrBoxSim.Controls.Add(Me.CBCorPosiz1)
        Me.GrBoxSim.Controls.Add(Me.NumUpDownTcNspia)
        Me.GrBoxSim.Controls.Add(Me.NumUpDownCoE3)
        Me.GrBoxSim.Controls.Add(Me.NumUpDownCoE2)
        Me.GrBoxSim.Controls.Add(Me.NumUpDownCoE1)
        Me.GrBoxSim.Location = New System.Drawing.Point(11, 257)
        Me.GrBoxSim.Name = "GrBoxSim"
        Me.GrBoxSim.Size = New System.Drawing.Size(96, 145)
        Me.GrBoxSim.TabIndex = 160
        Me.GrBoxSim.TabStop = False
        Me.GrBoxSim.Text = "Parametri"
        Me.ToolTipInfo.SetToolTip(Me.GrBoxSim, "Parametri della simulazione")
        '
        'NupD_Cicli
        '
        Me.NupD_Cicli.BackColor = System.Drawing.Color.DarkRed
        Me.NupD_Cicli.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NupD_Cicli.ForeColor = System.Drawing.SystemColors.Info
        Me.NupD_Cicli.Location = New System.Drawing.Point(45, 120)
        Me.NupD_Cicli.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NupD_Cicli.Name = "NupD_Cicli"
        Me.NupD_Cicli.Size = New System.Drawing.Size(45, 20)
        Me.NupD_Cicli.TabIndex = 172
        Me.ToolTipInfo.SetToolTip(Me.NupD_Cicli, "Numero di Cicli da 18 estrazioni che verranno presi dall'archivio estrazioni reali" &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "per generare l'archivio estrazioni virtuale" &
                ", partendo dall'ultimo ciclo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.NupD_Cicli.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'CbxMetX
        '
        Me.CbxMetX.AutoSize = True
        Me.CbxMetX.BackColor = System.Drawing.Color.SaddleBrown
        Me.CbxMetX.Location = New System.Drawing.Point(72, 63)
        Me.CbxMetX.Name = "CbxMetX"
        Me.CbxMetX.Size = New System.Drawing.Size(15, 14)
        Me.CbxMetX.TabIndex = 171
        Me.ToolTipInfo.SetToolTip(Me.CbxMetX, resources.GetString("CbxMetX.ToolTip"))
        Me.CbxMetX.UseVisualStyleBackColor = False
        '
        'NUDSim
        '
        Me.NUDSim.BackColor = System.Drawing.Color.DarkRed
        Me.NUDSim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDSim.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.NUDSim.Location = New System.Drawing.Point(62, 32)
        Me.NUDSim.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDSim.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUDSim.Name = "NUDSim"
        Me.NUDSim.ReadOnly = True
        Me.NUDSim.Size = New System.Drawing.Size(31, 20)
        Me.NUDSim.TabIndex = 170
        Me.ToolTipInfo.SetToolTip(Me.NUDSim, "Numero di Simulazioni." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.NUDSim.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Cbx3Sim
        '
        Me.Cbx3Sim.AutoSize = True
        Me.Cbx3Sim.BackColor = System.Drawing.Color.SaddleBrown
        Me.Cbx3Sim.Location = New System.Drawing.Point(72, 8)
        Me.Cbx3Sim.Name = "Cbx3Sim"
        Me.Cbx3Sim.Size = New System.Drawing.Size(15, 14)
        Me.Cbx3Sim.TabIndex = 169
        Me.ToolTipInfo.SetToolTip(Me.Cbx3Sim, "Se selezionato, verranno eseguite più  simulazioni consecutive," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e verranno v" & _
                "isualizzati solo i numeri che saranno selezionati" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in tutte  le simulazioni.")
        Me.Cbx3Sim.UseVisualStyleBackColor = False
        '
        'CBCorPosiz2
        '
        Me.CBCorPosiz2.AutoSize = True
        Me.CBCorPosiz2.BackColor = System.Drawing.Color.SaddleBrown
        Me.CBCorPosiz2.Location = New System.Drawing.Point(45, 49)
        Me.CBCorPosiz2.Name = "CBCorPosiz2"
        Me.CBCorPosiz2.Size = New System.Drawing.Size(15, 14)
        Me.CBCorPosiz2.TabIndex = 168
        Me.ToolTipInfo.SetToolTip(Me.CBCorPosiz2, "Se selezionato, verrano considerate solo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "le corrispondenze posizionali tra le estrazi" & _
                "oni" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "reali e virtuali.")
        Me.CBCorPosiz2.UseVisualStyleBackColor = False
        '
        'CBCorPosiz3
        '
        Me.CBCorPosiz3.AutoSize = True
        Me.CBCorPosiz3.BackColor = System.Drawing.Color.SaddleBrown
        Me.CBCorPosiz3.Location = New System.Drawing.Point(45, 21)
        Me.CBCorPosiz3.Name = "CBCorPosiz3"
        Me.CBCorPosiz3.Size = New System.Drawing.Size(15, 14)
        Me.CBCorPosiz3.TabIndex = 167
        Me.ToolTipInfo.SetToolTip(Me.CBCorPosiz3, "Se selezionato, verrano considerate solo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "le corrispondenze posizionali tra le estrazi" & _
                "oni" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "reali e virtuali.")
        Me.CBCorPosiz3.UseVisualStyleBackColor = False
        '
        'NupDperc
        '
        Me.NupDperc.BackColor = System.Drawing.Color.DarkRed
        Me.NupDperc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NupDperc.ForeColor = System.Drawing.SystemColors.Info
        Me.NupDperc.Location = New System.Drawing.Point(1, 94)
        Me.NupDperc.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NupDperc.Name = "NupDperc"
        Me.NupDperc.Size = New System.Drawing.Size(45, 20)
        Me.NupDperc.TabIndex = 166
        Me.ToolTipInfo.SetToolTip(Me.NupDperc, "Percentuale estrazionale  dei numeri totali" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "rispetto ai numeri in  posizione estra" & _
                "zionale.")
        Me.NupDperc.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label_3
        '
        Me.Label_3.AutoSize = True
        Me.Label_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_3.ForeColor = System.Drawing.Color.Black
        Me.Label_3.Location = New System.Drawing.Point(31, 74)
        Me.Label_3.Name = "Label_3"
        Me.Label_3.Size = New System.Drawing.Size(15, 15)
        Me.Label_3.TabIndex = 165
        Me.Label_3.Text = "3"
        '
        'Label_e2
        '
        Me.Label_e2.AutoSize = True
        Me.Label_e2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_e2.ForeColor = System.Drawing.Color.Black
        Me.Label_e2.Location = New System.Drawing.Point(31, 48)
        Me.Label_e2.Name = "Label_e2"
        Me.Label_e2.Size = New System.Drawing.Size(15, 15)
        Me.Label_e2.TabIndex = 164
        Me.Label_e2.Text = "2"
        '
        'Label_e1
        '
        Me.Label_e1.AutoSize = True
        Me.Label_e1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_e1.ForeColor = System.Drawing.Color.Black
        Me.Label_e1.Location = New System.Drawing.Point(31, 22)
        Me.Label_e1.Name = "Label_e1"
        Me.Label_e1.Size = New System.Drawing.Size(15, 15)
        Me.Label_e1.TabIndex = 163
        Me.Label_e1.Text = "1"
        '
        'CBCorPosiz1
        '
        Me.CBCorPosiz1.AutoSize = True
        Me.CBCorPosiz1.BackColor = System.Drawing.Color.SaddleBrown
        Me.CBCorPosiz1.Checked = True
        Me.CBCorPosiz1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBCorPosiz1.Location = New System.Drawing.Point(45, 76)
        Me.CBCorPosiz1.Name = "CBCorPosiz1"
        Me.CBCorPosiz1.Size = New System.Drawing.Size(15, 14)
        Me.CBCorPosiz1.TabIndex = 162
        Me.ToolTipInfo.SetToolTip(Me.CBCorPosiz1, "Se selezionato, verrano considerate solo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "le corrispondenze posizionali tra le estrazi" & _
                "oni" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "reali e virtuali.")
        Me.CBCorPosiz1.UseVisualStyleBackColor = False
        '
        'NumUpDownTcNspia
        '
        Me.NumUpDownTcNspia.BackColor = System.Drawing.Color.DarkRed
        Me.NumUpDownTcNspia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownTcNspia.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.NumUpDownTcNspia.Location = New System.Drawing.Point(51, 94)
        Me.NumUpDownTcNspia.Maximum = New Decimal(New Integer() {14, 0, 0, 0})
        Me.NumUpDownTcNspia.Name = "NumUpDownTcNspia"
        Me.NumUpDownTcNspia.ReadOnly = True
        Me.NumUpDownTcNspia.Size = New System.Drawing.Size(31, 20)
        Me.NumUpDownTcNspia.TabIndex = 161
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownTcNspia, "Quantità corrispodenze nspia totali, più di: ....." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'NumUpDownCoE3
        '
        Me.NumUpDownCoE3.BackColor = System.Drawing.Color.DarkRed
        Me.NumUpDownCoE3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownCoE3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.NumUpDownCoE3.Location = New System.Drawing.Point(1, 69)
        Me.NumUpDownCoE3.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumUpDownCoE3.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NumUpDownCoE3.Name = "NumUpDownCoE3"
        Me.NumUpDownCoE3.ReadOnly = True
        Me.NumUpDownCoE3.Size = New System.Drawing.Size(31, 20)
        Me.NumUpDownCoE3.TabIndex = 161
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownCoE3, "Quantità corrispodenze dei numeri spia " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dell'ultima estrazione rea" & _
                "le. Più di: ....")
        Me.NumUpDownCoE3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumUpDownCoE2
        '
        Me.NumUpDownCoE2.BackColor = System.Drawing.Color.DarkRed
        Me.NumUpDownCoE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownCoE2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.NumUpDownCoE2.Location = New System.Drawing.Point(0, 43)
        Me.NumUpDownCoE2.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumUpDownCoE2.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NumUpDownCoE2.Name = "NumUpDownCoE2"
        Me.NumUpDownCoE2.ReadOnly = True
        Me.NumUpDownCoE2.Size = New System.Drawing.Size(31, 20)
        Me.NumUpDownCoE2.TabIndex = 161
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownCoE2, "Quantità corrispodenze dei numeri spia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "della penultima estrazione reale." &
                " Più di: ...")
        Me.NumUpDownCoE2.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'NumUpDownCoE1
        '
        Me.NumUpDownCoE1.BackColor = System.Drawing.Color.DarkRed
        Me.NumUpDownCoE1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownCoE1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.NumUpDownCoE1.Location = New System.Drawing.Point(1, 17)
        Me.NumUpDownCoE1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumUpDownCoE1.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NumUpDownCoE1.Name = "NumUpDownCoE1"
        Me.NumUpDownCoE1.ReadOnly = True
        Me.NumUpDownCoE1.Size = New System.Drawing.Size(31, 20)
        Me.NumUpDownCoE1.TabIndex = 161
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownCoE1, "Quantità corrispodenze dei numeri spia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "della terzultima estrazione r" & _
                "eale. Più di: ....")
        Me.NumUpDownCoE1.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'BtnStopSimula
        '
        Me.BtnStopSimula.BackColor = System.Drawing.Color.DarkGray
        Me.BtnStopSimula.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnStopSimula.Location = New System.Drawing.Point(11, 236)
        Me.BtnStopSimula.Name = "BtnStopSimula"
        Me.BtnStopSimula.Size = New System.Drawing.Size(88, 23)
        Me.BtnStopSimula.TabIndex = 161
        Me.BtnStopSimula.Text = "Stop"
        Me.ToolTipInfo.SetToolTip(Me.BtnStopSimula, "Ferma la simulazione.")
        Me.BtnStopSimula.UseVisualStyleBackColor = False
        Me.BtnStopSimula.Visible = False
        '
        'BtnMetodoX
        '
        Me.BtnMetodoX.BackColor = System.Drawing.Color.DarkGray
        Me.BtnMetodoX.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnMetodoX.Location = New System.Drawing.Point(11, 408)
        Me.BtnMetodoX.Name = "BtnMetodoX"
        Me.BtnMetodoX.Size = New System.Drawing.Size(88, 23)
        Me.BtnMetodoX.TabIndex = 162
        Me.BtnMetodoX.Text = "MetodoX"
        Me.ToolTipInfo.SetToolTip(Me.BtnMetodoX, "Avvia un metodo previsionale estrazionale")
        Me.BtnMetodoX.UseVisualStyleBackColor = False
        '
        'NumUpDownAmbi
        '
        Me.NumUpDownAmbi.BackColor = System.Drawing.Color.DarkRed
        Me.NumUpDownAmbi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownAmbi.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.NumUpDownAmbi.Location = New System.Drawing.Point(10, 63)
        Me.NumUpDownAmbi.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumUpDownAmbi.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDownAmbi.Name = "NumUpDownAmbi"
        Me.NumUpDownAmbi.ReadOnly = True
        Me.NumUpDownAmbi.Size = New System.Drawing.Size(35, 20)
        Me.NumUpDownAmbi.TabIndex = 163
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownAmbi, "Quantità di Ambi da visualizzare.")
        Me.NumUpDownAmbi.Value = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumUpDownAmbi.Visible = False
        '
        'BtnRisultati
        '
        Me.BtnRisultati.BackColor = System.Drawing.Color.DarkGray
        Me.BtnRisultati.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnRisultati.Location = New System.Drawing.Point(11, 450)
        Me.BtnRisultati.Name = "BtnRisultati"
        Me.BtnRisultati.Size = New System.Drawing.Size(88, 23)
        Me.BtnRisultati.TabIndex = 164
        Me.BtnRisultati.Text = "Risultati"
        Me.ToolTipInfo.SetToolTip(Me.BtnRisultati, "Visualizza i risultati.")
        Me.BtnRisultati.UseVisualStyleBackColor = False
        Me.BtnRisultati.Visible = False
        '
        'LblCa
        '
        Me.LblCa.AutoSize = True
        Me.LblCa.BackColor = System.Drawing.Color.Aquamarine
        Me.LblCa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCa.ForeColor = System.Drawing.Color.Red
        Me.LblCa.Location = New System.Drawing.Point(136, 165)
        Me.LblCa.Name = "LblCa"
        Me.LblCa.Size = New System.Drawing.Size(0, 18)
        Me.LblCa.TabIndex = 149
        Me.ToolTipInfo.SetToolTip(Me.LblCa, " Quantità di numeri trovati col metodoX." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  ")
        '
        'LblBa
        '
        Me.LblBa.AutoSize = True
        Me.LblBa.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LblBa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBa.ForeColor = System.Drawing.Color.Red
        Me.LblBa.Location = New System.Drawing.Point(136, 136)
        Me.LblBa.Name = "LblBa"
        Me.LblBa.Size = New System.Drawing.Size(0, 18)
        Me.LblBa.TabIndex = 150
        Me.ToolTipInfo.SetToolTip(Me.LblBa, " Quantità di numeri trovati col metodoX" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Doppio click per Resettare." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "")
        '
        'LblFi
        '
        Me.LblFi.AutoSize = True
        Me.LblFi.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LblFi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFi.ForeColor = System.Drawing.Color.Red
        Me.LblFi.Location = New System.Drawing.Point(136, 194)
        Me.LblFi.Name = "LblFi"
        Me.LblFi.Size = New System.Drawing.Size(0, 18)
        Me.LblFi.TabIndex = 151
        Me.ToolTipInfo.SetToolTip(Me.LblFi, " Quantità di numeri trovati col metodoX." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblMi
        '
        Me.LblMi.AutoSize = True
        Me.LblMi.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LblMi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMi.ForeColor = System.Drawing.Color.Red
        Me.LblMi.Location = New System.Drawing.Point(136, 252)
        Me.LblMi.Name = "LblMi"
        Me.LblMi.Size = New System.Drawing.Size(0, 18)
        Me.LblMi.TabIndex = 152
        Me.ToolTipInfo.SetToolTip(Me.LblMi, " Quantità di numeri trovati col metodoX." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblPa
        '
        Me.LblPa.AutoSize = True
        Me.LblPa.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LblPa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPa.ForeColor = System.Drawing.Color.Red
        Me.LblPa.Location = New System.Drawing.Point(136, 310)
        Me.LblPa.Name = "LblPa"
        Me.LblPa.Size = New System.Drawing.Size(0, 18)
        Me.LblPa.TabIndex = 153
        Me.ToolTipInfo.SetToolTip(Me.LblPa, " Quantità di numeri trovati col metodoX." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblTo
        '
        Me.LblTo.AutoSize = True
        Me.LblTo.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LblTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTo.ForeColor = System.Drawing.Color.Red
        Me.LblTo.Location = New System.Drawing.Point(136, 366)
        Me.LblTo.Name = "LblTo"
        Me.LblTo.Size = New System.Drawing.Size(0, 18)
        Me.LblTo.TabIndex = 154
        Me.ToolTipInfo.SetToolTip(Me.LblTo, " Quantità di numeri trovati col metodoX." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblNz
        '
        Me.LblNz.AutoSize = True
        Me.LblNz.BackColor = System.Drawing.Color.MediumTurquoise
        Me.LblNz.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNz.ForeColor = System.Drawing.Color.Red
        Me.LblNz.Location = New System.Drawing.Point(136, 425)
        Me.LblNz.Name = "LblNz"
        Me.LblNz.Size = New System.Drawing.Size(0, 18)
        Me.LblNz.TabIndex = 155
        Me.ToolTipInfo.SetToolTip(Me.LblNz, " Quantità di numeri trovati col metodoX." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblGe
        '
        Me.LblGe.AutoSize = True
        Me.LblGe.BackColor = System.Drawing.Color.Aquamarine
        Me.LblGe.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGe.ForeColor = System.Drawing.Color.Red
        Me.LblGe.Location = New System.Drawing.Point(136, 224)
        Me.LblGe.Name = "LblGe"
        Me.LblGe.Size = New System.Drawing.Size(0, 18)
        Me.LblGe.TabIndex = 156
        Me.ToolTipInfo.SetToolTip(Me.LblGe, " Quantità di numeri trovati col metodoX." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblNa
        '
        Me.LblNa.AutoSize = True
        Me.LblNa.BackColor = System.Drawing.Color.Aquamarine
        Me.LblNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNa.ForeColor = System.Drawing.Color.Red
        Me.LblNa.Location = New System.Drawing.Point(136, 280)
        Me.LblNa.Name = "LblNa"
        Me.LblNa.Size = New System.Drawing.Size(0, 18)
        Me.LblNa.TabIndex = 157
        Me.ToolTipInfo.SetToolTip(Me.LblNa, " Quantità di numeri trovati col metodoX." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblRm
        '
        Me.LblRm.AutoSize = True
        Me.LblRm.BackColor = System.Drawing.Color.Aquamarine
        Me.LblRm.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRm.ForeColor = System.Drawing.Color.Red
        Me.LblRm.Location = New System.Drawing.Point(136, 337)
        Me.LblRm.Name = "LblRm"
        Me.LblRm.Size = New System.Drawing.Size(0, 18)
        Me.LblRm.TabIndex = 158
        Me.ToolTipInfo.SetToolTip(Me.LblRm, " Quantità di numeri trovati col metodoX." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblVn
        '
        Me.LblVn.AutoSize = True
        Me.LblVn.BackColor = System.Drawing.Color.Aquamarine
        Me.LblVn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVn.ForeColor = System.Drawing.Color.Red
        Me.LblVn.Location = New System.Drawing.Point(136, 395)
        Me.LblVn.Name = "LblVn"
        Me.LblVn.Size = New System.Drawing.Size(0, 18)
        Me.LblVn.TabIndex = 159
        Me.ToolTipInfo.SetToolTip(Me.LblVn, " Quantità di numeri trovati col metodoX." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Btn7e
        '
        Me.Btn7e.BackColor = System.Drawing.Color.DarkGray
        Me.Btn7e.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn7e.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn7e.Location = New System.Drawing.Point(62, 55)
        Me.Btn7e.Name = "Btn7e"
        Me.Btn7e.Size = New System.Drawing.Size(36, 23)
        Me.Btn7e.TabIndex = 165
        Me.Btn7e.Text = "7e+"
        Me.ToolTipInfo.SetToolTip(Me.Btn7e, "Avvia ricerca sulle ultime 7 Estrazioni.")
        Me.Btn7e.UseVisualStyleBackColor = False
        '
        'LblMediaLoop
        '
        Me.LblMediaLoop.AutoSize = True
        Me.LblMediaLoop.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblMediaLoop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMediaLoop.ForeColor = System.Drawing.Color.Red
        Me.LblMediaLoop.Location = New System.Drawing.Point(89, 182)
        Me.LblMediaLoop.Name = "LblMediaLoop"
        Me.LblMediaLoop.Size = New System.Drawing.Size(35, 15)
        Me.LblMediaLoop.TabIndex = 145
        Me.LblMediaLoop.Text = "Mda"
        Me.ToolTipInfo.SetToolTip(Me.LblMediaLoop, "Indica la Media dei Loop")
        '
        'NupDnCinquine
        '
        Me.NupDnCinquine.BackColor = System.Drawing.Color.DarkRed
        Me.NupDnCinquine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NupDnCinquine.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.NupDnCinquine.Location = New System.Drawing.Point(67, 113)
        Me.NupDnCinquine.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NupDnCinquine.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NupDnCinquine.Name = "NupDnCinquine"
        Me.NupDnCinquine.ReadOnly = True
        Me.NupDnCinquine.Size = New System.Drawing.Size(31, 20)
        Me.NupDnCinquine.TabIndex = 166
        Me.ToolTipInfo.SetToolTip(Me.NupDnCinquine, "Quantità di cinquine da evi" &
                "denziare.")
        Me.NupDnCinquine.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'NumUpDownPP
        '
        Me.NumUpDownPP.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.NumUpDownPP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownPP.ForeColor = System.Drawing.Color.Blue
        Me.NumUpDownPP.Location = New System.Drawing.Point(1, 22)
        Me.NumUpDownPP.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.NumUpDownPP.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumUpDownPP.Name = "NumUpDownPP"
        Me.NumUpDownPP.ReadOnly = True
        Me.NumUpDownPP.Size = New System.Drawing.Size(37, 21)
        Me.NumUpDownPP.TabIndex = 130
        Me.NumUpDownPP.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'LabelAvvisi
        '
        Me.LabelAvvisi.AutoSize = True
        Me.LabelAvvisi.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelAvvisi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAvvisi.ForeColor = System.Drawing.Color.Red
        Me.LabelAvvisi.Location = New System.Drawing.Point(12, 9)
        Me.LabelAvvisi.Name = "LabelAvvisi"
        Me.LabelAvvisi.Size = New System.Drawing.Size(528, 20)
        Me.LabelAvvisi.TabIndex = 117
        Me.LabelAvvisi.Text = "Elaboro i numeri ?  Immetti 3 estrazioni consecutive di una ruota."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 539)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(682, 20)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 120
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.Controls.Add(Me.LblVn)
        Me.Panel3.Controls.Add(Me.LblRm)
        Me.Panel3.Controls.Add(Me.LblNa)
        Me.Panel3.Controls.Add(Me.LblGe)
        Me.Panel3.Controls.Add(Me.LblNz)
        Me.Panel3.Controls.Add(Me.LblTo)
        Me.Panel3.Controls.Add(Me.LblPa)
        Me.Panel3.Controls.Add(Me.LblMi)
        Me.Panel3.Controls.Add(Me.LblFi)
        Me.Panel3.Controls.Add(Me.LblBa)
        Me.Panel3.Controls.Add(Me.LblCa)
        Me.Panel3.Controls.Add(Me.Panelx)
        Me.Panel3.Controls.Add(Me.BtnPro)
        Me.Panel3.Controls.Add(Me.BtnCG)
        Me.Panel3.Controls.Add(Me.BtnAvanti)
        Me.Panel3.Controls.Add(Me.BtnIndietro)
        Me.Panel3.Controls.Add(Me.BtnAggiornaMan)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.LblCount)
        Me.Panel3.Controls.Add(Me.ButtonNazionale)
        Me.Panel3.Controls.Add(Me.ButtonVenezia)
        Me.Panel3.Controls.Add(Me.ButtonTorino)
        Me.Panel3.Controls.Add(Me.ButtonRoma)
        Me.Panel3.Controls.Add(Me.ButtonPalermo)
        Me.Panel3.Controls.Add(Me.ButtonNapoli)
        Me.Panel3.Controls.Add(Me.ButtonMilano)
        Me.Panel3.Controls.Add(Me.ButtonGenova)
        Me.Panel3.Controls.Add(Me.ButtonFirenze)
        Me.Panel3.Controls.Add(Me.ButtonCagliari)
        Me.Panel3.Controls.Add(Me.ButtonBari)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.BtnAggiornaInt)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.TextBoxDataEstrazione)
        Me.Panel3.Location = New System.Drawing.Point(700, -1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(171, 560)
        Me.Panel3.TabIndex = 124
        '
        'Panelx
        '
        Me.Panelx.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panelx.Controls.Add(Me.ButtonVediArchivio)
        Me.Panelx.Controls.Add(Me.ButtonEsiti)
        Me.Panelx.Controls.Add(Me.NupdowEstr)
        Me.Panelx.Controls.Add(Me.Label29)
        Me.Panelx.Controls.Add(Me.NupdowNum)
        Me.Panelx.Controls.Add(Me.Label30)
        Me.Panelx.Location = New System.Drawing.Point(0, 448)
        Me.Panelx.Name = "Panelx"
        Me.Panelx.Size = New System.Drawing.Size(171, 85)
        Me.Panelx.TabIndex = 148
        Me.Panelx.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(124, 42)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 15)
        Me.Label29.TabIndex = 138
        Me.Label29.Text = "Estr"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(8, 42)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 15)
        Me.Label30.TabIndex = 140
        Me.Label30.Text = "Num"
        '
        'LblCount
        '
        Me.LblCount.AutoSize = True
        Me.LblCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCount.ForeColor = System.Drawing.Color.Red
        Me.LblCount.Location = New System.Drawing.Point(0, 545)
        Me.LblCount.Name = "LblCount"
        Me.LblCount.Size = New System.Drawing.Size(12, 15)
        Me.LblCount.TabIndex = 138
        Me.LblCount.Text = "-"
        '
        'ButtonNazionale
        '
        Me.ButtonNazionale.BackColor = System.Drawing.Color.MediumTurquoise
        Me.ButtonNazionale.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNazionale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonNazionale.Location = New System.Drawing.Point(3, 420)
        Me.ButtonNazionale.Name = "ButtonNazionale"
        Me.ButtonNazionale.Size = New System.Drawing.Size(165, 27)
        Me.ButtonNazionale.TabIndex = 134
        Me.ButtonNazionale.Text = "Nazionale"
        Me.ButtonNazionale.UseVisualStyleBackColor = False
        '
        'ButtonVenezia
        '
        Me.ButtonVenezia.BackColor = System.Drawing.Color.Aquamarine
        Me.ButtonVenezia.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVenezia.Location = New System.Drawing.Point(3, 391)
        Me.ButtonVenezia.Name = "ButtonVenezia"
        Me.ButtonVenezia.Size = New System.Drawing.Size(165, 27)
        Me.ButtonVenezia.TabIndex = 133
        Me.ButtonVenezia.Text = "Venezia"
        Me.ButtonVenezia.UseVisualStyleBackColor = False
        '
        'ButtonTorino
        '
        Me.ButtonTorino.BackColor = System.Drawing.Color.MediumTurquoise
        Me.ButtonTorino.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTorino.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonTorino.Location = New System.Drawing.Point(3, 362)
        Me.ButtonTorino.Name = "ButtonTorino"
        Me.ButtonTorino.Size = New System.Drawing.Size(165, 27)
        Me.ButtonTorino.TabIndex = 132
        Me.ButtonTorino.Text = "Torino"
        Me.ButtonTorino.UseVisualStyleBackColor = False
        '
        'ButtonRoma
        '
        Me.ButtonRoma.BackColor = System.Drawing.Color.Aquamarine
        Me.ButtonRoma.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRoma.Location = New System.Drawing.Point(3, 333)
        Me.ButtonRoma.Name = "ButtonRoma"
        Me.ButtonRoma.Size = New System.Drawing.Size(165, 27)
        Me.ButtonRoma.TabIndex = 131
        Me.ButtonRoma.Text = "Roma"
        Me.ButtonRoma.UseVisualStyleBackColor = False
        '
        'ButtonPalermo
        '
        Me.ButtonPalermo.BackColor = System.Drawing.Color.MediumTurquoise
        Me.ButtonPalermo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPalermo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonPalermo.Location = New System.Drawing.Point(3, 304)
        Me.ButtonPalermo.Name = "ButtonPalermo"
        Me.ButtonPalermo.Size = New System.Drawing.Size(165, 27)
        Me.ButtonPalermo.TabIndex = 130
        Me.ButtonPalermo.Text = "Palermo"
        Me.ButtonPalermo.UseVisualStyleBackColor = False
        '
        'ButtonNapoli
        '
        Me.ButtonNapoli.BackColor = System.Drawing.Color.Aquamarine
        Me.ButtonNapoli.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNapoli.Location = New System.Drawing.Point(3, 276)
        Me.ButtonNapoli.Name = "ButtonNapoli"
        Me.ButtonNapoli.Size = New System.Drawing.Size(165, 27)
        Me.ButtonNapoli.TabIndex = 129
        Me.ButtonNapoli.Text = "Napoli"
        Me.ButtonNapoli.UseVisualStyleBackColor = False
        '
        'ButtonMilano
        '
        Me.ButtonMilano.BackColor = System.Drawing.Color.MediumTurquoise
        Me.ButtonMilano.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMilano.ForeColor = System.Drawing.Color.Black
        Me.ButtonMilano.Location = New System.Drawing.Point(3, 247)
        Me.ButtonMilano.Name = "ButtonMilano"
        Me.ButtonMilano.Size = New System.Drawing.Size(165, 27)
        Me.ButtonMilano.TabIndex = 128
        Me.ButtonMilano.Text = "Milano"
        Me.ButtonMilano.UseVisualStyleBackColor = False
        '
        'ButtonGenova
        '
        Me.ButtonGenova.BackColor = System.Drawing.Color.Aquamarine
        Me.ButtonGenova.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGenova.Location = New System.Drawing.Point(3, 219)
        Me.ButtonGenova.Name = "ButtonGenova"
        Me.ButtonGenova.Size = New System.Drawing.Size(165, 27)
        Me.ButtonGenova.TabIndex = 127
        Me.ButtonGenova.Text = "Genova"
        Me.ButtonGenova.UseVisualStyleBackColor = False
        '
        'ButtonFirenze
        '
        Me.ButtonFirenze.BackColor = System.Drawing.Color.MediumTurquoise
        Me.ButtonFirenze.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFirenze.ForeColor = System.Drawing.Color.Black
        Me.ButtonFirenze.Location = New System.Drawing.Point(3, 190)
        Me.ButtonFirenze.Name = "ButtonFirenze"
        Me.ButtonFirenze.Size = New System.Drawing.Size(165, 27)
        Me.ButtonFirenze.TabIndex = 126
        Me.ButtonFirenze.Text = "Firenze"
        Me.ButtonFirenze.UseVisualStyleBackColor = False
        '
        'ButtonCagliari
        '
        Me.ButtonCagliari.BackColor = System.Drawing.Color.Aquamarine
        Me.ButtonCagliari.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCagliari.Location = New System.Drawing.Point(3, 161)
        Me.ButtonCagliari.Name = "ButtonCagliari"
        Me.ButtonCagliari.Size = New System.Drawing.Size(165, 27)
        Me.ButtonCagliari.TabIndex = 125
        Me.ButtonCagliari.Text = "Cagliari"
        Me.ButtonCagliari.UseVisualStyleBackColor = False
        '
        'ButtonBari
        '
        Me.ButtonBari.BackColor = System.Drawing.Color.MediumTurquoise
        Me.ButtonBari.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonBari.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBari.ForeColor = System.Drawing.Color.Black
        Me.ButtonBari.Location = New System.Drawing.Point(3, 132)
        Me.ButtonBari.Name = "ButtonBari"
        Me.ButtonBari.Size = New System.Drawing.Size(165, 27)
        Me.ButtonBari.TabIndex = 124
        Me.ButtonBari.Text = "Bari"
        Me.ButtonBari.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(0, 11)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(153, 15)
        Me.Label26.TabIndex = 49
        Me.Label26.Text = "Data ultima Estrazione"
        '
        'Label1Ruota
        '
        Me.Label1Ruota.AutoSize = True
        Me.Label1Ruota.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1Ruota.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1Ruota.ForeColor = System.Drawing.Color.Red
        Me.Label1Ruota.Location = New System.Drawing.Point(346, 30)
        Me.Label1Ruota.Name = "Label1Ruota"
        Me.Label1Ruota.Size = New System.Drawing.Size(97, 15)
        Me.Label1Ruota.TabIndex = 125
        Me.Label1Ruota.Text = "------------------"
        '
        'Label2Ruota
        '
        Me.Label2Ruota.AutoSize = True
        Me.Label2Ruota.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2Ruota.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2Ruota.ForeColor = System.Drawing.Color.Red
        Me.Label2Ruota.Location = New System.Drawing.Point(346, 80)
        Me.Label2Ruota.Name = "Label2Ruota"
        Me.Label2Ruota.Size = New System.Drawing.Size(97, 15)
        Me.Label2Ruota.TabIndex = 126
        Me.Label2Ruota.Text = "------------------"
        '
        'Label3Ruota
        '
        Me.Label3Ruota.AutoSize = True
        Me.Label3Ruota.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3Ruota.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3Ruota.ForeColor = System.Drawing.Color.Red
        Me.Label3Ruota.Location = New System.Drawing.Point(346, 131)
        Me.Label3Ruota.Name = "Label3Ruota"
        Me.Label3Ruota.Size = New System.Drawing.Size(97, 15)
        Me.Label3Ruota.TabIndex = 127
        Me.Label3Ruota.Text = "------------------"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(1, 1)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(155, 15)
        Me.Label28.TabIndex = 128
        Me.Label28.Text = " Inserimento_Manuale "
        '
        'LabelStatistica
        '
        Me.LabelStatistica.AutoSize = True
        Me.LabelStatistica.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelStatistica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatistica.ForeColor = System.Drawing.Color.Red
        Me.LabelStatistica.Location = New System.Drawing.Point(3, 202)
        Me.LabelStatistica.Name = "LabelStatistica"
        Me.LabelStatistica.Size = New System.Drawing.Size(117, 15)
        Me.LabelStatistica.TabIndex = 129
        Me.LabelStatistica.Text = "----------------------"
        '
        'LbelRPCP
        '
        Me.LbelRPCP.AutoSize = True
        Me.LbelRPCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbelRPCP.ForeColor = System.Drawing.Color.Black
        Me.LbelRPCP.Location = New System.Drawing.Point(3, 4)
        Me.LbelRPCP.Name = "LbelRPCP"
        Me.LbelRPCP.Size = New System.Drawing.Size(35, 15)
        Me.LbelRPCP.TabIndex = 131
        Me.LbelRPCP.Text = "......."
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.MediumTurquoise
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.NumUpDownPP)
        Me.Panel4.Controls.Add(Me.LbelRPCP)
        Me.Panel4.Location = New System.Drawing.Point(168, 76)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(40, 48)
        Me.Panel4.TabIndex = 132
        Me.Panel4.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.MediumTurquoise
        Me.Panel5.Controls.Add(Me.Rdbt60)
        Me.Panel5.Controls.Add(Me.Rdbt40)
        Me.Panel5.Controls.Add(Me.Rdbt30)
        Me.Panel5.Controls.Add(Me.Rdbt0)
        Me.Panel5.Controls.Add(Me.CheckBox5)
        Me.Panel5.Controls.Add(Me.NumUpDownPv)
        Me.Panel5.Location = New System.Drawing.Point(168, 212)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(37, 143)
        Me.Panel5.TabIndex = 134
        '
        'Rdbt60
        '
        Me.Rdbt60.AutoSize = True
        Me.Rdbt60.Location = New System.Drawing.Point(3, 118)
        Me.Rdbt60.Name = "Rdbt60"
        Me.Rdbt60.Size = New System.Drawing.Size(37, 17)
        Me.Rdbt60.TabIndex = 127
        Me.Rdbt60.Text = "60"
        Me.Rdbt60.UseVisualStyleBackColor = True
        '
        'Rdbt40
        '
        Me.Rdbt40.AutoSize = True
        Me.Rdbt40.Checked = True
        Me.Rdbt40.Location = New System.Drawing.Point(3, 97)
        Me.Rdbt40.Name = "Rdbt40"
        Me.Rdbt40.Size = New System.Drawing.Size(37, 17)
        Me.Rdbt40.TabIndex = 126
        Me.Rdbt40.TabStop = True
        Me.Rdbt40.Text = "40"
        Me.Rdbt40.UseVisualStyleBackColor = True
        '
        'Rdbt30
        '
        Me.Rdbt30.AutoSize = True
        Me.Rdbt30.Location = New System.Drawing.Point(3, 73)
        Me.Rdbt30.Name = "Rdbt30"
        Me.Rdbt30.Size = New System.Drawing.Size(37, 17)
        Me.Rdbt30.TabIndex = 125
        Me.Rdbt30.Text = "30"
        Me.Rdbt30.UseVisualStyleBackColor = True
        '
        'BtnA
        '
        Me.BtnA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnA.Location = New System.Drawing.Point(433, 357)
        Me.BtnA.Name = "BtnA"
        Me.BtnA.Size = New System.Drawing.Size(31, 23)
        Me.BtnA.TabIndex = 135
        Me.BtnA.Text = "A"
        Me.BtnA.UseVisualStyleBackColor = True
        '
        'BtnQ
        '
        Me.BtnQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQ.Location = New System.Drawing.Point(497, 357)
        Me.BtnQ.Name = "BtnQ"
        Me.BtnQ.Size = New System.Drawing.Size(31, 23)
        Me.BtnQ.TabIndex = 136
        Me.BtnQ.Text = "Q+"
        Me.BtnQ.UseVisualStyleBackColor = True
        '
        'BtnC
        '
        Me.BtnC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnC.Location = New System.Drawing.Point(529, 357)
        Me.BtnC.Name = "BtnC"
        Me.BtnC.Size = New System.Drawing.Size(31, 23)
        Me.BtnC.TabIndex = 137
        Me.BtnC.Text = "C+"
        Me.BtnC.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.IndianRed
        Me.Panel6.Controls.Add(Me.RdioBtn4)
        Me.Panel6.Controls.Add(Me.RdioBtn5)
        Me.Panel6.Controls.Add(Me.RdioBtn3)
        Me.Panel6.Controls.Add(Me.RdioBtn2)
        Me.Panel6.Controls.Add(Me.RdioBtn1)
        Me.Panel6.Location = New System.Drawing.Point(6, 45)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(184, 15)
        Me.Panel6.TabIndex = 138
        '
        'RdioBtn4
        '
        Me.RdioBtn4.AutoSize = True
        Me.RdioBtn4.Location = New System.Drawing.Point(116, -1)
        Me.RdioBtn4.Name = "RdioBtn4"
        Me.RdioBtn4.Size = New System.Drawing.Size(31, 17)
        Me.RdioBtn4.TabIndex = 141
        Me.RdioBtn4.Text = "4"
        Me.RdioBtn4.UseVisualStyleBackColor = True
        '
        'RdioBtn5
        '
        Me.RdioBtn5.AutoSize = True
        Me.RdioBtn5.Location = New System.Drawing.Point(153, -1)
        Me.RdioBtn5.Name = "RdioBtn5"
        Me.RdioBtn5.Size = New System.Drawing.Size(31, 17)
        Me.RdioBtn5.TabIndex = 142
        Me.RdioBtn5.Text = "5"
        Me.RdioBtn5.UseVisualStyleBackColor = True
        '
        'RdioBtn3
        '
        Me.RdioBtn3.AutoSize = True
        Me.RdioBtn3.Checked = True
        Me.RdioBtn3.Location = New System.Drawing.Point(79, -1)
        Me.RdioBtn3.Name = "RdioBtn3"
        Me.RdioBtn3.Size = New System.Drawing.Size(31, 17)
        Me.RdioBtn3.TabIndex = 140
        Me.RdioBtn3.TabStop = True
        Me.RdioBtn3.Text = "3"
        Me.RdioBtn3.UseVisualStyleBackColor = True
        '
        'RdioBtn2
        '
        Me.RdioBtn2.AutoSize = True
        Me.RdioBtn2.Location = New System.Drawing.Point(38, -1)
        Me.RdioBtn2.Name = "RdioBtn2"
        Me.RdioBtn2.Size = New System.Drawing.Size(31, 17)
        Me.RdioBtn2.TabIndex = 139
        Me.RdioBtn2.Text = "2"
        Me.RdioBtn2.UseVisualStyleBackColor = True
        '
        'RdioBtn1
        '
        Me.RdioBtn1.AutoSize = True
        Me.RdioBtn1.Location = New System.Drawing.Point(1, -1)
        Me.RdioBtn1.Name = "RdioBtn1"
        Me.RdioBtn1.Size = New System.Drawing.Size(31, 17)
        Me.RdioBtn1.TabIndex = 0
        Me.RdioBtn1.Text = "1"
        Me.RdioBtn1.UseVisualStyleBackColor = True
        '
        'BtnT
        '
        Me.BtnT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnT.Location = New System.Drawing.Point(465, 357)
        Me.BtnT.Name = "BtnT"
        Me.BtnT.Size = New System.Drawing.Size(31, 23)
        Me.BtnT.TabIndex = 139
        Me.BtnT.Text = "T"
        Me.BtnT.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel7.Controls.Add(Me.LblMediaLoop)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.TextBoxPasso)
        Me.Panel7.Controls.Add(Me.NupdwnNS)
        Me.Panel7.Controls.Add(Me.TextBoxPunti1)
        Me.Panel7.Controls.Add(Me.TextBoxPunti2)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.TextBoxPasso2)
        Me.Panel7.Controls.Add(Me.TextBoxPuntegTot)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Controls.Add(Me.TextBoxCasiPos)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.TextBoxMCP)
        Me.Panel7.Controls.Add(Me.LabelStatistica)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.NumUpDown2)
        Me.Panel7.Location = New System.Drawing.Point(451, 28)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(128, 327)
        Me.Panel7.TabIndex = 143
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel8.Controls.Add(Me.ButtonDati)
        Me.Panel8.Controls.Add(Me.Label28)
        Me.Panel8.Location = New System.Drawing.Point(12, 32)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(196, 43)
        Me.Panel8.TabIndex = 144
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel9.Controls.Add(Me.Label17)
        Me.Panel9.Controls.Add(Me.TextBoxLimitePT)
        Me.Panel9.Controls.Add(Me.NumUpDownDif)
        Me.Panel9.Controls.Add(Me.Label18)
        Me.Panel9.Controls.Add(Me.Panel6)
        Me.Panel9.Location = New System.Drawing.Point(13, 125)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(195, 60)
        Me.Panel9.TabIndex = 130
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel10.Controls.Add(Me.Label11)
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.ListBoxCombRis)
        Me.Panel10.Controls.Add(Me.ListBoxAmbi)
        Me.Panel10.Controls.Add(Me.CheckBox2)
        Me.Panel10.Controls.Add(Me.CheckBox3)
        Me.Panel10.Controls.Add(Me.ButtonVisAmbi)
        Me.Panel10.Controls.Add(Me.NUpDownCps)
        Me.Panel10.Location = New System.Drawing.Point(12, 356)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(397, 178)
        Me.Panel10.TabIndex = 145
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel11.Controls.Add(Me.Label13)
        Me.Panel11.Controls.Add(Me.TextBoxCasiEsam)
        Me.Panel11.Controls.Add(Me.Button90n)
        Me.Panel11.Controls.Add(Me.ButtonVisualizza)
        Me.Panel11.Location = New System.Drawing.Point(11, 258)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(155, 97)
        Me.Panel11.TabIndex = 134
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Chocolate
        Me.GroupBox1.Controls.Add(Me.NupDnCinquine)
        Me.GroupBox1.Controls.Add(Me.Btn7e)
        Me.GroupBox1.Controls.Add(Me.BtnRisultati)
        Me.GroupBox1.Controls.Add(Me.NumUpDownAmbi)
        Me.GroupBox1.Controls.Add(Me.BtnMetodoX)
        Me.GroupBox1.Controls.Add(Me.BtnStopSimula)
        Me.GroupBox1.Controls.Add(Me.GrBoxSim)
        Me.GroupBox1.Controls.Add(Me.NumUpDownAV)
        Me.GroupBox1.Controls.Add(Me.BtnSimula)
        Me.GroupBox1.Controls.Add(Me.NumUpDownNumC)
        Me.GroupBox1.Controls.Add(Me.BtnLeMigliori)
        Me.GroupBox1.Controls.Add(Me.TB_Esiti)
        Me.GroupBox1.Controls.Add(Me.NumUpDownNcorr)
        Me.GroupBox1.Controls.Add(Me.BtnAmbiTutte)
        Me.GroupBox1.Controls.Add(Me.BtnStampaRTB)
        Me.GroupBox1.Controls.Add(Me.BtnSalvaRTB)
        Me.GroupBox1.Controls.Add(Me.BtnCancellaRTB)
        Me.GroupBox1.Controls.Add(Me.BtnAvvioCG)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(689, 524)
        Me.GroupBox1.TabIndex = 146
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Interfaccia Click and Go"
        '
        'TB_Esiti
        '
        Me.TB_Esiti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Esiti.Location = New System.Drawing.Point(115, 27)
        Me.TB_Esiti.Multiline = True
        Me.TB_Esiti.Name = "TB_Esiti"
        Me.TB_Esiti.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TB_Esiti.Size = New System.Drawing.Size(560, 446)
        Me.TB_Esiti.TabIndex = 155
        Me.TB_Esiti.Text = "                                           Benvenuti su Numbers for Lott" &
    "o " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " ===>> Per un Utilizzo ottimale mantenere aggiornato l'archivio."
        '
        'BtnStampaRTB
        '
        Me.BtnStampaRTB.BackColor = System.Drawing.Color.DarkGray
        Me.BtnStampaRTB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnStampaRTB.Location = New System.Drawing.Point(244, 489)
        Me.BtnStampaRTB.Name = "BtnStampaRTB"
        Me.BtnStampaRTB.Size = New System.Drawing.Size(88, 23)
        Me.BtnStampaRTB.TabIndex = 152
        Me.BtnStampaRTB.Text = " Stampa"
        Me.BtnStampaRTB.UseVisualStyleBackColor = False
        '
        'BtnSalvaRTB
        '
        Me.BtnSalvaRTB.BackColor = System.Drawing.Color.DarkGray
        Me.BtnSalvaRTB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnSalvaRTB.Location = New System.Drawing.Point(115, 489)
        Me.BtnSalvaRTB.Name = "BtnSalvaRTB"
        Me.BtnSalvaRTB.Size = New System.Drawing.Size(88, 23)
        Me.BtnSalvaRTB.TabIndex = 151
        Me.BtnSalvaRTB.Text = "Salva"
        Me.BtnSalvaRTB.UseVisualStyleBackColor = False
        '
        'BtnCancellaRTB
        '
        Me.BtnCancellaRTB.BackColor = System.Drawing.Color.DarkGray
        Me.BtnCancellaRTB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnCancellaRTB.Location = New System.Drawing.Point(587, 492)
        Me.BtnCancellaRTB.Name = "BtnCancellaRTB"
        Me.BtnCancellaRTB.Size = New System.Drawing.Size(88, 23)
        Me.BtnCancellaRTB.TabIndex = 150
        Me.BtnCancellaRTB.Text = "Cancella"
        Me.BtnCancellaRTB.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TLabelStato})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 561)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(871, 22)
        Me.StatusStrip1.TabIndex = 147
        Me.StatusStrip1.Text = "Attività"
        '
        'TLabelStato
        '
        Me.TLabelStato.BackColor = System.Drawing.SystemColors.Control
        Me.TLabelStato.Name = "TLabelStato"
        Me.TLabelStato.Size = New System.Drawing.Size(37, 17)
        Me.TLabelStato.Text = "Stato:"
        '
        'LinkLabel_Ultimo
        '
        Me.LinkLabel_Ultimo.AutoSize = True
        Me.LinkLabel_Ultimo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LinkLabel_Ultimo.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel_Ultimo.Location = New System.Drawing.Point(558, 568)
        Me.LinkLabel_Ultimo.Name = "LinkLabel_Ultimo"
        Me.LinkLabel_Ultimo.Size = New System.Drawing.Size(298, 13)
        Me.LinkLabel_Ultimo.TabIndex = 162
        Me.LinkLabel_Ultimo.TabStop = True
        Me.LinkLabel_Ultimo.Text = "Programmer and Developer .::. Devmaker .::. devmaker@mail.example"
        '
        'LabelTime
        '
        Me.LabelTime.AutoSize = True
        Me.LabelTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTime.ForeColor = System.Drawing.Color.Black
        Me.LabelTime.Location = New System.Drawing.Point(460, 568)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(42, 13)
        Me.LabelTime.TabIndex = 163
        Me.LabelTime.Text = "  Time: "
        '
        'TimerTime
        '
        Me.TimerTime.Enabled = True
        Me.TimerTime.Interval = 1000
        '
        'TimerColori
        '
        Me.TimerColori.Enabled = True
        Me.TimerColori.Interval = 5000
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'BGWsim2
        '
        Me.BGWsim2.WorkerReportsProgress = True
        Me.BGWsim2.WorkerSupportsCancellation = True
        '
        'BGWsim3
        '
        Me.BGWsim3.WorkerReportsProgress = True
        Me.BGWsim3.WorkerSupportsCancellation = True
        '
        'TimerDataI
        '
        Me.TimerDataI.Interval = 1000
        '
        'TimerDataA
        '
        Me.TimerDataA.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(871, 583)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.LinkLabel_Ultimo)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Lbl_Nr1)
        Me.Controls.Add(Me.Lbl_Nr2)
        Me.Controls.Add(Me.BtnPausa)
        Me.Controls.Add(Me.BtnT)
        Me.Controls.Add(Me.BtnC)
        Me.Controls.Add(Me.BtnQ)
        Me.Controls.Add(Me.BtnA)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label3Ruota)
        Me.Controls.Add(Me.Label2Ruota)
        Me.Controls.Add(Me.Label1Ruota)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.BtnElabora)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.LabelAvvisi)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.LabelOraInizio)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.LabelOraFine)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LabeldiStato)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ButtonRigenera)
        Me.Controls.Add(Me.ListBoxSortite)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxComb3)
        Me.Controls.Add(Me.TextBoxComb2)
        Me.Controls.Add(Me.TextBoxComb1)
        Me.Controls.Add(Me.BtnStop)
        Me.Controls.Add(Me.ButtonPiùSortiti)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Numbers for Lotto             .:. - by Devmaker - .:."
        CType(Me.NumUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NumUpDownDif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.NumUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownPv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NupdowEstr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NupdowNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDownCps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NupdwnNS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownNcorr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownNumC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownAV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxSim.ResumeLayout(False)
        Me.GrBoxSim.PerformLayout()
        CType(Me.NupD_Cicli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDSim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NupDperc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownTcNspia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownCoE3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownCoE2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownCoE1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownAmbi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NupDnCinquine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownPP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panelx.ResumeLayout(False)
        Me.Panelx.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
