<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSelezionaNumeri
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSelezionaNumeri))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn90 = New System.Windows.Forms.Button()
        Me.Btn89 = New System.Windows.Forms.Button()
        Me.Btn88 = New System.Windows.Forms.Button()
        Me.Btn87 = New System.Windows.Forms.Button()
        Me.Btn86 = New System.Windows.Forms.Button()
        Me.Btn85 = New System.Windows.Forms.Button()
        Me.Btn84 = New System.Windows.Forms.Button()
        Me.Btn83 = New System.Windows.Forms.Button()
        Me.Btn82 = New System.Windows.Forms.Button()
        Me.Btn81 = New System.Windows.Forms.Button()
        Me.Btn80 = New System.Windows.Forms.Button()
        Me.Btn79 = New System.Windows.Forms.Button()
        Me.Btn78 = New System.Windows.Forms.Button()
        Me.Btn77 = New System.Windows.Forms.Button()
        Me.Btn76 = New System.Windows.Forms.Button()
        Me.Btn75 = New System.Windows.Forms.Button()
        Me.Btn74 = New System.Windows.Forms.Button()
        Me.Btn73 = New System.Windows.Forms.Button()
        Me.Btn72 = New System.Windows.Forms.Button()
        Me.Btn71 = New System.Windows.Forms.Button()
        Me.Btn70 = New System.Windows.Forms.Button()
        Me.Btn69 = New System.Windows.Forms.Button()
        Me.Btn68 = New System.Windows.Forms.Button()
        Me.Btn67 = New System.Windows.Forms.Button()
        Me.Btn66 = New System.Windows.Forms.Button()
        Me.Btn65 = New System.Windows.Forms.Button()
        Me.Btn64 = New System.Windows.Forms.Button()
        Me.Btn63 = New System.Windows.Forms.Button()
        Me.Btn62 = New System.Windows.Forms.Button()
        Me.Btn61 = New System.Windows.Forms.Button()
        Me.Btn60 = New System.Windows.Forms.Button()
        Me.Btn59 = New System.Windows.Forms.Button()
        Me.Btn58 = New System.Windows.Forms.Button()
        Me.Btn57 = New System.Windows.Forms.Button()
        Me.Btn56 = New System.Windows.Forms.Button()
        Me.Btn55 = New System.Windows.Forms.Button()
        Me.Btn54 = New System.Windows.Forms.Button()
        Me.Btn53 = New System.Windows.Forms.Button()
        Me.Btn52 = New System.Windows.Forms.Button()
        Me.Btn51 = New System.Windows.Forms.Button()
        Me.Btn50 = New System.Windows.Forms.Button()
        Me.Btn49 = New System.Windows.Forms.Button()
        Me.Btn48 = New System.Windows.Forms.Button()
        Me.Btn47 = New System.Windows.Forms.Button()
        Me.Btn46 = New System.Windows.Forms.Button()
        Me.Btn45 = New System.Windows.Forms.Button()
        Me.Btn44 = New System.Windows.Forms.Button()
        Me.Btn43 = New System.Windows.Forms.Button()
        Me.Btn42 = New System.Windows.Forms.Button()
        Me.Btn41 = New System.Windows.Forms.Button()
        Me.Btn40 = New System.Windows.Forms.Button()
        Me.Btn39 = New System.Windows.Forms.Button()
        Me.Btn38 = New System.Windows.Forms.Button()
        Me.Btn37 = New System.Windows.Forms.Button()
        Me.Btn36 = New System.Windows.Forms.Button()
        Me.Btn35 = New System.Windows.Forms.Button()
        Me.Btn34 = New System.Windows.Forms.Button()
        Me.Btn33 = New System.Windows.Forms.Button()
        Me.Btn32 = New System.Windows.Forms.Button()
        Me.Btn31 = New System.Windows.Forms.Button()
        Me.Btn30 = New System.Windows.Forms.Button()
        Me.Btn29 = New System.Windows.Forms.Button()
        Me.Btn28 = New System.Windows.Forms.Button()
        Me.Btn27 = New System.Windows.Forms.Button()
        Me.Btn26 = New System.Windows.Forms.Button()
        Me.Btn25 = New System.Windows.Forms.Button()
        Me.Btn24 = New System.Windows.Forms.Button()
        Me.Btn23 = New System.Windows.Forms.Button()
        Me.Btn22 = New System.Windows.Forms.Button()
        Me.Btn21 = New System.Windows.Forms.Button()
        Me.Btn20 = New System.Windows.Forms.Button()
        Me.Btn19 = New System.Windows.Forms.Button()
        Me.Btn18 = New System.Windows.Forms.Button()
        Me.Btn17 = New System.Windows.Forms.Button()
        Me.Btn16 = New System.Windows.Forms.Button()
        Me.Btn15 = New System.Windows.Forms.Button()
        Me.Btn14 = New System.Windows.Forms.Button()
        Me.Btn13 = New System.Windows.Forms.Button()
        Me.Btn12 = New System.Windows.Forms.Button()
        Me.Btn11 = New System.Windows.Forms.Button()
        Me.Btn10 = New System.Windows.Forms.Button()
        Me.Btn9 = New System.Windows.Forms.Button()
        Me.Btn8 = New System.Windows.Forms.Button()
        Me.Btn7 = New System.Windows.Forms.Button()
        Me.Btn6 = New System.Windows.Forms.Button()
        Me.Btn5 = New System.Windows.Forms.Button()
        Me.Btn4 = New System.Windows.Forms.Button()
        Me.Btn3 = New System.Windows.Forms.Button()
        Me.Btn2 = New System.Windows.Forms.Button()
        Me.Btn1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonInserisci = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxTotNum = New System.Windows.Forms.TextBox()
        Me.ListBoxNum = New System.Windows.Forms.ListBox()
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnColori = New System.Windows.Forms.Button()
        Me.LblColor2 = New System.Windows.Forms.Label()
        Me.LblColor3 = New System.Windows.Forms.Label()
        Me.LblColor4 = New System.Windows.Forms.Label()
        Me.LblColor5 = New System.Windows.Forms.Label()
        Me.LblColor6 = New System.Windows.Forms.Label()
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.FontDialogX = New System.Windows.Forms.FontDialog()
        Me.ColorDialogX = New System.Windows.Forms.ColorDialog()
        Me.LblColor7 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Btn90)
        Me.Panel1.Controls.Add(Me.Btn89)
        Me.Panel1.Controls.Add(Me.Btn88)
        Me.Panel1.Controls.Add(Me.Btn87)
        Me.Panel1.Controls.Add(Me.Btn86)
        Me.Panel1.Controls.Add(Me.Btn85)
        Me.Panel1.Controls.Add(Me.Btn84)
        Me.Panel1.Controls.Add(Me.Btn83)
        Me.Panel1.Controls.Add(Me.Btn82)
        Me.Panel1.Controls.Add(Me.Btn81)
        Me.Panel1.Controls.Add(Me.Btn80)
        Me.Panel1.Controls.Add(Me.Btn79)
        Me.Panel1.Controls.Add(Me.Btn78)
        Me.Panel1.Controls.Add(Me.Btn77)
        Me.Panel1.Controls.Add(Me.Btn76)
        Me.Panel1.Controls.Add(Me.Btn75)
        Me.Panel1.Controls.Add(Me.Btn74)
        Me.Panel1.Controls.Add(Me.Btn73)
        Me.Panel1.Controls.Add(Me.Btn72)
        Me.Panel1.Controls.Add(Me.Btn71)
        Me.Panel1.Controls.Add(Me.Btn70)
        Me.Panel1.Controls.Add(Me.Btn69)
        Me.Panel1.Controls.Add(Me.Btn68)
        Me.Panel1.Controls.Add(Me.Btn67)
        Me.Panel1.Controls.Add(Me.Btn66)
        Me.Panel1.Controls.Add(Me.Btn65)
        Me.Panel1.Controls.Add(Me.Btn64)
        Me.Panel1.Controls.Add(Me.Btn63)
        Me.Panel1.Controls.Add(Me.Btn62)
        Me.Panel1.Controls.Add(Me.Btn61)
        Me.Panel1.Controls.Add(Me.Btn60)
        Me.Panel1.Controls.Add(Me.Btn59)
        Me.Panel1.Controls.Add(Me.Btn58)
        Me.Panel1.Controls.Add(Me.Btn57)
        Me.Panel1.Controls.Add(Me.Btn56)
        Me.Panel1.Controls.Add(Me.Btn55)
        Me.Panel1.Controls.Add(Me.Btn54)
        Me.Panel1.Controls.Add(Me.Btn53)
        Me.Panel1.Controls.Add(Me.Btn52)
        Me.Panel1.Controls.Add(Me.Btn51)
        Me.Panel1.Controls.Add(Me.Btn50)
        Me.Panel1.Controls.Add(Me.Btn49)
        Me.Panel1.Controls.Add(Me.Btn48)
        Me.Panel1.Controls.Add(Me.Btn47)
        Me.Panel1.Controls.Add(Me.Btn46)
        Me.Panel1.Controls.Add(Me.Btn45)
        Me.Panel1.Controls.Add(Me.Btn44)
        Me.Panel1.Controls.Add(Me.Btn43)
        Me.Panel1.Controls.Add(Me.Btn42)
        Me.Panel1.Controls.Add(Me.Btn41)
        Me.Panel1.Controls.Add(Me.Btn40)
        Me.Panel1.Controls.Add(Me.Btn39)
        Me.Panel1.Controls.Add(Me.Btn38)
        Me.Panel1.Controls.Add(Me.Btn37)
        Me.Panel1.Controls.Add(Me.Btn36)
        Me.Panel1.Controls.Add(Me.Btn35)
        Me.Panel1.Controls.Add(Me.Btn34)
        Me.Panel1.Controls.Add(Me.Btn33)
        Me.Panel1.Controls.Add(Me.Btn32)
        Me.Panel1.Controls.Add(Me.Btn31)
        Me.Panel1.Controls.Add(Me.Btn30)
        Me.Panel1.Controls.Add(Me.Btn29)
        Me.Panel1.Controls.Add(Me.Btn28)
        Me.Panel1.Controls.Add(Me.Btn27)
        Me.Panel1.Controls.Add(Me.Btn26)
        Me.Panel1.Controls.Add(Me.Btn25)
        Me.Panel1.Controls.Add(Me.Btn24)
        Me.Panel1.Controls.Add(Me.Btn23)
        Me.Panel1.Controls.Add(Me.Btn22)
        Me.Panel1.Controls.Add(Me.Btn21)
        Me.Panel1.Controls.Add(Me.Btn20)
        Me.Panel1.Controls.Add(Me.Btn19)
        Me.Panel1.Controls.Add(Me.Btn18)
        Me.Panel1.Controls.Add(Me.Btn17)
        Me.Panel1.Controls.Add(Me.Btn16)
        Me.Panel1.Controls.Add(Me.Btn15)
        Me.Panel1.Controls.Add(Me.Btn14)
        Me.Panel1.Controls.Add(Me.Btn13)
        Me.Panel1.Controls.Add(Me.Btn12)
        Me.Panel1.Controls.Add(Me.Btn11)
        Me.Panel1.Controls.Add(Me.Btn10)
        Me.Panel1.Controls.Add(Me.Btn9)
        Me.Panel1.Controls.Add(Me.Btn8)
        Me.Panel1.Controls.Add(Me.Btn7)
        Me.Panel1.Controls.Add(Me.Btn6)
        Me.Panel1.Controls.Add(Me.Btn5)
        Me.Panel1.Controls.Add(Me.Btn4)
        Me.Panel1.Controls.Add(Me.Btn3)
        Me.Panel1.Controls.Add(Me.Btn2)
        Me.Panel1.Controls.Add(Me.Btn1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(27, 79)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(398, 353)
        Me.Panel1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(40, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 19)
        Me.Label2.TabIndex = 90
        Me.Label2.Text = "Seleziona i numeri"
        '
        'Btn90
        '
        Me.Btn90.BackColor = System.Drawing.Color.White
        Me.Btn90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn90.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn90.Location = New System.Drawing.Point(331, 269)
        Me.Btn90.Name = "Btn90"
        Me.Btn90.Size = New System.Drawing.Size(33, 29)
        Me.Btn90.TabIndex = 89
        Me.Btn90.Text = "90"
        Me.Btn90.UseVisualStyleBackColor = False
        '
        'Btn89
        '
        Me.Btn89.BackColor = System.Drawing.Color.White
        Me.Btn89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn89.Location = New System.Drawing.Point(299, 269)
        Me.Btn89.Name = "Btn89"
        Me.Btn89.Size = New System.Drawing.Size(33, 29)
        Me.Btn89.TabIndex = 88
        Me.Btn89.Text = "89"
        Me.Btn89.UseVisualStyleBackColor = False
        '
        'Btn88
        '
        Me.Btn88.BackColor = System.Drawing.Color.White
        Me.Btn88.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn88.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn88.Location = New System.Drawing.Point(267, 269)
        Me.Btn88.Name = "Btn88"
        Me.Btn88.Size = New System.Drawing.Size(33, 29)
        Me.Btn88.TabIndex = 87
        Me.Btn88.Text = "88"
        Me.Btn88.UseVisualStyleBackColor = False
        '
        'Btn87
        '
        Me.Btn87.BackColor = System.Drawing.Color.White
        Me.Btn87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn87.Location = New System.Drawing.Point(235, 269)
        Me.Btn87.Name = "Btn87"
        Me.Btn87.Size = New System.Drawing.Size(33, 29)
        Me.Btn87.TabIndex = 86
        Me.Btn87.Text = "87"
        Me.Btn87.UseVisualStyleBackColor = False
        '
        'Btn86
        '
        Me.Btn86.BackColor = System.Drawing.Color.White
        Me.Btn86.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn86.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn86.Location = New System.Drawing.Point(203, 269)
        Me.Btn86.Name = "Btn86"
        Me.Btn86.Size = New System.Drawing.Size(33, 29)
        Me.Btn86.TabIndex = 85
        Me.Btn86.Text = "86"
        Me.Btn86.UseVisualStyleBackColor = False
        '
        'Btn85
        '
        Me.Btn85.BackColor = System.Drawing.Color.White
        Me.Btn85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn85.Location = New System.Drawing.Point(171, 269)
        Me.Btn85.Name = "Btn85"
        Me.Btn85.Size = New System.Drawing.Size(33, 29)
        Me.Btn85.TabIndex = 84
        Me.Btn85.Text = "85"
        Me.Btn85.UseVisualStyleBackColor = False
        '
        'Btn84
        '
        Me.Btn84.BackColor = System.Drawing.Color.White
        Me.Btn84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn84.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn84.Location = New System.Drawing.Point(139, 269)
        Me.Btn84.Name = "Btn84"
        Me.Btn84.Size = New System.Drawing.Size(33, 29)
        Me.Btn84.TabIndex = 83
        Me.Btn84.Text = "84"
        Me.Btn84.UseVisualStyleBackColor = False
        '
        'Btn83
        '
        Me.Btn83.BackColor = System.Drawing.Color.White
        Me.Btn83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn83.Location = New System.Drawing.Point(107, 269)
        Me.Btn83.Name = "Btn83"
        Me.Btn83.Size = New System.Drawing.Size(33, 29)
        Me.Btn83.TabIndex = 82
        Me.Btn83.Text = "83"
        Me.Btn83.UseVisualStyleBackColor = False
        '
        'Btn82
        '
        Me.Btn82.BackColor = System.Drawing.Color.White
        Me.Btn82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn82.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn82.Location = New System.Drawing.Point(75, 269)
        Me.Btn82.Name = "Btn82"
        Me.Btn82.Size = New System.Drawing.Size(33, 29)
        Me.Btn82.TabIndex = 81
        Me.Btn82.Text = "82"
        Me.Btn82.UseVisualStyleBackColor = False
        '
        'Btn81
        '
        Me.Btn81.BackColor = System.Drawing.Color.White
        Me.Btn81.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn81.Location = New System.Drawing.Point(43, 269)
        Me.Btn81.Name = "Btn81"
        Me.Btn81.Size = New System.Drawing.Size(33, 29)
        Me.Btn81.TabIndex = 80
        Me.Btn81.Text = "81"
        Me.Btn81.UseVisualStyleBackColor = False
        '
        'Btn80
        '
        Me.Btn80.BackColor = System.Drawing.Color.White
        Me.Btn80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn80.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn80.Location = New System.Drawing.Point(331, 240)
        Me.Btn80.Name = "Btn80"
        Me.Btn80.Size = New System.Drawing.Size(33, 29)
        Me.Btn80.TabIndex = 79
        Me.Btn80.Text = "80"
        Me.Btn80.UseVisualStyleBackColor = False
        '
        'Btn79
        '
        Me.Btn79.BackColor = System.Drawing.Color.White
        Me.Btn79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn79.Location = New System.Drawing.Point(299, 240)
        Me.Btn79.Name = "Btn79"
        Me.Btn79.Size = New System.Drawing.Size(33, 29)
        Me.Btn79.TabIndex = 78
        Me.Btn79.Text = "79"
        Me.Btn79.UseVisualStyleBackColor = False
        '
        'Btn78
        '
        Me.Btn78.BackColor = System.Drawing.Color.White
        Me.Btn78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn78.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn78.Location = New System.Drawing.Point(267, 240)
        Me.Btn78.Name = "Btn78"
        Me.Btn78.Size = New System.Drawing.Size(33, 29)
        Me.Btn78.TabIndex = 77
        Me.Btn78.Text = "78"
        Me.Btn78.UseVisualStyleBackColor = False
        '
        'Btn77
        '
        Me.Btn77.BackColor = System.Drawing.Color.White
        Me.Btn77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn77.Location = New System.Drawing.Point(235, 240)
        Me.Btn77.Name = "Btn77"
        Me.Btn77.Size = New System.Drawing.Size(33, 29)
        Me.Btn77.TabIndex = 76
        Me.Btn77.Text = "77"
        Me.Btn77.UseVisualStyleBackColor = False
        '
        'Btn76
        '
        Me.Btn76.BackColor = System.Drawing.Color.White
        Me.Btn76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn76.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn76.Location = New System.Drawing.Point(203, 240)
        Me.Btn76.Name = "Btn76"
        Me.Btn76.Size = New System.Drawing.Size(33, 29)
        Me.Btn76.TabIndex = 75
        Me.Btn76.Text = "76"
        Me.Btn76.UseVisualStyleBackColor = False
        '
        'Btn75
        '
        Me.Btn75.BackColor = System.Drawing.Color.White
        Me.Btn75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn75.Location = New System.Drawing.Point(171, 240)
        Me.Btn75.Name = "Btn75"
        Me.Btn75.Size = New System.Drawing.Size(33, 29)
        Me.Btn75.TabIndex = 74
        Me.Btn75.Text = "75"
        Me.Btn75.UseVisualStyleBackColor = False
        '
        'Btn74
        '
        Me.Btn74.BackColor = System.Drawing.Color.White
        Me.Btn74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn74.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn74.Location = New System.Drawing.Point(139, 240)
        Me.Btn74.Name = "Btn74"
        Me.Btn74.Size = New System.Drawing.Size(33, 29)
        Me.Btn74.TabIndex = 73
        Me.Btn74.Text = "74"
        Me.Btn74.UseVisualStyleBackColor = False
        '
        'Btn73
        '
        Me.Btn73.BackColor = System.Drawing.Color.White
        Me.Btn73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn73.Location = New System.Drawing.Point(107, 240)
        Me.Btn73.Name = "Btn73"
        Me.Btn73.Size = New System.Drawing.Size(33, 29)
        Me.Btn73.TabIndex = 72
        Me.Btn73.Text = "73"
        Me.Btn73.UseVisualStyleBackColor = False
        '
        'Btn72
        '
        Me.Btn72.BackColor = System.Drawing.Color.White
        Me.Btn72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn72.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn72.Location = New System.Drawing.Point(75, 240)
        Me.Btn72.Name = "Btn72"
        Me.Btn72.Size = New System.Drawing.Size(33, 29)
        Me.Btn72.TabIndex = 71
        Me.Btn72.Text = "72"
        Me.Btn72.UseVisualStyleBackColor = False
        '
        'Btn71
        '
        Me.Btn71.BackColor = System.Drawing.Color.White
        Me.Btn71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn71.Location = New System.Drawing.Point(43, 240)
        Me.Btn71.Name = "Btn71"
        Me.Btn71.Size = New System.Drawing.Size(33, 29)
        Me.Btn71.TabIndex = 70
        Me.Btn71.Text = "71"
        Me.Btn71.UseVisualStyleBackColor = False
        '
        'Btn70
        '
        Me.Btn70.BackColor = System.Drawing.Color.White
        Me.Btn70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn70.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn70.Location = New System.Drawing.Point(331, 211)
        Me.Btn70.Name = "Btn70"
        Me.Btn70.Size = New System.Drawing.Size(33, 29)
        Me.Btn70.TabIndex = 69
        Me.Btn70.Text = "70"
        Me.Btn70.UseVisualStyleBackColor = False
        '
        'Btn69
        '
        Me.Btn69.BackColor = System.Drawing.Color.White
        Me.Btn69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn69.Location = New System.Drawing.Point(299, 211)
        Me.Btn69.Name = "Btn69"
        Me.Btn69.Size = New System.Drawing.Size(33, 29)
        Me.Btn69.TabIndex = 68
        Me.Btn69.Text = "69"
        Me.Btn69.UseVisualStyleBackColor = False
        '
        'Btn68
        '
        Me.Btn68.BackColor = System.Drawing.Color.White
        Me.Btn68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn68.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn68.Location = New System.Drawing.Point(267, 211)
        Me.Btn68.Name = "Btn68"
        Me.Btn68.Size = New System.Drawing.Size(33, 29)
        Me.Btn68.TabIndex = 67
        Me.Btn68.Text = "68"
        Me.Btn68.UseVisualStyleBackColor = False
        '
        'Btn67
        '
        Me.Btn67.BackColor = System.Drawing.Color.White
        Me.Btn67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn67.Location = New System.Drawing.Point(235, 211)
        Me.Btn67.Name = "Btn67"
        Me.Btn67.Size = New System.Drawing.Size(33, 29)
        Me.Btn67.TabIndex = 66
        Me.Btn67.Text = "67"
        Me.Btn67.UseVisualStyleBackColor = False
        '
        'Btn66
        '
        Me.Btn66.BackColor = System.Drawing.Color.White
        Me.Btn66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn66.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn66.Location = New System.Drawing.Point(203, 211)
        Me.Btn66.Name = "Btn66"
        Me.Btn66.Size = New System.Drawing.Size(33, 29)
        Me.Btn66.TabIndex = 65
        Me.Btn66.Text = "66"
        Me.Btn66.UseVisualStyleBackColor = False
        '
        'Btn65
        '
        Me.Btn65.BackColor = System.Drawing.Color.White
        Me.Btn65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn65.Location = New System.Drawing.Point(171, 211)
        Me.Btn65.Name = "Btn65"
        Me.Btn65.Size = New System.Drawing.Size(33, 29)
        Me.Btn65.TabIndex = 64
        Me.Btn65.Text = "65"
        Me.Btn65.UseVisualStyleBackColor = False
        '
        'Btn64
        '
        Me.Btn64.BackColor = System.Drawing.Color.White
        Me.Btn64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn64.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn64.Location = New System.Drawing.Point(139, 211)
        Me.Btn64.Name = "Btn64"
        Me.Btn64.Size = New System.Drawing.Size(33, 29)
        Me.Btn64.TabIndex = 63
        Me.Btn64.Text = "64"
        Me.Btn64.UseVisualStyleBackColor = False
        '
        'Btn63
        '
        Me.Btn63.BackColor = System.Drawing.Color.White
        Me.Btn63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn63.Location = New System.Drawing.Point(107, 211)
        Me.Btn63.Name = "Btn63"
        Me.Btn63.Size = New System.Drawing.Size(33, 29)
        Me.Btn63.TabIndex = 62
        Me.Btn63.Text = "63"
        Me.Btn63.UseVisualStyleBackColor = False
        '
        'Btn62
        '
        Me.Btn62.BackColor = System.Drawing.Color.White
        Me.Btn62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn62.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn62.Location = New System.Drawing.Point(75, 211)
        Me.Btn62.Name = "Btn62"
        Me.Btn62.Size = New System.Drawing.Size(33, 29)
        Me.Btn62.TabIndex = 61
        Me.Btn62.Text = "62"
        Me.Btn62.UseVisualStyleBackColor = False
        '
        'Btn61
        '
        Me.Btn61.BackColor = System.Drawing.Color.White
        Me.Btn61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn61.Location = New System.Drawing.Point(43, 211)
        Me.Btn61.Name = "Btn61"
        Me.Btn61.Size = New System.Drawing.Size(33, 29)
        Me.Btn61.TabIndex = 60
        Me.Btn61.Text = "61"
        Me.Btn61.UseVisualStyleBackColor = False
        '
        'Btn60
        '
        Me.Btn60.BackColor = System.Drawing.Color.White
        Me.Btn60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn60.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn60.Location = New System.Drawing.Point(331, 183)
        Me.Btn60.Name = "Btn60"
        Me.Btn60.Size = New System.Drawing.Size(33, 29)
        Me.Btn60.TabIndex = 59
        Me.Btn60.Text = "60"
        Me.Btn60.UseVisualStyleBackColor = False
        '
        'Btn59
        '
        Me.Btn59.BackColor = System.Drawing.Color.White
        Me.Btn59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn59.Location = New System.Drawing.Point(299, 183)
        Me.Btn59.Name = "Btn59"
        Me.Btn59.Size = New System.Drawing.Size(33, 29)
        Me.Btn59.TabIndex = 58
        Me.Btn59.Text = "59"
        Me.Btn59.UseVisualStyleBackColor = False
        '
        'Btn58
        '
        Me.Btn58.BackColor = System.Drawing.Color.White
        Me.Btn58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn58.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn58.Location = New System.Drawing.Point(267, 183)
        Me.Btn58.Name = "Btn58"
        Me.Btn58.Size = New System.Drawing.Size(33, 29)
        Me.Btn58.TabIndex = 57
        Me.Btn58.Text = "58"
        Me.Btn58.UseVisualStyleBackColor = False
        '
        'Btn57
        '
        Me.Btn57.BackColor = System.Drawing.Color.White
        Me.Btn57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn57.Location = New System.Drawing.Point(235, 183)
        Me.Btn57.Name = "Btn57"
        Me.Btn57.Size = New System.Drawing.Size(33, 29)
        Me.Btn57.TabIndex = 56
        Me.Btn57.Text = "57"
        Me.Btn57.UseVisualStyleBackColor = False
        '
        'Btn56
        '
        Me.Btn56.BackColor = System.Drawing.Color.White
        Me.Btn56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn56.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn56.Location = New System.Drawing.Point(203, 183)
        Me.Btn56.Name = "Btn56"
        Me.Btn56.Size = New System.Drawing.Size(33, 29)
        Me.Btn56.TabIndex = 55
        Me.Btn56.Text = "56"
        Me.Btn56.UseVisualStyleBackColor = False
        '
        'Btn55
        '
        Me.Btn55.BackColor = System.Drawing.Color.White
        Me.Btn55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn55.Location = New System.Drawing.Point(171, 183)
        Me.Btn55.Name = "Btn55"
        Me.Btn55.Size = New System.Drawing.Size(33, 29)
        Me.Btn55.TabIndex = 54
        Me.Btn55.Text = "55"
        Me.Btn55.UseVisualStyleBackColor = False
        '
        'Btn54
        '
        Me.Btn54.BackColor = System.Drawing.Color.White
        Me.Btn54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn54.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn54.Location = New System.Drawing.Point(139, 183)
        Me.Btn54.Name = "Btn54"
        Me.Btn54.Size = New System.Drawing.Size(33, 29)
        Me.Btn54.TabIndex = 53
        Me.Btn54.Text = "54"
        Me.Btn54.UseVisualStyleBackColor = False
        '
        'Btn53
        '
        Me.Btn53.BackColor = System.Drawing.Color.White
        Me.Btn53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn53.Location = New System.Drawing.Point(107, 183)
        Me.Btn53.Name = "Btn53"
        Me.Btn53.Size = New System.Drawing.Size(33, 29)
        Me.Btn53.TabIndex = 52
        Me.Btn53.Text = "53"
        Me.Btn53.UseVisualStyleBackColor = False
        '
        'Btn52
        '
        Me.Btn52.BackColor = System.Drawing.Color.White
        Me.Btn52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn52.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn52.Location = New System.Drawing.Point(75, 183)
        Me.Btn52.Name = "Btn52"
        Me.Btn52.Size = New System.Drawing.Size(33, 29)
        Me.Btn52.TabIndex = 51
        Me.Btn52.Text = "52"
        Me.Btn52.UseVisualStyleBackColor = False
        '
        'Btn51
        '
        Me.Btn51.BackColor = System.Drawing.Color.White
        Me.Btn51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn51.Location = New System.Drawing.Point(43, 183)
        Me.Btn51.Name = "Btn51"
        Me.Btn51.Size = New System.Drawing.Size(33, 29)
        Me.Btn51.TabIndex = 50
        Me.Btn51.Text = "51"
        Me.Btn51.UseVisualStyleBackColor = False
        '
        'Btn50
        '
        Me.Btn50.BackColor = System.Drawing.Color.White
        Me.Btn50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn50.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn50.Location = New System.Drawing.Point(331, 154)
        Me.Btn50.Name = "Btn50"
        Me.Btn50.Size = New System.Drawing.Size(33, 29)
        Me.Btn50.TabIndex = 49
        Me.Btn50.Text = "50"
        Me.Btn50.UseVisualStyleBackColor = False
        '
        'Btn49
        '
        Me.Btn49.BackColor = System.Drawing.Color.White
        Me.Btn49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn49.Location = New System.Drawing.Point(299, 154)
        Me.Btn49.Name = "Btn49"
        Me.Btn49.Size = New System.Drawing.Size(33, 29)
        Me.Btn49.TabIndex = 48
        Me.Btn49.Text = "49"
        Me.Btn49.UseVisualStyleBackColor = False
        '
        'Btn48
        '
        Me.Btn48.BackColor = System.Drawing.Color.White
        Me.Btn48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn48.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn48.Location = New System.Drawing.Point(267, 154)
        Me.Btn48.Name = "Btn48"
        Me.Btn48.Size = New System.Drawing.Size(33, 29)
        Me.Btn48.TabIndex = 47
        Me.Btn48.Text = "48"
        Me.Btn48.UseVisualStyleBackColor = False
        '
        'Btn47
        '
        Me.Btn47.BackColor = System.Drawing.Color.White
        Me.Btn47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn47.Location = New System.Drawing.Point(235, 154)
        Me.Btn47.Name = "Btn47"
        Me.Btn47.Size = New System.Drawing.Size(33, 29)
        Me.Btn47.TabIndex = 46
        Me.Btn47.Text = "47"
        Me.Btn47.UseVisualStyleBackColor = False
        '
        'Btn46
        '
        Me.Btn46.BackColor = System.Drawing.Color.White
        Me.Btn46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn46.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn46.Location = New System.Drawing.Point(203, 154)
        Me.Btn46.Name = "Btn46"
        Me.Btn46.Size = New System.Drawing.Size(33, 29)
        Me.Btn46.TabIndex = 45
        Me.Btn46.Text = "46"
        Me.Btn46.UseVisualStyleBackColor = False
        '
        'Btn45
        '
        Me.Btn45.BackColor = System.Drawing.Color.White
        Me.Btn45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn45.Location = New System.Drawing.Point(171, 154)
        Me.Btn45.Name = "Btn45"
        Me.Btn45.Size = New System.Drawing.Size(33, 29)
        Me.Btn45.TabIndex = 44
        Me.Btn45.Text = "45"
        Me.Btn45.UseVisualStyleBackColor = False
        '
        'Btn44
        '
        Me.Btn44.BackColor = System.Drawing.Color.White
        Me.Btn44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn44.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn44.Location = New System.Drawing.Point(139, 154)
        Me.Btn44.Name = "Btn44"
        Me.Btn44.Size = New System.Drawing.Size(33, 29)
        Me.Btn44.TabIndex = 43
        Me.Btn44.Text = "44"
        Me.Btn44.UseVisualStyleBackColor = False
        '
        'Btn43
        '
        Me.Btn43.BackColor = System.Drawing.Color.White
        Me.Btn43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn43.Location = New System.Drawing.Point(107, 154)
        Me.Btn43.Name = "Btn43"
        Me.Btn43.Size = New System.Drawing.Size(33, 29)
        Me.Btn43.TabIndex = 42
        Me.Btn43.Text = "43"
        Me.Btn43.UseVisualStyleBackColor = False
        '
        'Btn42
        '
        Me.Btn42.BackColor = System.Drawing.Color.White
        Me.Btn42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn42.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn42.Location = New System.Drawing.Point(75, 154)
        Me.Btn42.Name = "Btn42"
        Me.Btn42.Size = New System.Drawing.Size(33, 29)
        Me.Btn42.TabIndex = 41
        Me.Btn42.Text = "42"
        Me.Btn42.UseVisualStyleBackColor = False
        '
        'Btn41
        '
        Me.Btn41.BackColor = System.Drawing.Color.White
        Me.Btn41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn41.Location = New System.Drawing.Point(43, 154)
        Me.Btn41.Name = "Btn41"
        Me.Btn41.Size = New System.Drawing.Size(33, 29)
        Me.Btn41.TabIndex = 40
        Me.Btn41.Text = "41"
        Me.Btn41.UseVisualStyleBackColor = False
        '
        'Btn40
        '
        Me.Btn40.BackColor = System.Drawing.Color.White
        Me.Btn40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn40.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn40.Location = New System.Drawing.Point(331, 125)
        Me.Btn40.Name = "Btn40"
        Me.Btn40.Size = New System.Drawing.Size(33, 29)
        Me.Btn40.TabIndex = 39
        Me.Btn40.Text = "40"
        Me.Btn40.UseVisualStyleBackColor = False
        '
        'Btn39
        '
        Me.Btn39.BackColor = System.Drawing.Color.White
        Me.Btn39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn39.Location = New System.Drawing.Point(299, 125)
        Me.Btn39.Name = "Btn39"
        Me.Btn39.Size = New System.Drawing.Size(33, 29)
        Me.Btn39.TabIndex = 38
        Me.Btn39.Text = "39"
        Me.Btn39.UseVisualStyleBackColor = False
        '
        'Btn38
        '
        Me.Btn38.BackColor = System.Drawing.Color.White
        Me.Btn38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn38.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn38.Location = New System.Drawing.Point(267, 125)
        Me.Btn38.Name = "Btn38"
        Me.Btn38.Size = New System.Drawing.Size(33, 29)
        Me.Btn38.TabIndex = 37
        Me.Btn38.Text = "38"
        Me.Btn38.UseVisualStyleBackColor = False
        '
        'Btn37
        '
        Me.Btn37.BackColor = System.Drawing.Color.White
        Me.Btn37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn37.Location = New System.Drawing.Point(235, 125)
        Me.Btn37.Name = "Btn37"
        Me.Btn37.Size = New System.Drawing.Size(33, 29)
        Me.Btn37.TabIndex = 36
        Me.Btn37.Text = "37"
        Me.Btn37.UseVisualStyleBackColor = False
        '
        'Btn36
        '
        Me.Btn36.BackColor = System.Drawing.Color.White
        Me.Btn36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn36.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn36.Location = New System.Drawing.Point(203, 125)
        Me.Btn36.Name = "Btn36"
        Me.Btn36.Size = New System.Drawing.Size(33, 29)
        Me.Btn36.TabIndex = 35
        Me.Btn36.Text = "36"
        Me.Btn36.UseVisualStyleBackColor = False
        '
        'Btn35
        '
        Me.Btn35.BackColor = System.Drawing.Color.White
        Me.Btn35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn35.Location = New System.Drawing.Point(171, 125)
        Me.Btn35.Name = "Btn35"
        Me.Btn35.Size = New System.Drawing.Size(33, 29)
        Me.Btn35.TabIndex = 34
        Me.Btn35.Text = "35"
        Me.Btn35.UseVisualStyleBackColor = False
        '
        'Btn34
        '
        Me.Btn34.BackColor = System.Drawing.Color.White
        Me.Btn34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn34.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn34.Location = New System.Drawing.Point(139, 125)
        Me.Btn34.Name = "Btn34"
        Me.Btn34.Size = New System.Drawing.Size(33, 29)
        Me.Btn34.TabIndex = 33
        Me.Btn34.Text = "34"
        Me.Btn34.UseVisualStyleBackColor = False
        '
        'Btn33
        '
        Me.Btn33.BackColor = System.Drawing.Color.White
        Me.Btn33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn33.Location = New System.Drawing.Point(107, 125)
        Me.Btn33.Name = "Btn33"
        Me.Btn33.Size = New System.Drawing.Size(33, 29)
        Me.Btn33.TabIndex = 32
        Me.Btn33.Text = "33"
        Me.Btn33.UseVisualStyleBackColor = False
        '
        'Btn32
        '
        Me.Btn32.BackColor = System.Drawing.Color.White
        Me.Btn32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn32.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn32.Location = New System.Drawing.Point(75, 125)
        Me.Btn32.Name = "Btn32"
        Me.Btn32.Size = New System.Drawing.Size(33, 29)
        Me.Btn32.TabIndex = 31
        Me.Btn32.Text = "32"
        Me.Btn32.UseVisualStyleBackColor = False
        '
        'Btn31
        '
        Me.Btn31.BackColor = System.Drawing.Color.White
        Me.Btn31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn31.Location = New System.Drawing.Point(43, 125)
        Me.Btn31.Name = "Btn31"
        Me.Btn31.Size = New System.Drawing.Size(33, 29)
        Me.Btn31.TabIndex = 30
        Me.Btn31.Text = "31"
        Me.Btn31.UseVisualStyleBackColor = False
        '
        'Btn30
        '
        Me.Btn30.BackColor = System.Drawing.Color.White
        Me.Btn30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn30.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn30.Location = New System.Drawing.Point(331, 96)
        Me.Btn30.Name = "Btn30"
        Me.Btn30.Size = New System.Drawing.Size(33, 29)
        Me.Btn30.TabIndex = 29
        Me.Btn30.Text = "30"
        Me.Btn30.UseVisualStyleBackColor = False
        '
        'Btn29
        '
        Me.Btn29.BackColor = System.Drawing.Color.White
        Me.Btn29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn29.Location = New System.Drawing.Point(299, 96)
        Me.Btn29.Name = "Btn29"
        Me.Btn29.Size = New System.Drawing.Size(33, 29)
        Me.Btn29.TabIndex = 28
        Me.Btn29.Text = "29"
        Me.Btn29.UseVisualStyleBackColor = False
        '
        'Btn28
        '
        Me.Btn28.BackColor = System.Drawing.Color.White
        Me.Btn28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn28.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn28.Location = New System.Drawing.Point(267, 96)
        Me.Btn28.Name = "Btn28"
        Me.Btn28.Size = New System.Drawing.Size(33, 29)
        Me.Btn28.TabIndex = 27
        Me.Btn28.Text = "28"
        Me.Btn28.UseVisualStyleBackColor = False
        '
        'Btn27
        '
        Me.Btn27.BackColor = System.Drawing.Color.White
        Me.Btn27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn27.Location = New System.Drawing.Point(235, 96)
        Me.Btn27.Name = "Btn27"
        Me.Btn27.Size = New System.Drawing.Size(33, 29)
        Me.Btn27.TabIndex = 26
        Me.Btn27.Text = "27"
        Me.Btn27.UseVisualStyleBackColor = False
        '
        'Btn26
        '
        Me.Btn26.BackColor = System.Drawing.Color.White
        Me.Btn26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn26.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn26.Location = New System.Drawing.Point(203, 96)
        Me.Btn26.Name = "Btn26"
        Me.Btn26.Size = New System.Drawing.Size(33, 29)
        Me.Btn26.TabIndex = 25
        Me.Btn26.Text = "26"
        Me.Btn26.UseVisualStyleBackColor = False
        '
        'Btn25
        '
        Me.Btn25.BackColor = System.Drawing.Color.White
        Me.Btn25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn25.Location = New System.Drawing.Point(171, 96)
        Me.Btn25.Name = "Btn25"
        Me.Btn25.Size = New System.Drawing.Size(33, 29)
        Me.Btn25.TabIndex = 24
        Me.Btn25.Text = "25"
        Me.Btn25.UseVisualStyleBackColor = False
        '
        'Btn24
        '
        Me.Btn24.BackColor = System.Drawing.Color.White
        Me.Btn24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn24.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn24.Location = New System.Drawing.Point(139, 96)
        Me.Btn24.Name = "Btn24"
        Me.Btn24.Size = New System.Drawing.Size(33, 29)
        Me.Btn24.TabIndex = 23
        Me.Btn24.Text = "24"
        Me.Btn24.UseVisualStyleBackColor = False
        '
        'Btn23
        '
        Me.Btn23.BackColor = System.Drawing.Color.White
        Me.Btn23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn23.Location = New System.Drawing.Point(107, 96)
        Me.Btn23.Name = "Btn23"
        Me.Btn23.Size = New System.Drawing.Size(33, 29)
        Me.Btn23.TabIndex = 22
        Me.Btn23.Text = "23"
        Me.Btn23.UseVisualStyleBackColor = False
        '
        'Btn22
        '
        Me.Btn22.BackColor = System.Drawing.Color.White
        Me.Btn22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn22.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn22.Location = New System.Drawing.Point(75, 96)
        Me.Btn22.Name = "Btn22"
        Me.Btn22.Size = New System.Drawing.Size(33, 29)
        Me.Btn22.TabIndex = 21
        Me.Btn22.Text = "22"
        Me.Btn22.UseVisualStyleBackColor = False
        '
        'Btn21
        '
        Me.Btn21.BackColor = System.Drawing.Color.White
        Me.Btn21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn21.Location = New System.Drawing.Point(43, 96)
        Me.Btn21.Name = "Btn21"
        Me.Btn21.Size = New System.Drawing.Size(33, 29)
        Me.Btn21.TabIndex = 20
        Me.Btn21.Text = "21"
        Me.Btn21.UseVisualStyleBackColor = False
        '
        'Btn20
        '
        Me.Btn20.BackColor = System.Drawing.Color.White
        Me.Btn20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn20.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn20.Location = New System.Drawing.Point(331, 67)
        Me.Btn20.Name = "Btn20"
        Me.Btn20.Size = New System.Drawing.Size(33, 29)
        Me.Btn20.TabIndex = 19
        Me.Btn20.Text = "20"
        Me.Btn20.UseVisualStyleBackColor = False
        '
        'Btn19
        '
        Me.Btn19.BackColor = System.Drawing.Color.White
        Me.Btn19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn19.Location = New System.Drawing.Point(299, 67)
        Me.Btn19.Name = "Btn19"
        Me.Btn19.Size = New System.Drawing.Size(33, 29)
        Me.Btn19.TabIndex = 18
        Me.Btn19.Text = "19"
        Me.Btn19.UseVisualStyleBackColor = False
        '
        'Btn18
        '
        Me.Btn18.BackColor = System.Drawing.Color.White
        Me.Btn18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn18.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn18.Location = New System.Drawing.Point(267, 67)
        Me.Btn18.Name = "Btn18"
        Me.Btn18.Size = New System.Drawing.Size(33, 29)
        Me.Btn18.TabIndex = 17
        Me.Btn18.Text = "18"
        Me.Btn18.UseVisualStyleBackColor = False
        '
        'Btn17
        '
        Me.Btn17.BackColor = System.Drawing.Color.White
        Me.Btn17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn17.Location = New System.Drawing.Point(235, 67)
        Me.Btn17.Name = "Btn17"
        Me.Btn17.Size = New System.Drawing.Size(33, 29)
        Me.Btn17.TabIndex = 16
        Me.Btn17.Text = "17"
        Me.Btn17.UseVisualStyleBackColor = False
        '
        'Btn16
        '
        Me.Btn16.BackColor = System.Drawing.Color.White
        Me.Btn16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn16.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn16.Location = New System.Drawing.Point(203, 67)
        Me.Btn16.Name = "Btn16"
        Me.Btn16.Size = New System.Drawing.Size(33, 29)
        Me.Btn16.TabIndex = 15
        Me.Btn16.Text = "16"
        Me.Btn16.UseVisualStyleBackColor = False
        '
        'Btn15
        '
        Me.Btn15.BackColor = System.Drawing.Color.White
        Me.Btn15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn15.Location = New System.Drawing.Point(171, 67)
        Me.Btn15.Name = "Btn15"
        Me.Btn15.Size = New System.Drawing.Size(33, 29)
        Me.Btn15.TabIndex = 14
        Me.Btn15.Text = "15"
        Me.Btn15.UseVisualStyleBackColor = False
        '
        'Btn14
        '
        Me.Btn14.BackColor = System.Drawing.Color.White
        Me.Btn14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn14.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn14.Location = New System.Drawing.Point(139, 67)
        Me.Btn14.Name = "Btn14"
        Me.Btn14.Size = New System.Drawing.Size(33, 29)
        Me.Btn14.TabIndex = 13
        Me.Btn14.Text = "14"
        Me.Btn14.UseVisualStyleBackColor = False
        '
        'Btn13
        '
        Me.Btn13.BackColor = System.Drawing.Color.White
        Me.Btn13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn13.Location = New System.Drawing.Point(107, 67)
        Me.Btn13.Name = "Btn13"
        Me.Btn13.Size = New System.Drawing.Size(33, 29)
        Me.Btn13.TabIndex = 12
        Me.Btn13.Text = "13"
        Me.Btn13.UseVisualStyleBackColor = False
        '
        'Btn12
        '
        Me.Btn12.BackColor = System.Drawing.Color.White
        Me.Btn12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn12.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn12.Location = New System.Drawing.Point(75, 67)
        Me.Btn12.Name = "Btn12"
        Me.Btn12.Size = New System.Drawing.Size(33, 29)
        Me.Btn12.TabIndex = 11
        Me.Btn12.Text = "12"
        Me.Btn12.UseVisualStyleBackColor = False
        '
        'Btn11
        '
        Me.Btn11.BackColor = System.Drawing.Color.White
        Me.Btn11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn11.Location = New System.Drawing.Point(43, 67)
        Me.Btn11.Name = "Btn11"
        Me.Btn11.Size = New System.Drawing.Size(33, 29)
        Me.Btn11.TabIndex = 10
        Me.Btn11.Text = "11"
        Me.Btn11.UseVisualStyleBackColor = False
        '
        'Btn10
        '
        Me.Btn10.BackColor = System.Drawing.Color.White
        Me.Btn10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn10.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn10.Location = New System.Drawing.Point(331, 38)
        Me.Btn10.Name = "Btn10"
        Me.Btn10.Size = New System.Drawing.Size(33, 29)
        Me.Btn10.TabIndex = 9
        Me.Btn10.Text = "10"
        Me.Btn10.UseVisualStyleBackColor = False
        '
        'Btn9
        '
        Me.Btn9.BackColor = System.Drawing.Color.White
        Me.Btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn9.Location = New System.Drawing.Point(299, 38)
        Me.Btn9.Name = "Btn9"
        Me.Btn9.Size = New System.Drawing.Size(33, 29)
        Me.Btn9.TabIndex = 8
        Me.Btn9.Text = "9"
        Me.Btn9.UseVisualStyleBackColor = False
        '
        'Btn8
        '
        Me.Btn8.BackColor = System.Drawing.Color.White
        Me.Btn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn8.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn8.Location = New System.Drawing.Point(267, 38)
        Me.Btn8.Name = "Btn8"
        Me.Btn8.Size = New System.Drawing.Size(33, 29)
        Me.Btn8.TabIndex = 7
        Me.Btn8.Text = "8"
        Me.Btn8.UseVisualStyleBackColor = False
        '
        'Btn7
        '
        Me.Btn7.BackColor = System.Drawing.Color.White
        Me.Btn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn7.Location = New System.Drawing.Point(235, 38)
        Me.Btn7.Name = "Btn7"
        Me.Btn7.Size = New System.Drawing.Size(33, 29)
        Me.Btn7.TabIndex = 6
        Me.Btn7.Text = "7"
        Me.Btn7.UseVisualStyleBackColor = False
        '
        'Btn6
        '
        Me.Btn6.BackColor = System.Drawing.Color.White
        Me.Btn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn6.Location = New System.Drawing.Point(203, 38)
        Me.Btn6.Name = "Btn6"
        Me.Btn6.Size = New System.Drawing.Size(33, 29)
        Me.Btn6.TabIndex = 5
        Me.Btn6.Text = "6"
        Me.Btn6.UseVisualStyleBackColor = False
        '
        'Btn5
        '
        Me.Btn5.BackColor = System.Drawing.Color.White
        Me.Btn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn5.Location = New System.Drawing.Point(171, 38)
        Me.Btn5.Name = "Btn5"
        Me.Btn5.Size = New System.Drawing.Size(33, 29)
        Me.Btn5.TabIndex = 4
        Me.Btn5.Text = "5"
        Me.Btn5.UseVisualStyleBackColor = False
        '
        'Btn4
        '
        Me.Btn4.BackColor = System.Drawing.Color.White
        Me.Btn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn4.Location = New System.Drawing.Point(139, 38)
        Me.Btn4.Name = "Btn4"
        Me.Btn4.Size = New System.Drawing.Size(33, 29)
        Me.Btn4.TabIndex = 3
        Me.Btn4.Text = "4"
        Me.Btn4.UseVisualStyleBackColor = False
        '
        'Btn3
        '
        Me.Btn3.BackColor = System.Drawing.Color.White
        Me.Btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn3.Location = New System.Drawing.Point(107, 38)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(33, 29)
        Me.Btn3.TabIndex = 2
        Me.Btn3.Text = "3"
        Me.Btn3.UseVisualStyleBackColor = False
        '
        'Btn2
        '
        Me.Btn2.BackColor = System.Drawing.Color.White
        Me.Btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Btn2.Location = New System.Drawing.Point(75, 38)
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(33, 29)
        Me.Btn2.TabIndex = 1
        Me.Btn2.Text = "2"
        Me.Btn2.UseVisualStyleBackColor = False
        '
        'Btn1
        '
        Me.Btn1.BackColor = System.Drawing.Color.White
        Me.Btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn1.Location = New System.Drawing.Point(43, 38)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(33, 29)
        Me.Btn1.TabIndex = 0
        Me.Btn1.Text = "1"
        Me.Btn1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(427, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 19)
        Me.Label4.TabIndex = 98
        Me.Label4.Text = "Numeri Selezionati"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(23, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(207, 19)
        Me.Label3.TabIndex = 97
        Me.Label3.Text = "Scegli i numeri da evidenziare."
        '
        'ButtonInserisci
        '
        Me.ButtonInserisci.BackColor = System.Drawing.Color.White
        Me.ButtonInserisci.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInserisci.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInserisci.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonInserisci.Location = New System.Drawing.Point(459, 11)
        Me.ButtonInserisci.Name = "ButtonInserisci"
        Me.ButtonInserisci.Size = New System.Drawing.Size(94, 22)
        Me.ButtonInserisci.TabIndex = 96
        Me.ButtonInserisci.Text = "Conferma"
        Me.ButtonInserisci.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.LimeGreen
        Me.Label1.Location = New System.Drawing.Point(358, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 95
        Me.Label1.Text = "Totale numeri"
        '
        'TextBoxTotNum
        '
        Me.TextBoxTotNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxTotNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotNum.Location = New System.Drawing.Point(358, 39)
        Me.TextBoxTotNum.Name = "TextBoxTotNum"
        Me.TextBoxTotNum.ReadOnly = True
        Me.TextBoxTotNum.Size = New System.Drawing.Size(67, 20)
        Me.TextBoxTotNum.TabIndex = 94
        Me.TextBoxTotNum.Text = "0"
        '
        'ListBoxNum
        '
        Me.ListBoxNum.BackColor = System.Drawing.SystemColors.Info
        Me.ListBoxNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxNum.ForeColor = System.Drawing.Color.Red
        Me.ListBoxNum.FormattingEnabled = True
        Me.ListBoxNum.ItemHeight = 15
        Me.ListBoxNum.Location = New System.Drawing.Point(431, 79)
        Me.ListBoxNum.Name = "ListBoxNum"
        Me.ListBoxNum.Size = New System.Drawing.Size(120, 379)
        Me.ListBoxNum.TabIndex = 99
        '
        'ToolTipInfo
        '
        Me.ToolTipInfo.AutoPopDelay = 30000
        Me.ToolTipInfo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ToolTipInfo.InitialDelay = 200
        Me.ToolTipInfo.IsBalloon = True
        Me.ToolTipInfo.ReshowDelay = 100
        Me.ToolTipInfo.ToolTipTitle = "Aiuto in Linea"
        '
        'BtnColori
        '
        Me.BtnColori.BackColor = System.Drawing.Color.Lime
        Me.BtnColori.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColori.Location = New System.Drawing.Point(236, 44)
        Me.BtnColori.Name = "BtnColori"
        Me.BtnColori.Size = New System.Drawing.Size(33, 29)
        Me.BtnColori.TabIndex = 101
        Me.ToolTipInfo.SetToolTip(Me.BtnColori, "Scegli il Colore.")
        Me.BtnColori.UseVisualStyleBackColor = False
        '
        'LblColor2
        '
        Me.LblColor2.AutoSize = True
        Me.LblColor2.BackColor = System.Drawing.Color.Yellow
        Me.LblColor2.ForeColor = System.Drawing.Color.Yellow
        Me.LblColor2.Location = New System.Drawing.Point(276, 60)
        Me.LblColor2.Name = "LblColor2"
        Me.LblColor2.Size = New System.Drawing.Size(14, 13)
        Me.LblColor2.TabIndex = 102
        Me.LblColor2.Text = "X"
        Me.ToolTipInfo.SetToolTip(Me.LblColor2, "Colore Rapido ")
        '
        'LblColor3
        '
        Me.LblColor3.AutoSize = True
        Me.LblColor3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblColor3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblColor3.Location = New System.Drawing.Point(296, 60)
        Me.LblColor3.Name = "LblColor3"
        Me.LblColor3.Size = New System.Drawing.Size(14, 13)
        Me.LblColor3.TabIndex = 103
        Me.LblColor3.Text = "X"
        Me.ToolTipInfo.SetToolTip(Me.LblColor3, "Colore Rapido ")
        '
        'LblColor4
        '
        Me.LblColor4.AutoSize = True
        Me.LblColor4.BackColor = System.Drawing.Color.Green
        Me.LblColor4.ForeColor = System.Drawing.Color.Green
        Me.LblColor4.Location = New System.Drawing.Point(316, 60)
        Me.LblColor4.Name = "LblColor4"
        Me.LblColor4.Size = New System.Drawing.Size(14, 13)
        Me.LblColor4.TabIndex = 104
        Me.LblColor4.Text = "X"
        Me.ToolTipInfo.SetToolTip(Me.LblColor4, "Colore Rapido ")
        '
        'LblColor5
        '
        Me.LblColor5.AutoSize = True
        Me.LblColor5.BackColor = System.Drawing.Color.Cyan
        Me.LblColor5.ForeColor = System.Drawing.Color.Cyan
        Me.LblColor5.Location = New System.Drawing.Point(336, 60)
        Me.LblColor5.Name = "LblColor5"
        Me.LblColor5.Size = New System.Drawing.Size(14, 13)
        Me.LblColor5.TabIndex = 105
        Me.LblColor5.Text = "X"
        Me.ToolTipInfo.SetToolTip(Me.LblColor5, "Colore Rapido ")
        '
        'LblColor6
        '
        Me.LblColor6.AutoSize = True
        Me.LblColor6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblColor6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblColor6.Location = New System.Drawing.Point(356, 60)
        Me.LblColor6.Name = "LblColor6"
        Me.LblColor6.Size = New System.Drawing.Size(14, 13)
        Me.LblColor6.TabIndex = 106
        Me.LblColor6.Text = "X"
        Me.ToolTipInfo.SetToolTip(Me.LblColor6, "Colore Rapido ")
        '
        'BtnReset
        '
        Me.BtnReset.BackColor = System.Drawing.Color.White
        Me.BtnReset.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReset.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.BtnReset.Location = New System.Drawing.Point(459, 36)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(94, 22)
        Me.BtnReset.TabIndex = 100
        Me.BtnReset.Text = "Reset"
        Me.BtnReset.UseVisualStyleBackColor = False
        '
        'FontDialogX
        '
        Me.FontDialogX.ShowApply = True
        Me.FontDialogX.ShowColor = True
        '
        'LblColor7
        '
        Me.LblColor7.AutoSize = True
        Me.LblColor7.BackColor = System.Drawing.Color.RoyalBlue
        Me.LblColor7.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblColor7.Location = New System.Drawing.Point(375, 60)
        Me.LblColor7.Name = "LblColor7"
        Me.LblColor7.Size = New System.Drawing.Size(14, 13)
        Me.LblColor7.TabIndex = 107
        Me.LblColor7.Text = "X"
        Me.ToolTipInfo.SetToolTip(Me.LblColor7, "Colore Rapido ")
        '
        'FormSelezionaNumeri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LimeGreen
        Me.ClientSize = New System.Drawing.Size(573, 479)
        Me.Controls.Add(Me.LblColor7)
        Me.Controls.Add(Me.LblColor6)
        Me.Controls.Add(Me.LblColor5)
        Me.Controls.Add(Me.LblColor4)
        Me.Controls.Add(Me.LblColor3)
        Me.Controls.Add(Me.LblColor2)
        Me.Controls.Add(Me.BtnColori)
        Me.Controls.Add(Me.BtnReset)
        Me.Controls.Add(Me.ListBoxNum)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonInserisci)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxTotNum)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormSelezionaNumeri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelezionaNumeri"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn90 As System.Windows.Forms.Button
    Friend WithEvents Btn89 As System.Windows.Forms.Button
    Friend WithEvents Btn88 As System.Windows.Forms.Button
    Friend WithEvents Btn87 As System.Windows.Forms.Button
    Friend WithEvents Btn86 As System.Windows.Forms.Button
    Friend WithEvents Btn85 As System.Windows.Forms.Button
    Friend WithEvents Btn84 As System.Windows.Forms.Button
    Friend WithEvents Btn83 As System.Windows.Forms.Button
    Friend WithEvents Btn82 As System.Windows.Forms.Button
    Friend WithEvents Btn81 As System.Windows.Forms.Button
    Friend WithEvents Btn80 As System.Windows.Forms.Button
    Friend WithEvents Btn79 As System.Windows.Forms.Button
    Friend WithEvents Btn78 As System.Windows.Forms.Button
    Friend WithEvents Btn77 As System.Windows.Forms.Button
    Friend WithEvents Btn76 As System.Windows.Forms.Button
    Friend WithEvents Btn75 As System.Windows.Forms.Button
    Friend WithEvents Btn74 As System.Windows.Forms.Button
    Friend WithEvents Btn73 As System.Windows.Forms.Button
    Friend WithEvents Btn72 As System.Windows.Forms.Button
    Friend WithEvents Btn71 As System.Windows.Forms.Button
    Friend WithEvents Btn70 As System.Windows.Forms.Button
    Friend WithEvents Btn69 As System.Windows.Forms.Button
    Friend WithEvents Btn68 As System.Windows.Forms.Button
    Friend WithEvents Btn67 As System.Windows.Forms.Button
    Friend WithEvents Btn66 As System.Windows.Forms.Button
    Friend WithEvents Btn65 As System.Windows.Forms.Button
    Friend WithEvents Btn64 As System.Windows.Forms.Button
    Friend WithEvents Btn63 As System.Windows.Forms.Button
    Friend WithEvents Btn62 As System.Windows.Forms.Button
    Friend WithEvents Btn61 As System.Windows.Forms.Button
    Friend WithEvents Btn60 As System.Windows.Forms.Button
    Friend WithEvents Btn59 As System.Windows.Forms.Button
    Friend WithEvents Btn58 As System.Windows.Forms.Button
    Friend WithEvents Btn57 As System.Windows.Forms.Button
    Friend WithEvents Btn56 As System.Windows.Forms.Button
    Friend WithEvents Btn55 As System.Windows.Forms.Button
    Friend WithEvents Btn54 As System.Windows.Forms.Button
    Friend WithEvents Btn53 As System.Windows.Forms.Button
    Friend WithEvents Btn52 As System.Windows.Forms.Button
    Friend WithEvents Btn51 As System.Windows.Forms.Button
    Friend WithEvents Btn50 As System.Windows.Forms.Button
    Friend WithEvents Btn49 As System.Windows.Forms.Button
    Friend WithEvents Btn48 As System.Windows.Forms.Button
    Friend WithEvents Btn47 As System.Windows.Forms.Button
    Friend WithEvents Btn46 As System.Windows.Forms.Button
    Friend WithEvents Btn45 As System.Windows.Forms.Button
    Friend WithEvents Btn44 As System.Windows.Forms.Button
    Friend WithEvents Btn43 As System.Windows.Forms.Button
    Friend WithEvents Btn42 As System.Windows.Forms.Button
    Friend WithEvents Btn41 As System.Windows.Forms.Button
    Friend WithEvents Btn40 As System.Windows.Forms.Button
    Friend WithEvents Btn39 As System.Windows.Forms.Button
    Friend WithEvents Btn38 As System.Windows.Forms.Button
    Friend WithEvents Btn37 As System.Windows.Forms.Button
    Friend WithEvents Btn36 As System.Windows.Forms.Button
    Friend WithEvents Btn35 As System.Windows.Forms.Button
    Friend WithEvents Btn34 As System.Windows.Forms.Button
    Friend WithEvents Btn33 As System.Windows.Forms.Button
    Friend WithEvents Btn32 As System.Windows.Forms.Button
    Friend WithEvents Btn31 As System.Windows.Forms.Button
    Friend WithEvents Btn30 As System.Windows.Forms.Button
    Friend WithEvents Btn29 As System.Windows.Forms.Button
    Friend WithEvents Btn28 As System.Windows.Forms.Button
    Friend WithEvents Btn27 As System.Windows.Forms.Button
    Friend WithEvents Btn26 As System.Windows.Forms.Button
    Friend WithEvents Btn25 As System.Windows.Forms.Button
    Friend WithEvents Btn24 As System.Windows.Forms.Button
    Friend WithEvents Btn23 As System.Windows.Forms.Button
    Friend WithEvents Btn22 As System.Windows.Forms.Button
    Friend WithEvents Btn21 As System.Windows.Forms.Button
    Friend WithEvents Btn20 As System.Windows.Forms.Button
    Friend WithEvents Btn19 As System.Windows.Forms.Button
    Friend WithEvents Btn18 As System.Windows.Forms.Button
    Friend WithEvents Btn17 As System.Windows.Forms.Button
    Friend WithEvents Btn16 As System.Windows.Forms.Button
    Friend WithEvents Btn15 As System.Windows.Forms.Button
    Friend WithEvents Btn14 As System.Windows.Forms.Button
    Friend WithEvents Btn13 As System.Windows.Forms.Button
    Friend WithEvents Btn12 As System.Windows.Forms.Button
    Friend WithEvents Btn11 As System.Windows.Forms.Button
    Friend WithEvents Btn10 As System.Windows.Forms.Button
    Friend WithEvents Btn9 As System.Windows.Forms.Button
    Friend WithEvents Btn8 As System.Windows.Forms.Button
    Friend WithEvents Btn7 As System.Windows.Forms.Button
    Friend WithEvents Btn6 As System.Windows.Forms.Button
    Friend WithEvents Btn5 As System.Windows.Forms.Button
    Friend WithEvents Btn4 As System.Windows.Forms.Button
    Friend WithEvents Btn3 As System.Windows.Forms.Button
    Friend WithEvents Btn2 As System.Windows.Forms.Button
    Friend WithEvents Btn1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonInserisci As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotNum As System.Windows.Forms.TextBox
    Friend WithEvents ListBoxNum As System.Windows.Forms.ListBox
    Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
    Friend WithEvents BtnReset As System.Windows.Forms.Button
    Friend WithEvents BtnColori As System.Windows.Forms.Button
    Friend WithEvents FontDialogX As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialogX As System.Windows.Forms.ColorDialog
    Friend WithEvents LblColor2 As System.Windows.Forms.Label
    Friend WithEvents LblColor3 As System.Windows.Forms.Label
    Friend WithEvents LblColor4 As System.Windows.Forms.Label
    Friend WithEvents LblColor5 As System.Windows.Forms.Label
    Friend WithEvents LblColor6 As System.Windows.Forms.Label
    Friend WithEvents LblColor7 As System.Windows.Forms.Label
End Class
