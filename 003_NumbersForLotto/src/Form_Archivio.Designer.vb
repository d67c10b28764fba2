<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Archivio
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Archivio))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.NumUpDownGiorno = New System.Windows.Forms.NumericUpDown()
        Me.NumUpDownMese = New System.Windows.Forms.NumericUpDown()
        Me.NumUpDownAnno = New System.Windows.Forms.NumericUpDown()
        Me.LabelUEA = New System.Windows.Forms.Label()
        Me.LabelNEA = New System.Windows.Forms.Label()
        Me.ButtonAnnulla = New System.Windows.Forms.Button()
        Me.ButtonConferma = New System.Windows.Forms.Button()
        Me.BtnNewEstraz = New System.Windows.Forms.Button()
        Me.ButtonIndietro = New System.Windows.Forms.Button()
        Me.ButtonAvanti = New System.Windows.Forms.Button()
        Me.BtnOpBrowser = New System.Windows.Forms.Button()
        Me.BtnEvidenziaN = New System.Windows.Forms.Button()
        Me.BtnIndietrodi10 = New System.Windows.Forms.Button()
        Me.BtnAvantidi10 = New System.Windows.Forms.Button()
        Me.LblConta = New System.Windows.Forms.Label()
        Me.RichTextBoxIncolla = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStripRTB = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.IncollaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfermaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancellaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectedAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TagliaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccodaTestoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnIncollaEstrazioni = New System.Windows.Forms.Button()
        Me.BtnEvRipetuti = New System.Windows.Forms.Button()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.GrBoxData = New System.Windows.Forms.GroupBox()
        Me.GrBoxGestione1 = New System.Windows.Forms.GroupBox()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSSLabelStato = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TStStaLbl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TStStaLbl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TStProgsBar2 = New System.Windows.Forms.ToolStripProgressBar()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisualizzaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelOrario = New System.Windows.Forms.Label()
        Me.TimerOrario = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.NumUpDownGiorno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownMese, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownAnno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripRTB.SuspendLayout()
        Me.GrBoxData.SuspendLayout()
        Me.GrBoxGestione1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 85)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(112, 330)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label11.Image = My.Resources.Resources.BandieraItaliana1s3025
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(3, 300)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 30)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "     NAZIONALE"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label10.Image = My.Resources.Resources.Venezia_2
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(3, 270)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(106, 30)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "VENEZIA"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label9.Image = My.Resources.Resources.Torino
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(3, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(106, 30)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "TORINO"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label8.Image = My.Resources.Resources.Roma_2
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(3, 210)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 30)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "ROMA"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label7.Image = My.Resources.Resources.Sicilia2
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(3, 180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 30)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "  PALERMO"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label6.Image = My.Resources.Resources.Napoli_2
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(3, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 30)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "NAPOLI"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Image = My.Resources.Resources.Milano_2
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(3, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 30)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = " MILANO"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label4.Image = My.Resources.Resources.Genova_2
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(3, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 30)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "  GENOVA"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3.Image = My.Resources.Resources.Firenze_2
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(3, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 30)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "   FIRENZE"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.Image = My.Resources.Resources.Cagliari_2
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(3, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 30)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "   CAGLIARI"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Image = My.Resources.Resources.Bari_301
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "BARI"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox55, 4, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox54, 3, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox53, 2, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox52, 1, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox51, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox50, 4, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox49, 3, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox48, 2, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox47, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox46, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox45, 4, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox44, 3, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox43, 2, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox42, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox41, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox40, 4, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox39, 3, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox38, 2, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox37, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox36, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox35, 4, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox34, 3, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox33, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox32, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox31, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox30, 4, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox29, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox28, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox27, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox26, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox25, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox24, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox23, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox22, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox21, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox20, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox19, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox18, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox17, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox16, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox15, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox14, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox13, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox12, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox11, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox10, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox9, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox8, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox7, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox6, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox5, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox4, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox3, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox1, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(123, 85)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 11
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(149, 330)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'TextBox55
        '
        Me.TextBox55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox55.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox55.Location = New System.Drawing.Point(123, 303)
        Me.TextBox55.MaxLength = 2
        Me.TextBox55.Multiline = True
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(24, 24)
        Me.TextBox55.TabIndex = 55
        Me.TextBox55.Text = "0"
        '
        'TextBox54
        '
        Me.TextBox54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox54.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox54.Location = New System.Drawing.Point(93, 303)
        Me.TextBox54.MaxLength = 2
        Me.TextBox54.Multiline = True
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(24, 24)
        Me.TextBox54.TabIndex = 54
        Me.TextBox54.Text = "0"
        '
        'TextBox53
        '
        Me.TextBox53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox53.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox53.Location = New System.Drawing.Point(63, 303)
        Me.TextBox53.MaxLength = 2
        Me.TextBox53.Multiline = True
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(24, 24)
        Me.TextBox53.TabIndex = 53
        Me.TextBox53.Text = "0"
        '
        'TextBox52
        '
        Me.TextBox52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox52.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox52.Location = New System.Drawing.Point(33, 303)
        Me.TextBox52.MaxLength = 2
        Me.TextBox52.Multiline = True
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(24, 24)
        Me.TextBox52.TabIndex = 52
        Me.TextBox52.Text = "0"
        '
        'TextBox51
        '
        Me.TextBox51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox51.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox51.Location = New System.Drawing.Point(3, 303)
        Me.TextBox51.MaxLength = 2
        Me.TextBox51.Multiline = True
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(24, 24)
        Me.TextBox51.TabIndex = 51
        Me.TextBox51.Text = "0"
        '
        'TextBox50
        '
        Me.TextBox50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox50.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox50.Location = New System.Drawing.Point(123, 273)
        Me.TextBox50.MaxLength = 2
        Me.TextBox50.Multiline = True
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(24, 24)
        Me.TextBox50.TabIndex = 50
        Me.TextBox50.Text = "0"
        '
        'TextBox49
        '
        Me.TextBox49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox49.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox49.Location = New System.Drawing.Point(93, 273)
        Me.TextBox49.MaxLength = 2
        Me.TextBox49.Multiline = True
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(24, 24)
        Me.TextBox49.TabIndex = 49
        Me.TextBox49.Text = "0"
        '
        'TextBox48
        '
        Me.TextBox48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox48.Location = New System.Drawing.Point(63, 273)
        Me.TextBox48.MaxLength = 2
        Me.TextBox48.Multiline = True
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(24, 24)
        Me.TextBox48.TabIndex = 48
        Me.TextBox48.Text = "0"
        '
        'TextBox47
        '
        Me.TextBox47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox47.Location = New System.Drawing.Point(33, 273)
        Me.TextBox47.MaxLength = 2
        Me.TextBox47.Multiline = True
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(24, 24)
        Me.TextBox47.TabIndex = 47
        Me.TextBox47.Text = "0"
        '
        'TextBox46
        '
        Me.TextBox46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.Location = New System.Drawing.Point(3, 273)
        Me.TextBox46.MaxLength = 2
        Me.TextBox46.Multiline = True
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(24, 24)
        Me.TextBox46.TabIndex = 46
        Me.TextBox46.Text = "0"
        '
        'TextBox45
        '
        Me.TextBox45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.Location = New System.Drawing.Point(123, 243)
        Me.TextBox45.MaxLength = 2
        Me.TextBox45.Multiline = True
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(24, 24)
        Me.TextBox45.TabIndex = 45
        Me.TextBox45.Text = "0"
        '
        'TextBox44
        '
        Me.TextBox44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox44.Location = New System.Drawing.Point(93, 243)
        Me.TextBox44.MaxLength = 2
        Me.TextBox44.Multiline = True
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(24, 24)
        Me.TextBox44.TabIndex = 44
        Me.TextBox44.Text = "0"
        '
        'TextBox43
        '
        Me.TextBox43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.Location = New System.Drawing.Point(63, 243)
        Me.TextBox43.MaxLength = 2
        Me.TextBox43.Multiline = True
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(24, 24)
        Me.TextBox43.TabIndex = 43
        Me.TextBox43.Text = "0"
        '
        'TextBox42
        '
        Me.TextBox42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.Location = New System.Drawing.Point(33, 243)
        Me.TextBox42.MaxLength = 2
        Me.TextBox42.Multiline = True
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(24, 24)
        Me.TextBox42.TabIndex = 42
        Me.TextBox42.Text = "0"
        '
        'TextBox41
        '
        Me.TextBox41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.Location = New System.Drawing.Point(3, 243)
        Me.TextBox41.MaxLength = 2
        Me.TextBox41.Multiline = True
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(24, 24)
        Me.TextBox41.TabIndex = 41
        Me.TextBox41.Text = "0"
        '
        'TextBox40
        '
        Me.TextBox40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox40.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox40.Location = New System.Drawing.Point(123, 213)
        Me.TextBox40.MaxLength = 2
        Me.TextBox40.Multiline = True
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(24, 24)
        Me.TextBox40.TabIndex = 40
        Me.TextBox40.Text = "0"
        '
        'TextBox39
        '
        Me.TextBox39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox39.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox39.Location = New System.Drawing.Point(93, 213)
        Me.TextBox39.MaxLength = 2
        Me.TextBox39.Multiline = True
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(24, 24)
        Me.TextBox39.TabIndex = 39
        Me.TextBox39.Text = "0"
        '
        'TextBox38
        '
        Me.TextBox38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox38.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox38.Location = New System.Drawing.Point(63, 213)
        Me.TextBox38.MaxLength = 2
        Me.TextBox38.Multiline = True
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(24, 24)
        Me.TextBox38.TabIndex = 38
        Me.TextBox38.Text = "0"
        '
        'TextBox37
        '
        Me.TextBox37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox37.Location = New System.Drawing.Point(33, 213)
        Me.TextBox37.MaxLength = 2
        Me.TextBox37.Multiline = True
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(24, 24)
        Me.TextBox37.TabIndex = 37
        Me.TextBox37.Text = "0"
        '
        'TextBox36
        '
        Me.TextBox36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox36.Location = New System.Drawing.Point(3, 213)
        Me.TextBox36.MaxLength = 2
        Me.TextBox36.Multiline = True
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(24, 24)
        Me.TextBox36.TabIndex = 36
        Me.TextBox36.Text = "0"
        '
        'TextBox35
        '
        Me.TextBox35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox35.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox35.Location = New System.Drawing.Point(123, 183)
        Me.TextBox35.MaxLength = 2
        Me.TextBox35.Multiline = True
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(24, 24)
        Me.TextBox35.TabIndex = 35
        Me.TextBox35.Text = "0"
        '
        'TextBox34
        '
        Me.TextBox34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox34.Location = New System.Drawing.Point(93, 183)
        Me.TextBox34.MaxLength = 2
        Me.TextBox34.Multiline = True
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(24, 24)
        Me.TextBox34.TabIndex = 34
        Me.TextBox34.Text = "0"
        '
        'TextBox33
        '
        Me.TextBox33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.Location = New System.Drawing.Point(63, 183)
        Me.TextBox33.MaxLength = 2
        Me.TextBox33.Multiline = True
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(24, 24)
        Me.TextBox33.TabIndex = 33
        Me.TextBox33.Text = "0"
        '
        'TextBox32
        '
        Me.TextBox32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox32.Location = New System.Drawing.Point(33, 183)
        Me.TextBox32.MaxLength = 2
        Me.TextBox32.Multiline = True
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(24, 24)
        Me.TextBox32.TabIndex = 32
        Me.TextBox32.Text = "0"
        '
        'TextBox31
        '
        Me.TextBox31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox31.Location = New System.Drawing.Point(3, 183)
        Me.TextBox31.MaxLength = 2
        Me.TextBox31.Multiline = True
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(24, 24)
        Me.TextBox31.TabIndex = 31
        Me.TextBox31.Text = "0"
        '
        'TextBox30
        '
        Me.TextBox30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.Location = New System.Drawing.Point(123, 153)
        Me.TextBox30.MaxLength = 2
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(24, 24)
        Me.TextBox30.TabIndex = 30
        Me.TextBox30.Text = "0"
        '
        'TextBox29
        '
        Me.TextBox29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox29.Location = New System.Drawing.Point(93, 153)
        Me.TextBox29.MaxLength = 2
        Me.TextBox29.Multiline = True
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(24, 24)
        Me.TextBox29.TabIndex = 29
        Me.TextBox29.Text = "0"
        '
        'TextBox28
        '
        Me.TextBox28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.Location = New System.Drawing.Point(63, 153)
        Me.TextBox28.MaxLength = 2
        Me.TextBox28.Multiline = True
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(24, 24)
        Me.TextBox28.TabIndex = 28
        Me.TextBox28.Text = "0"
        '
        'TextBox27
        '
        Me.TextBox27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.Location = New System.Drawing.Point(33, 153)
        Me.TextBox27.MaxLength = 2
        Me.TextBox27.Multiline = True
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(24, 24)
        Me.TextBox27.TabIndex = 27
        Me.TextBox27.Text = "0"
        '
        'TextBox26
        '
        Me.TextBox26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.Location = New System.Drawing.Point(3, 153)
        Me.TextBox26.MaxLength = 2
        Me.TextBox26.Multiline = True
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(24, 24)
        Me.TextBox26.TabIndex = 26
        Me.TextBox26.Text = "0"
        '
        'TextBox25
        '
        Me.TextBox25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.Location = New System.Drawing.Point(123, 123)
        Me.TextBox25.MaxLength = 2
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(24, 24)
        Me.TextBox25.TabIndex = 25
        Me.TextBox25.Text = "0"
        '
        'TextBox24
        '
        Me.TextBox24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(93, 123)
        Me.TextBox24.MaxLength = 2
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(24, 24)
        Me.TextBox24.TabIndex = 24
        Me.TextBox24.Text = "0"
        '
        'TextBox23
        '
        Me.TextBox23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.Location = New System.Drawing.Point(63, 123)
        Me.TextBox23.MaxLength = 2
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(24, 24)
        Me.TextBox23.TabIndex = 23
        Me.TextBox23.Text = "0"
        '
        'TextBox22
        '
        Me.TextBox22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.Location = New System.Drawing.Point(33, 123)
        Me.TextBox22.MaxLength = 2
        Me.TextBox22.Multiline = True
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(24, 24)
        Me.TextBox22.TabIndex = 22
        Me.TextBox22.Text = "0"
        '
        'TextBox21
        '
        Me.TextBox21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.Location = New System.Drawing.Point(3, 123)
        Me.TextBox21.MaxLength = 2
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(24, 24)
        Me.TextBox21.TabIndex = 21
        Me.TextBox21.Text = "0"
        '
        'TextBox20
        '
        Me.TextBox20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(123, 93)
        Me.TextBox20.MaxLength = 2
        Me.TextBox20.Multiline = True
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(24, 24)
        Me.TextBox20.TabIndex = 20
        Me.TextBox20.Text = "0"
        '
        'TextBox19
        '
        Me.TextBox19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.Location = New System.Drawing.Point(93, 93)
        Me.TextBox19.MaxLength = 2
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(24, 24)
        Me.TextBox19.TabIndex = 19
        Me.TextBox19.Text = "0"
        '
        'TextBox18
        '
        Me.TextBox18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(63, 93)
        Me.TextBox18.MaxLength = 2
        Me.TextBox18.Multiline = True
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(24, 24)
        Me.TextBox18.TabIndex = 18
        Me.TextBox18.Text = "0"
        '
        'TextBox17
        '
        Me.TextBox17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.Location = New System.Drawing.Point(33, 93)
        Me.TextBox17.MaxLength = 2
        Me.TextBox17.Multiline = True
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(24, 24)
        Me.TextBox17.TabIndex = 17
        Me.TextBox17.Text = "0"
        '
        'TextBox16
        '
        Me.TextBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(3, 93)
        Me.TextBox16.MaxLength = 2
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(24, 24)
        Me.TextBox16.TabIndex = 16
        Me.TextBox16.Text = "0"
        '
        'TextBox15
        '
        Me.TextBox15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(123, 63)
        Me.TextBox15.MaxLength = 2
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(24, 24)
        Me.TextBox15.TabIndex = 15
        Me.TextBox15.Text = "0"
        '
        'TextBox14
        '
        Me.TextBox14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(93, 63)
        Me.TextBox14.MaxLength = 2
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(24, 24)
        Me.TextBox14.TabIndex = 14
        Me.TextBox14.Text = "0"
        '
        'TextBox13
        '
        Me.TextBox13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(63, 63)
        Me.TextBox13.MaxLength = 2
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(24, 24)
        Me.TextBox13.TabIndex = 13
        Me.TextBox13.Text = "0"
        '
        'TextBox12
        '
        Me.TextBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(33, 63)
        Me.TextBox12.MaxLength = 2
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(24, 24)
        Me.TextBox12.TabIndex = 12
        Me.TextBox12.Text = "0"
        '
        'TextBox11
        '
        Me.TextBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(3, 63)
        Me.TextBox11.MaxLength = 2
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(24, 24)
        Me.TextBox11.TabIndex = 11
        Me.TextBox11.Text = "0"
        '
        'TextBox10
        '
        Me.TextBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(123, 33)
        Me.TextBox10.MaxLength = 2
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(24, 24)
        Me.TextBox10.TabIndex = 10
        Me.TextBox10.Text = "0"
        '
        'TextBox9
        '
        Me.TextBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(93, 33)
        Me.TextBox9.MaxLength = 2
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(24, 24)
        Me.TextBox9.TabIndex = 9
        Me.TextBox9.Text = "0"
        '
        'TextBox8
        '
        Me.TextBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(63, 33)
        Me.TextBox8.MaxLength = 2
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(24, 24)
        Me.TextBox8.TabIndex = 8
        Me.TextBox8.Text = "0"
        '
        'TextBox7
        '
        Me.TextBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(33, 33)
        Me.TextBox7.MaxLength = 2
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(24, 24)
        Me.TextBox7.TabIndex = 7
        Me.TextBox7.Text = "0"
        '
        'TextBox6
        '
        Me.TextBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(3, 33)
        Me.TextBox6.MaxLength = 2
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(24, 24)
        Me.TextBox6.TabIndex = 6
        Me.TextBox6.Text = "0"
        '
        'TextBox5
        '
        Me.TextBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(123, 3)
        Me.TextBox5.MaxLength = 2
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(24, 24)
        Me.TextBox5.TabIndex = 5
        Me.TextBox5.Text = "0"
        '
        'TextBox4
        '
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(93, 3)
        Me.TextBox4.MaxLength = 2
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(24, 24)
        Me.TextBox4.TabIndex = 4
        Me.TextBox4.Text = "0"
        '
        'TextBox3
        '
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(63, 3)
        Me.TextBox3.MaxLength = 2
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(24, 24)
        Me.TextBox3.TabIndex = 3
        Me.TextBox3.Text = "0"
        '
        'TextBox2
        '
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(33, 3)
        Me.TextBox2.MaxLength = 2
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(24, 24)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = "0"
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.MaxLength = 2
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(24, 24)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "0"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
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
        'NumUpDownGiorno
        '
        Me.NumUpDownGiorno.BackColor = System.Drawing.SystemColors.Control
        Me.NumUpDownGiorno.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownGiorno.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.NumUpDownGiorno.Location = New System.Drawing.Point(6, 18)
        Me.NumUpDownGiorno.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumUpDownGiorno.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDownGiorno.Name = "NumUpDownGiorno"
        Me.NumUpDownGiorno.ReadOnly = True
        Me.NumUpDownGiorno.Size = New System.Drawing.Size(59, 28)
        Me.NumUpDownGiorno.TabIndex = 2
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownGiorno, "Giorno del Mese")
        Me.NumUpDownGiorno.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumUpDownMese
        '
        Me.NumUpDownMese.BackColor = System.Drawing.SystemColors.Control
        Me.NumUpDownMese.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownMese.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.NumUpDownMese.Location = New System.Drawing.Point(71, 18)
        Me.NumUpDownMese.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NumUpDownMese.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDownMese.Name = "NumUpDownMese"
        Me.NumUpDownMese.ReadOnly = True
        Me.NumUpDownMese.Size = New System.Drawing.Size(59, 28)
        Me.NumUpDownMese.TabIndex = 3
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownMese, "Mese ")
        Me.NumUpDownMese.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumUpDownAnno
        '
        Me.NumUpDownAnno.BackColor = System.Drawing.SystemColors.Control
        Me.NumUpDownAnno.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDownAnno.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.NumUpDownAnno.Location = New System.Drawing.Point(136, 18)
        Me.NumUpDownAnno.Maximum = New Decimal(New Integer() {9012, 0, 0, 0})
        Me.NumUpDownAnno.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDownAnno.Name = "NumUpDownAnno"
        Me.NumUpDownAnno.ReadOnly = True
        Me.NumUpDownAnno.Size = New System.Drawing.Size(59, 28)
        Me.NumUpDownAnno.TabIndex = 4
        Me.ToolTipInfo.SetToolTip(Me.NumUpDownAnno, "Anno")
        Me.NumUpDownAnno.Value = New Decimal(New Integer() {2012, 0, 0, 0})
        '
        'LabelUEA
        '
        Me.LabelUEA.AutoSize = True
        Me.LabelUEA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUEA.Location = New System.Drawing.Point(15, 31)
        Me.LabelUEA.Name = "LabelUEA"
        Me.LabelUEA.Size = New System.Drawing.Size(205, 15)
        Me.LabelUEA.TabIndex = 0
        Me.LabelUEA.Text = " Ultima Estr. in Archivio del  ................"
        Me.ToolTipInfo.SetToolTip(Me.LabelUEA, "Data dell'ultima Estrazione inserita in Archivio.")
        '
        'LabelNEA
        '
        Me.LabelNEA.AutoSize = True
        Me.LabelNEA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNEA.Location = New System.Drawing.Point(15, 61)
        Me.LabelNEA.Name = "LabelNEA"
        Me.LabelNEA.Size = New System.Drawing.Size(197, 15)
        Me.LabelNEA.TabIndex = 1
        Me.LabelNEA.Text = " Numero Estr. in Archivio   ................"
        Me.ToolTipInfo.SetToolTip(Me.LabelNEA, "Numero di Estrazioni inserite in Archivio.")
        '
        'ButtonAnnulla
        '
        Me.ButtonAnnulla.BackColor = System.Drawing.Color.Gainsboro
        Me.ButtonAnnulla.Enabled = False
        Me.ButtonAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAnnulla.ForeColor = System.Drawing.Color.Red
        Me.ButtonAnnulla.Location = New System.Drawing.Point(18, 191)
        Me.ButtonAnnulla.Name = "ButtonAnnulla"
        Me.ButtonAnnulla.Size = New System.Drawing.Size(198, 34)
        Me.ButtonAnnulla.TabIndex = 4
        Me.ButtonAnnulla.Text = "Annulla"
        Me.ToolTipInfo.SetToolTip(Me.ButtonAnnulla, "Resetta.")
        Me.ButtonAnnulla.UseVisualStyleBackColor = False
        '
        'ButtonConferma
        '
        Me.ButtonConferma.BackColor = System.Drawing.Color.LightBlue
        Me.ButtonConferma.Enabled = False
        Me.ButtonConferma.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonConferma.Location = New System.Drawing.Point(18, 141)
        Me.ButtonConferma.Name = "ButtonConferma"
        Me.ButtonConferma.Size = New System.Drawing.Size(198, 34)
        Me.ButtonConferma.TabIndex = 3
        Me.ButtonConferma.Text = "Conferma"
        Me.ToolTipInfo.SetToolTip(Me.ButtonConferma, "Salva la nuova Estrazione Inserita")
        Me.ButtonConferma.UseVisualStyleBackColor = False
        '
        'BtnNewEstraz
        '
        Me.BtnNewEstraz.BackColor = System.Drawing.Color.Aquamarine
        Me.BtnNewEstraz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNewEstraz.Location = New System.Drawing.Point(18, 91)
        Me.BtnNewEstraz.Name = "BtnNewEstraz"
        Me.BtnNewEstraz.Size = New System.Drawing.Size(198, 34)
        Me.BtnNewEstraz.TabIndex = 2
        Me.BtnNewEstraz.Text = "Nuova Estrazione"
        Me.ToolTipInfo.SetToolTip(Me.BtnNewEstraz, "Inserisci una nuova Estrazione delle 11 Ruote del Lotto")
        Me.BtnNewEstraz.UseVisualStyleBackColor = False
        '
        'ButtonIndietro
        '
        Me.ButtonIndietro.BackColor = System.Drawing.Color.LightBlue
        Me.ButtonIndietro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonIndietro.Location = New System.Drawing.Point(12, 421)
        Me.ButtonIndietro.Name = "ButtonIndietro"
        Me.ButtonIndietro.Size = New System.Drawing.Size(43, 34)
        Me.ButtonIndietro.TabIndex = 7
        Me.ButtonIndietro.Text = "<"
        Me.ToolTipInfo.SetToolTip(Me.ButtonIndietro, "Estrazione precedente")
        Me.ButtonIndietro.UseVisualStyleBackColor = False
        '
        'ButtonAvanti
        '
        Me.ButtonAvanti.BackColor = System.Drawing.Color.LightBlue
        Me.ButtonAvanti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAvanti.Location = New System.Drawing.Point(229, 421)
        Me.ButtonAvanti.Name = "ButtonAvanti"
        Me.ButtonAvanti.Size = New System.Drawing.Size(43, 34)
        Me.ButtonAvanti.TabIndex = 6
        Me.ButtonAvanti.Text = ">"
        Me.ToolTipInfo.SetToolTip(Me.ButtonAvanti, "Estrazione successiva")
        Me.ButtonAvanti.UseVisualStyleBackColor = False
        '
        'BtnOpBrowser
        '
        Me.BtnOpBrowser.BackColor = System.Drawing.Color.LightBlue
        Me.BtnOpBrowser.BackgroundImage = My.Resources.Resources.HTTP2020
        Me.BtnOpBrowser.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnOpBrowser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOpBrowser.Location = New System.Drawing.Point(226, 33)
        Me.BtnOpBrowser.Name = "BtnOpBrowser"
        Me.BtnOpBrowser.Size = New System.Drawing.Size(60, 47)
        Me.BtnOpBrowser.TabIndex = 10
        Me.ToolTipInfo.SetToolTip(Me.BtnOpBrowser, "Apre il Browser predefinito, ed apre pagina del " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Sito " & _
                " www.Lottomaticaitalia.it")
        Me.BtnOpBrowser.UseVisualStyleBackColor = False
        '
        'BtnEvidenziaN
        '
        Me.BtnEvidenziaN.BackColor = System.Drawing.Color.Lime
        Me.BtnEvidenziaN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEvidenziaN.Location = New System.Drawing.Point(18, 241)
        Me.BtnEvidenziaN.Name = "BtnEvidenziaN"
        Me.BtnEvidenziaN.Size = New System.Drawing.Size(198, 34)
        Me.BtnEvidenziaN.TabIndex = 9
        Me.BtnEvidenziaN.Text = "Evidenzia Numeri"
        Me.ToolTipInfo.SetToolTip(Me.BtnEvidenziaN, "Selezionare i numeri da evidenziare.")
        Me.BtnEvidenziaN.UseVisualStyleBackColor = False
        '
        'BtnIndietrodi10
        '
        Me.BtnIndietrodi10.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnIndietrodi10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIndietrodi10.Location = New System.Drawing.Point(61, 421)
        Me.BtnIndietrodi10.Name = "BtnIndietrodi10"
        Me.BtnIndietrodi10.Size = New System.Drawing.Size(43, 34)
        Me.BtnIndietrodi10.TabIndex = 11
        Me.BtnIndietrodi10.Text = "<"
        Me.ToolTipInfo.SetToolTip(Me.BtnIndietrodi10, "Meno 10 estrazioni.")
        Me.BtnIndietrodi10.UseVisualStyleBackColor = False
        '
        'BtnAvantidi10
        '
        Me.BtnAvantidi10.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnAvantidi10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAvantidi10.Location = New System.Drawing.Point(180, 421)
        Me.BtnAvantidi10.Name = "BtnAvantidi10"
        Me.BtnAvantidi10.Size = New System.Drawing.Size(43, 34)
        Me.BtnAvantidi10.TabIndex = 12
        Me.BtnAvantidi10.Text = ">"
        Me.ToolTipInfo.SetToolTip(Me.BtnAvantidi10, "Più 10 estrazioni.")
        Me.BtnAvantidi10.UseVisualStyleBackColor = False
        '
        'LblConta
        '
        Me.LblConta.AutoSize = True
        Me.LblConta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConta.Location = New System.Drawing.Point(123, 432)
        Me.LblConta.Name = "LblConta"
        Me.LblConta.Size = New System.Drawing.Size(16, 16)
        Me.LblConta.TabIndex = 13
        Me.LblConta.Text = "0"
        Me.ToolTipInfo.SetToolTip(Me.LblConta, "Contatore step, clickami per azzerare.")
        '
        'RichTextBoxIncolla
        '
        Me.RichTextBoxIncolla.BackColor = System.Drawing.Color.DarkTurquoise
        Me.RichTextBoxIncolla.ContextMenuStrip = Me.ContextMenuStripRTB
        Me.RichTextBoxIncolla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxIncolla.Location = New System.Drawing.Point(10, 16)
        Me.RichTextBoxIncolla.Name = "RichTextBoxIncolla"
        Me.RichTextBoxIncolla.Size = New System.Drawing.Size(226, 424)
        Me.RichTextBoxIncolla.TabIndex = 14
        Me.RichTextBoxIncolla.Text = ""
        Me.ToolTipInfo.SetToolTip(Me.RichTextBoxIncolla, "Quì puoi fare direttamente il copia e incolla, di tutte e 11 le Ruote" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con o senza " & _
                " il nome della Ruota.")
        '
        'ContextMenuStripRTB
        '
        Me.ContextMenuStripRTB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IncollaToolStripMenuItem, Me.ConfermaToolStripMenuItem, Me.CancellaToolStripMenuItem, Me.UndoToolStripMenuItem, Me.SelectedAllToolStripMenuItem, Me.CopyToolStripMenuItem, Me.TagliaToolStripMenuItem, Me.AccodaTestoToolStripMenuItem})
        Me.ContextMenuStripRTB.Name = "ContextMenuStripRTB"
        Me.ContextMenuStripRTB.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ContextMenuStripRTB.Size = New System.Drawing.Size(140, 180)
        '
        'IncollaToolStripMenuItem
        '
        Me.IncollaToolStripMenuItem.Image = CType(resources.GetObject("IncollaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IncollaToolStripMenuItem.Name = "IncollaToolStripMenuItem"
        Me.IncollaToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.IncollaToolStripMenuItem.Text = "Incolla"
        '
        'ConfermaToolStripMenuItem
        '
        Me.ConfermaToolStripMenuItem.Image = CType(resources.GetObject("ConfermaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConfermaToolStripMenuItem.Name = "ConfermaToolStripMenuItem"
        Me.ConfermaToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.ConfermaToolStripMenuItem.Text = "Conferma"
        '
        'CancellaToolStripMenuItem
        '
        Me.CancellaToolStripMenuItem.Image = CType(resources.GetObject("CancellaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CancellaToolStripMenuItem.Name = "CancellaToolStripMenuItem"
        Me.CancellaToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.CancellaToolStripMenuItem.Text = "Cancella"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = CType(resources.GetObject("UndoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.UndoToolStripMenuItem.Text = "Undo"
        '
        'SelectedAllToolStripMenuItem
        '
        Me.SelectedAllToolStripMenuItem.Image = CType(resources.GetObject("SelectedAllToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SelectedAllToolStripMenuItem.Name = "SelectedAllToolStripMenuItem"
        Me.SelectedAllToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.SelectedAllToolStripMenuItem.Text = "SelectedAll"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'TagliaToolStripMenuItem
        '
        Me.TagliaToolStripMenuItem.Image = CType(resources.GetObject("TagliaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TagliaToolStripMenuItem.Name = "TagliaToolStripMenuItem"
        Me.TagliaToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.TagliaToolStripMenuItem.Text = "Taglia"
        '
        'AccodaTestoToolStripMenuItem
        '
        Me.AccodaTestoToolStripMenuItem.Image = CType(resources.GetObject("AccodaTestoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AccodaTestoToolStripMenuItem.Name = "AccodaTestoToolStripMenuItem"
        Me.AccodaTestoToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.AccodaTestoToolStripMenuItem.Text = "Accoda Testo"
        '
        'BtnIncollaEstrazioni
        '
        Me.BtnIncollaEstrazioni.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BtnIncollaEstrazioni.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnIncollaEstrazioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIncollaEstrazioni.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.BtnIncollaEstrazioni.Location = New System.Drawing.Point(101, 0)
        Me.BtnIncollaEstrazioni.Name = "BtnIncollaEstrazioni"
        Me.BtnIncollaEstrazioni.Size = New System.Drawing.Size(198, 24)
        Me.BtnIncollaEstrazioni.TabIndex = 15
        Me.BtnIncollaEstrazioni.Text = "Copia Incolla Estrazioni"
        Me.ToolTipInfo.SetToolTip(Me.BtnIncollaEstrazioni, "Puoi fare il Copia e Incolla delle Estrazioni," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e poi co" & _
                "nfermare per l'inserimento.")
        Me.BtnIncollaEstrazioni.UseVisualStyleBackColor = False
        Me.BtnIncollaEstrazioni.Visible = False
        '
        'BtnEvRipetuti
        '
        Me.BtnEvRipetuti.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BtnEvRipetuti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnEvRipetuti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEvRipetuti.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.BtnEvRipetuti.Location = New System.Drawing.Point(148, 452)
        Me.BtnEvRipetuti.Name = "BtnEvRipetuti"
        Me.BtnEvRipetuti.Size = New System.Drawing.Size(19, 23)
        Me.BtnEvRipetuti.TabIndex = 16
        Me.BtnEvRipetuti.Text = "R"
        Me.ToolTipInfo.SetToolTip(Me.BtnEvRipetuti, "Evidenzia i numeri ripetuti.")
        Me.BtnEvRipetuti.UseVisualStyleBackColor = False
        '
        'BtnClear
        '
        Me.BtnClear.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BtnClear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.BtnClear.Location = New System.Drawing.Point(123, 452)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(19, 23)
        Me.BtnClear.TabIndex = 17
        Me.BtnClear.Text = "C"
        Me.ToolTipInfo.SetToolTip(Me.BtnClear, "Cancella e ripristina i colori.")
        Me.BtnClear.UseVisualStyleBackColor = False
        '
        'GrBoxData
        '
        Me.GrBoxData.Controls.Add(Me.NumUpDownGiorno)
        Me.GrBoxData.Controls.Add(Me.NumUpDownAnno)
        Me.GrBoxData.Controls.Add(Me.NumUpDownMese)
        Me.GrBoxData.Location = New System.Drawing.Point(12, 27)
        Me.GrBoxData.Name = "GrBoxData"
        Me.GrBoxData.Size = New System.Drawing.Size(208, 52)
        Me.GrBoxData.TabIndex = 5
        Me.GrBoxData.TabStop = False
        Me.GrBoxData.Text = "Data  Estrazione"
        '
        'GrBoxGestione1
        '
        Me.GrBoxGestione1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.GrBoxGestione1.Controls.Add(Me.BtnEvidenziaN)
        Me.GrBoxGestione1.Controls.Add(Me.MonthCalendar1)
        Me.GrBoxGestione1.Controls.Add(Me.ButtonAnnulla)
        Me.GrBoxGestione1.Controls.Add(Me.ButtonConferma)
        Me.GrBoxGestione1.Controls.Add(Me.BtnNewEstraz)
        Me.GrBoxGestione1.Controls.Add(Me.LabelNEA)
        Me.GrBoxGestione1.Controls.Add(Me.LabelUEA)
        Me.GrBoxGestione1.Controls.Add(Me.RichTextBoxIncolla)
        Me.GrBoxGestione1.Location = New System.Drawing.Point(292, 27)
        Me.GrBoxGestione1.Name = "GrBoxGestione1"
        Me.GrBoxGestione1.Size = New System.Drawing.Size(243, 446)
        Me.GrBoxGestione1.TabIndex = 6
        Me.GrBoxGestione1.TabStop = False
        Me.GrBoxGestione1.Text = "Gestione Archivio"
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(29, 279)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 8
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSLabelStato})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 476)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(540, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "Attività"
        '
        'TSSLabelStato
        '
        Me.TSSLabelStato.BackColor = System.Drawing.SystemColors.Control
        Me.TSSLabelStato.Name = "TSSLabelStato"
        Me.TSSLabelStato.Size = New System.Drawing.Size(37, 17)
        Me.TSSLabelStato.Text = "Stato:"
        '
        'TStStaLbl1
        '
        Me.TStStaLbl1.Name = "TStStaLbl1"
        Me.TStStaLbl1.Size = New System.Drawing.Size(149, 17)
        Me.TStStaLbl1.Text = "My ID : .........................."
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(0, 17)
        '
        'TStStaLbl2
        '
        Me.TStStaLbl2.Name = "TStStaLbl2"
        Me.TStStaLbl2.Size = New System.Drawing.Size(154, 17)
        Me.TStStaLbl2.Text = "  Data  Estrazione in Archivio : "
        '
        'TStProgsBar2
        '
        Me.TStProgsBar2.BackColor = System.Drawing.SystemColors.Control
        Me.TStProgsBar2.Name = "TStProgsBar2"
        Me.TStProgsBar2.Size = New System.Drawing.Size(100, 16)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(540, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(54, 20)
        Me.ToolStripMenuItem1.Text = "Attività"
        '
        'VisualizzaToolStripMenuItem
        '
        Me.VisualizzaToolStripMenuItem.Name = "VisualizzaToolStripMenuItem"
        Me.VisualizzaToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.VisualizzaToolStripMenuItem.Text = "Visualizza"
        '
        'LabelOrario
        '
        Me.LabelOrario.AutoSize = True
        Me.LabelOrario.Location = New System.Drawing.Point(455, 9)
        Me.LabelOrario.Name = "LabelOrario"
        Me.LabelOrario.Size = New System.Drawing.Size(30, 13)
        Me.LabelOrario.TabIndex = 9
        Me.LabelOrario.Text = "Time"
        '
        'TimerOrario
        '
        Me.TimerOrario.Interval = 1000
        '
        'Form_Archivio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(540, 498)
        Me.Controls.Add(Me.BtnClear)
        Me.Controls.Add(Me.BtnEvRipetuti)
        Me.Controls.Add(Me.LblConta)
        Me.Controls.Add(Me.BtnAvantidi10)
        Me.Controls.Add(Me.BtnIndietrodi10)
        Me.Controls.Add(Me.BtnOpBrowser)
        Me.Controls.Add(Me.ButtonAvanti)
        Me.Controls.Add(Me.BtnIncollaEstrazioni)
        Me.Controls.Add(Me.ButtonIndietro)
        Me.Controls.Add(Me.LabelOrario)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GrBoxGestione1)
        Me.Controls.Add(Me.GrBoxData)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form_Archivio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Archivio_Estrazioni        .::.- by Marco Esempio - .::."
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.NumUpDownGiorno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownMese, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownAnno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripRTB.ResumeLayout(False)
        Me.GrBoxData.ResumeLayout(False)
        Me.GrBoxGestione1.ResumeLayout(False)
        Me.GrBoxGestione1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
    Friend WithEvents GrBoxData As System.Windows.Forms.GroupBox
    Friend WithEvents GrBoxGestione1 As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TStStaLbl1 As System.Windows.Forms.ToolStripStatusLabel
End Class
