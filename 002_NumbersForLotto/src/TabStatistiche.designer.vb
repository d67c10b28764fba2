<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabStatistiche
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TabStatistiche))
        Me.ListBoxN90 = New System.Windows.Forms.ListBox()
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.ListViewStat = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'ListBoxN90
        '
        Me.ListBoxN90.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ListBoxN90.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListBoxN90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBoxN90.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ListBoxN90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxN90.FormattingEnabled = True
        Me.ListBoxN90.HorizontalScrollbar = True
        Me.ListBoxN90.ItemHeight = 15
        Me.ListBoxN90.Location = New System.Drawing.Point(2, 18)
        Me.ListBoxN90.Name = "ListBoxN90"
        Me.ListBoxN90.Size = New System.Drawing.Size(867, 542)
        Me.ListBoxN90.TabIndex = 4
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
        'ListViewStat
        '
        Me.ListViewStat.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListViewStat.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListViewStat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewStat.ForeColor = System.Drawing.Color.Blue
        Me.ListViewStat.FullRowSelect = True
        Me.ListViewStat.GridLines = True
        Me.ListViewStat.Location = New System.Drawing.Point(2, 30)
        Me.ListViewStat.Name = "ListViewStat"
        Me.ListViewStat.Size = New System.Drawing.Size(867, 519)
        Me.ListViewStat.TabIndex = 5
        Me.ListViewStat.UseCompatibleStateImageBehavior = False
        Me.ListViewStat.View = System.Windows.Forms.View.Details
        Me.ListViewStat.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Num"
        Me.ColumnHeader1.Width = 55
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "FreqNspia"
        Me.ColumnHeader2.Width = 105
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "SortiteElabo"
        Me.ColumnHeader3.Width = 105
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Ritardi"
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "FreqUlt12estr"
        Me.ColumnHeader5.Width = 105
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Freq100cicli"
        Me.ColumnHeader6.Width = 95
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "FreqUlt2cicli"
        Me.ColumnHeader7.Width = 105
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "IndiceFreq"
        Me.ColumnHeader8.Width = 100
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "IConvenienza"
        Me.ColumnHeader9.Width = 105
        '
        'TabStatistiche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(871, 571)
        Me.Controls.Add(Me.ListViewStat)
        Me.Controls.Add(Me.ListBoxN90)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "TabStatistiche"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista delle sortite di ognuno dei 90 numeri"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxN90 As System.Windows.Forms.ListBox
    Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
    Friend WithEvents ListViewStat As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
End Class
