<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.ListBoxN90 = New System.Windows.Forms.ListBox()
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'ListBoxN90
        '
        Me.ListBoxN90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxN90.FormattingEnabled = True
        Me.ListBoxN90.ItemHeight = 15
        Me.ListBoxN90.Location = New System.Drawing.Point(3, 3)
        Me.ListBoxN90.Name = "ListBoxN90"
        Me.ListBoxN90.Size = New System.Drawing.Size(922, 529)
        Me.ListBoxN90.TabIndex = 0
        Me.ToolTipInfo.SetToolTip(Me.ListBoxN90, "Doppio Click per inserire la Data Estrazione corrispondente")
        '
        'ToolTipInfo
        '
        Me.ToolTipInfo.AutoPopDelay = 6000
        Me.ToolTipInfo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ToolTipInfo.InitialDelay = 3000
        Me.ToolTipInfo.IsBalloon = True
        Me.ToolTipInfo.ReshowDelay = 1000
        Me.ToolTipInfo.ToolTipTitle = "Aiuto in Linea"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(927, 544)
        Me.Controls.Add(Me.ListBoxN90)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista delle sortite di ognuno dei 90 numeri"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxN90 As System.Windows.Forms.ListBox
    Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
End Class
