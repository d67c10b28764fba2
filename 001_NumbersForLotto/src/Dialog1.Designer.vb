<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Rbtn_Bari = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Cagliari = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Firenze = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Genova = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Milano = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Napoli = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Palermo = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Roma = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Torino = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Venezia = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Nazionale = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 274)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Annulla"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Rbtn_Nazionale)
        Me.Panel1.Controls.Add(Me.Rbtn_Venezia)
        Me.Panel1.Controls.Add(Me.Rbtn_Torino)
        Me.Panel1.Controls.Add(Me.Rbtn_Roma)
        Me.Panel1.Controls.Add(Me.Rbtn_Palermo)
        Me.Panel1.Controls.Add(Me.Rbtn_Napoli)
        Me.Panel1.Controls.Add(Me.Rbtn_Milano)
        Me.Panel1.Controls.Add(Me.Rbtn_Genova)
        Me.Panel1.Controls.Add(Me.Rbtn_Firenze)
        Me.Panel1.Controls.Add(Me.Rbtn_Cagliari)
        Me.Panel1.Controls.Add(Me.Rbtn_Bari)
        Me.Panel1.Location = New System.Drawing.Point(1, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(270, 308)
        Me.Panel1.TabIndex = 1
        '
        'Rbtn_Bari
        '
        Me.Rbtn_Bari.AutoSize = True
        Me.Rbtn_Bari.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Bari.Location = New System.Drawing.Point(12, 10)
        Me.Rbtn_Bari.Name = "Rbtn_Bari"
        Me.Rbtn_Bari.Size = New System.Drawing.Size(54, 20)
        Me.Rbtn_Bari.TabIndex = 0
        Me.Rbtn_Bari.TabStop = True
        Me.Rbtn_Bari.Text = "Bari"
        Me.Rbtn_Bari.UseVisualStyleBackColor = True
        '
        'Rbtn_Cagliari
        '
        Me.Rbtn_Cagliari.AutoSize = True
        Me.Rbtn_Cagliari.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Cagliari.Location = New System.Drawing.Point(12, 36)
        Me.Rbtn_Cagliari.Name = "Rbtn_Cagliari"
        Me.Rbtn_Cagliari.Size = New System.Drawing.Size(80, 20)
        Me.Rbtn_Cagliari.TabIndex = 1
        Me.Rbtn_Cagliari.TabStop = True
        Me.Rbtn_Cagliari.Text = "Cagliari"
        Me.Rbtn_Cagliari.UseVisualStyleBackColor = True
        '
        'Rbtn_Firenze
        '
        Me.Rbtn_Firenze.AutoSize = True
        Me.Rbtn_Firenze.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Firenze.Location = New System.Drawing.Point(12, 62)
        Me.Rbtn_Firenze.Name = "Rbtn_Firenze"
        Me.Rbtn_Firenze.Size = New System.Drawing.Size(77, 20)
        Me.Rbtn_Firenze.TabIndex = 2
        Me.Rbtn_Firenze.TabStop = True
        Me.Rbtn_Firenze.Text = "Firenze"
        Me.Rbtn_Firenze.UseVisualStyleBackColor = True
        '
        'Rbtn_Genova
        '
        Me.Rbtn_Genova.AutoSize = True
        Me.Rbtn_Genova.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Genova.Location = New System.Drawing.Point(12, 88)
        Me.Rbtn_Genova.Name = "Rbtn_Genova"
        Me.Rbtn_Genova.Size = New System.Drawing.Size(80, 20)
        Me.Rbtn_Genova.TabIndex = 3
        Me.Rbtn_Genova.TabStop = True
        Me.Rbtn_Genova.Text = "Genova"
        Me.Rbtn_Genova.UseVisualStyleBackColor = True
        '
        'Rbtn_Milano
        '
        Me.Rbtn_Milano.AutoSize = True
        Me.Rbtn_Milano.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Milano.Location = New System.Drawing.Point(12, 114)
        Me.Rbtn_Milano.Name = "Rbtn_Milano"
        Me.Rbtn_Milano.Size = New System.Drawing.Size(72, 20)
        Me.Rbtn_Milano.TabIndex = 4
        Me.Rbtn_Milano.TabStop = True
        Me.Rbtn_Milano.Text = "Milano"
        Me.Rbtn_Milano.UseVisualStyleBackColor = True
        '
        'Rbtn_Napoli
        '
        Me.Rbtn_Napoli.AutoSize = True
        Me.Rbtn_Napoli.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Napoli.Location = New System.Drawing.Point(12, 140)
        Me.Rbtn_Napoli.Name = "Rbtn_Napoli"
        Me.Rbtn_Napoli.Size = New System.Drawing.Size(72, 20)
        Me.Rbtn_Napoli.TabIndex = 5
        Me.Rbtn_Napoli.TabStop = True
        Me.Rbtn_Napoli.Text = "Napoli"
        Me.Rbtn_Napoli.UseVisualStyleBackColor = True
        '
        'Rbtn_Palermo
        '
        Me.Rbtn_Palermo.AutoSize = True
        Me.Rbtn_Palermo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Palermo.Location = New System.Drawing.Point(12, 166)
        Me.Rbtn_Palermo.Name = "Rbtn_Palermo"
        Me.Rbtn_Palermo.Size = New System.Drawing.Size(84, 20)
        Me.Rbtn_Palermo.TabIndex = 6
        Me.Rbtn_Palermo.TabStop = True
        Me.Rbtn_Palermo.Text = "Palermo"
        Me.Rbtn_Palermo.UseVisualStyleBackColor = True
        '
        'Rbtn_Roma
        '
        Me.Rbtn_Roma.AutoSize = True
        Me.Rbtn_Roma.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Roma.Location = New System.Drawing.Point(12, 192)
        Me.Rbtn_Roma.Name = "Rbtn_Roma"
        Me.Rbtn_Roma.Size = New System.Drawing.Size(67, 20)
        Me.Rbtn_Roma.TabIndex = 7
        Me.Rbtn_Roma.TabStop = True
        Me.Rbtn_Roma.Text = "Roma"
        Me.Rbtn_Roma.UseVisualStyleBackColor = True
        '
        'Rbtn_Torino
        '
        Me.Rbtn_Torino.AutoSize = True
        Me.Rbtn_Torino.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Torino.Location = New System.Drawing.Point(12, 218)
        Me.Rbtn_Torino.Name = "Rbtn_Torino"
        Me.Rbtn_Torino.Size = New System.Drawing.Size(71, 20)
        Me.Rbtn_Torino.TabIndex = 8
        Me.Rbtn_Torino.TabStop = True
        Me.Rbtn_Torino.Text = "Torino"
        Me.Rbtn_Torino.UseVisualStyleBackColor = True
        '
        'Rbtn_Venezia
        '
        Me.Rbtn_Venezia.AutoSize = True
        Me.Rbtn_Venezia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Venezia.Location = New System.Drawing.Point(12, 244)
        Me.Rbtn_Venezia.Name = "Rbtn_Venezia"
        Me.Rbtn_Venezia.Size = New System.Drawing.Size(82, 20)
        Me.Rbtn_Venezia.TabIndex = 9
        Me.Rbtn_Venezia.TabStop = True
        Me.Rbtn_Venezia.Text = "Venezia"
        Me.Rbtn_Venezia.UseVisualStyleBackColor = True
        '
        'Rbtn_Nazionale
        '
        Me.Rbtn_Nazionale.AutoSize = True
        Me.Rbtn_Nazionale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Nazionale.Location = New System.Drawing.Point(12, 270)
        Me.Rbtn_Nazionale.Name = "Rbtn_Nazionale"
        Me.Rbtn_Nazionale.Size = New System.Drawing.Size(96, 20)
        Me.Rbtn_Nazionale.TabIndex = 10
        Me.Rbtn_Nazionale.TabStop = True
        Me.Rbtn_Nazionale.Text = "Nazionale"
        Me.Rbtn_Nazionale.UseVisualStyleBackColor = True
        '
        'Dialog1
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 315)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "  Immissione nome della Ruota"
        Me.ToolTip1.SetToolTip(Me, " Quì puoi immettere il nome della Ruota")
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Rbtn_Nazionale As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_Venezia As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_Torino As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_Roma As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_Palermo As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_Napoli As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_Milano As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_Genova As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_Firenze As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_Cagliari As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_Bari As System.Windows.Forms.RadioButton

End Class
