<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.TextBoxNotes = New System.Windows.Forms.TextBox()
        Me.ButtonApri = New System.Windows.Forms.Button()
        Me.ButtonSalva = New System.Windows.Forms.Button()
        Me.ButtonCancella = New System.Windows.Forms.Button()
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ButtonStampa = New System.Windows.Forms.Button()
        Me.ButtonFont = New System.Windows.Forms.Button()
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'TextBoxNotes
        '
        Me.TextBoxNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxNotes.Location = New System.Drawing.Point(13, 12)
        Me.TextBoxNotes.Multiline = True
        Me.TextBoxNotes.Name = "TextBoxNotes"
        Me.TextBoxNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxNotes.Size = New System.Drawing.Size(693, 488)
        Me.TextBoxNotes.TabIndex = 0
        '
        'ButtonApri
        '
        Me.ButtonApri.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonApri.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonApri.Location = New System.Drawing.Point(13, 511)
        Me.ButtonApri.Name = "ButtonApri"
        Me.ButtonApri.Size = New System.Drawing.Size(75, 23)
        Me.ButtonApri.TabIndex = 1
        Me.ButtonApri.Text = "Apri"
        Me.ButtonApri.UseVisualStyleBackColor = True
        '
        'ButtonSalva
        '
        Me.ButtonSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSalva.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonSalva.Location = New System.Drawing.Point(141, 511)
        Me.ButtonSalva.Name = "ButtonSalva"
        Me.ButtonSalva.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSalva.TabIndex = 2
        Me.ButtonSalva.Text = "Salva"
        Me.ButtonSalva.UseVisualStyleBackColor = True
        '
        'ButtonCancella
        '
        Me.ButtonCancella.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancella.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonCancella.Location = New System.Drawing.Point(613, 511)
        Me.ButtonCancella.Name = "ButtonCancella"
        Me.ButtonCancella.Size = New System.Drawing.Size(80, 23)
        Me.ButtonCancella.TabIndex = 3
        Me.ButtonCancella.Text = "Cancella"
        Me.ButtonCancella.UseVisualStyleBackColor = True
        '
        'ToolTipInfo
        '
        Me.ToolTipInfo.AutoPopDelay = 6000
        Me.ToolTipInfo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ToolTipInfo.InitialDelay = 1000
        Me.ToolTipInfo.IsBalloon = True
        Me.ToolTipInfo.ReshowDelay = 1000
        Me.ToolTipInfo.ToolTipTitle = "Aiuto in Linea"
        '
        'FontDialog1
        '
        Me.FontDialog1.ShowApply = True
        Me.FontDialog1.ShowColor = True
        '
        'ButtonStampa
        '
        Me.ButtonStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStampa.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonStampa.Location = New System.Drawing.Point(267, 511)
        Me.ButtonStampa.Name = "ButtonStampa"
        Me.ButtonStampa.Size = New System.Drawing.Size(80, 23)
        Me.ButtonStampa.TabIndex = 4
        Me.ButtonStampa.Text = "Stampa"
        Me.ButtonStampa.UseVisualStyleBackColor = True
        '
        'ButtonFont
        '
        Me.ButtonFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFont.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonFont.Location = New System.Drawing.Point(412, 511)
        Me.ButtonFont.Name = "ButtonFont"
        Me.ButtonFont.Size = New System.Drawing.Size(80, 23)
        Me.ButtonFont.TabIndex = 5
        Me.ButtonFont.Text = "Font"
        Me.ButtonFont.UseVisualStyleBackColor = True
        '
        'OpenFile
        '
        Me.OpenFile.FileName = "ListaCombinazioni-S.E.txt"
        Me.OpenFile.Filter = "File di testo|*.txt"
        Me.OpenFile.InitialDirectory = "c:"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(718, 546)
        Me.Controls.Add(Me.ButtonFont)
        Me.Controls.Add(Me.ButtonStampa)
        Me.Controls.Add(Me.ButtonCancella)
        Me.Controls.Add(Me.ButtonSalva)
        Me.Controls.Add(Me.ButtonApri)
        Me.Controls.Add(Me.TextBoxNotes)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.Text = "Appunti"
        Me.ToolTipInfo.SetToolTip(Me, "Puoi prendere appunti e salvarli.")
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxNotes As System.Windows.Forms.TextBox
    Friend WithEvents ButtonApri As System.Windows.Forms.Button
    Friend WithEvents ButtonSalva As System.Windows.Forms.Button
    Friend WithEvents ButtonCancella As System.Windows.Forms.Button
    Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ButtonStampa As System.Windows.Forms.Button
    Friend WithEvents ButtonFont As System.Windows.Forms.Button
    Friend WithEvents OpenFile As System.Windows.Forms.OpenFileDialog
End Class
