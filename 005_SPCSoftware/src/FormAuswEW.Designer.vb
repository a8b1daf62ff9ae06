<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAuswEW
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ColIstwertStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.CmdSortKrit = New System.Windows.Forms.Button
        Me.CmdEnd = New System.Windows.Forms.Button
        Me.CmdMinus = New System.Windows.Forms.Button
        Me.CmdPlus = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LblGesamtWert = New System.Windows.Forms.Label
        Me.LblUTWert = New System.Windows.Forms.Label
        Me.LblNennmassWert = New System.Windows.Forms.Label
        Me.LblOTWert = New System.Windows.Forms.Label
        Me.LblGesamt = New System.Windows.Forms.Label
        Me.LblUT = New System.Windows.Forms.Label
        Me.LblNennmass = New System.Windows.Forms.Label
        Me.LblOT = New System.Windows.Forms.Label
        Me.LblMerkBenenn = New System.Windows.Forms.Label
        Me.LblMerkNr = New System.Windows.Forms.Label
        Me.PicAuswEW = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DataGridViewEW = New System.Windows.Forms.DataGridView
        Me.ColDatum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColZeit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColIstwert = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColAuftrag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColPruefer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.DruckenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.GroupBox2.SuspendLayout()
        CType(Me.PicAuswEW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridViewEW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdSortKrit
        '
        Me.CmdSortKrit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSortKrit.Location = New System.Drawing.Point(700, 655)
        Me.CmdSortKrit.Name = "CmdSortKrit"
        Me.CmdSortKrit.Size = New System.Drawing.Size(149, 48)
        Me.CmdSortKrit.TabIndex = 43
        Me.CmdSortKrit.Text = "Sortierkriterium wählen"
        Me.CmdSortKrit.UseVisualStyleBackColor = True
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEnd.Location = New System.Drawing.Point(855, 655)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(149, 48)
        Me.CmdEnd.TabIndex = 42
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'CmdMinus
        '
        Me.CmdMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdMinus.Location = New System.Drawing.Point(123, 655)
        Me.CmdMinus.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdMinus.Name = "CmdMinus"
        Me.CmdMinus.Size = New System.Drawing.Size(91, 48)
        Me.CmdMinus.TabIndex = 41
        Me.CmdMinus.Text = "-"
        Me.CmdMinus.UseVisualStyleBackColor = True
        '
        'CmdPlus
        '
        Me.CmdPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPlus.Location = New System.Drawing.Point(22, 655)
        Me.CmdPlus.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdPlus.Name = "CmdPlus"
        Me.CmdPlus.Size = New System.Drawing.Size(91, 48)
        Me.CmdPlus.TabIndex = 40
        Me.CmdPlus.Text = "+"
        Me.CmdPlus.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblGesamtWert)
        Me.GroupBox2.Controls.Add(Me.LblUTWert)
        Me.GroupBox2.Controls.Add(Me.LblNennmassWert)
        Me.GroupBox2.Controls.Add(Me.LblOTWert)
        Me.GroupBox2.Controls.Add(Me.LblGesamt)
        Me.GroupBox2.Controls.Add(Me.LblUT)
        Me.GroupBox2.Controls.Add(Me.LblNennmass)
        Me.GroupBox2.Controls.Add(Me.LblOT)
        Me.GroupBox2.Controls.Add(Me.LblMerkBenenn)
        Me.GroupBox2.Controls.Add(Me.LblMerkNr)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(740, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(264, 300)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Merkmalsdaten"
        '
        'LblGesamtWert
        '
        Me.LblGesamtWert.Location = New System.Drawing.Point(153, 160)
        Me.LblGesamtWert.Name = "LblGesamtWert"
        Me.LblGesamtWert.Size = New System.Drawing.Size(105, 22)
        Me.LblGesamtWert.TabIndex = 9
        Me.LblGesamtWert.Text = "0"
        Me.LblGesamtWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblUTWert
        '
        Me.LblUTWert.Location = New System.Drawing.Point(153, 127)
        Me.LblUTWert.Name = "LblUTWert"
        Me.LblUTWert.Size = New System.Drawing.Size(105, 22)
        Me.LblUTWert.TabIndex = 8
        Me.LblUTWert.Text = "1"
        Me.LblUTWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblNennmassWert
        '
        Me.LblNennmassWert.Location = New System.Drawing.Point(153, 105)
        Me.LblNennmassWert.Name = "LblNennmassWert"
        Me.LblNennmassWert.Size = New System.Drawing.Size(105, 22)
        Me.LblNennmassWert.TabIndex = 7
        Me.LblNennmassWert.Text = "1"
        Me.LblNennmassWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblOTWert
        '
        Me.LblOTWert.Location = New System.Drawing.Point(153, 83)
        Me.LblOTWert.Name = "LblOTWert"
        Me.LblOTWert.Size = New System.Drawing.Size(105, 22)
        Me.LblOTWert.TabIndex = 6
        Me.LblOTWert.Text = "1"
        Me.LblOTWert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblGesamt
        '
        Me.LblGesamt.Location = New System.Drawing.Point(12, 160)
        Me.LblGesamt.Name = "LblGesamt"
        Me.LblGesamt.Size = New System.Drawing.Size(135, 22)
        Me.LblGesamt.TabIndex = 5
        Me.LblGesamt.Text = "Gesamt"
        '
        'LblUT
        '
        Me.LblUT.Location = New System.Drawing.Point(12, 127)
        Me.LblUT.Name = "LblUT"
        Me.LblUT.Size = New System.Drawing.Size(135, 22)
        Me.LblUT.TabIndex = 4
        Me.LblUT.Text = "Au"
        '
        'LblNennmass
        '
        Me.LblNennmass.Location = New System.Drawing.Point(12, 105)
        Me.LblNennmass.Name = "LblNennmass"
        Me.LblNennmass.Size = New System.Drawing.Size(135, 22)
        Me.LblNennmass.TabIndex = 3
        Me.LblNennmass.Text = "Nominal"
        '
        'LblOT
        '
        Me.LblOT.Location = New System.Drawing.Point(12, 83)
        Me.LblOT.Name = "LblOT"
        Me.LblOT.Size = New System.Drawing.Size(135, 22)
        Me.LblOT.TabIndex = 2
        Me.LblOT.Text = "Ao"
        '
        'LblMerkBenenn
        '
        Me.LblMerkBenenn.Location = New System.Drawing.Point(12, 49)
        Me.LblMerkBenenn.Name = "LblMerkBenenn"
        Me.LblMerkBenenn.Size = New System.Drawing.Size(246, 22)
        Me.LblMerkBenenn.TabIndex = 1
        Me.LblMerkBenenn.Text = "Benennung"
        '
        'LblMerkNr
        '
        Me.LblMerkNr.Location = New System.Drawing.Point(12, 27)
        Me.LblMerkNr.Name = "LblMerkNr"
        Me.LblMerkNr.Size = New System.Drawing.Size(246, 22)
        Me.LblMerkNr.TabIndex = 0
        Me.LblMerkNr.Text = "Merkmal 1"
        '
        'PicAuswEW
        '
        Me.PicAuswEW.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PicAuswEW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicAuswEW.Location = New System.Drawing.Point(12, 42)
        Me.PicAuswEW.Name = "PicAuswEW"
        Me.PicAuswEW.Size = New System.Drawing.Size(720, 295)
        Me.PicAuswEW.TabIndex = 46
        Me.PicAuswEW.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataGridViewEW)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 343)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(992, 301)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Einzelwerte"
        '
        'DataGridViewEW
        '
        Me.DataGridViewEW.AllowUserToAddRows = False
        Me.DataGridViewEW.AllowUserToDeleteRows = False
        Me.DataGridViewEW.AllowUserToResizeRows = False
        Me.DataGridViewEW.BackgroundColor = System.Drawing.SystemColors.HighlightText
        Me.DataGridViewEW.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewEW.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColDatum, Me.ColZeit, Me.ColIstwert, Me.ColStatus, Me.ColAuftrag, Me.ColPruefer})
        Me.DataGridViewEW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewEW.Location = New System.Drawing.Point(3, 18)
        Me.DataGridViewEW.Name = "DataGridViewEW"
        Me.DataGridViewEW.ReadOnly = True
        Me.DataGridViewEW.RowHeadersVisible = False
        Me.DataGridViewEW.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridViewEW.Size = New System.Drawing.Size(986, 280)
        Me.DataGridViewEW.TabIndex = 0
        '
        'ColDatum
        '
        Me.ColDatum.HeaderText = "Datum"
        Me.ColDatum.Name = "ColDatum"
        Me.ColDatum.ReadOnly = True
        Me.ColDatum.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColDatum.Width = 130
        '
        'ColZeit
        '
        Me.ColZeit.HeaderText = "Zeit"
        Me.ColZeit.Name = "ColZeit"
        Me.ColZeit.ReadOnly = True
        Me.ColZeit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColZeit.Width = 110
        '
        'ColIstwert
        '
        ColIstwertStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColIstwert.DefaultCellStyle = ColIstwertStyle
        Me.ColIstwert.HeaderText = "Istwert"
        Me.ColIstwert.Name = "ColIstwert"
        Me.ColIstwert.ReadOnly = True
        Me.ColIstwert.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColIstwert.Width = 130
        '
        'ColStatus
        '
        Me.ColStatus.HeaderText = "Status"
        Me.ColStatus.Name = "ColStatus"
        Me.ColStatus.ReadOnly = True
        Me.ColStatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColStatus.Width = 150
        '
        'ColAuftrag
        '
        Me.ColAuftrag.HeaderText = "Auftrag"
        Me.ColAuftrag.Name = "ColAuftrag"
        Me.ColAuftrag.ReadOnly = True
        Me.ColAuftrag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColAuftrag.Width = 220
        '
        'ColPruefer
        '
        Me.ColPruefer.HeaderText = "Prüfer"
        Me.ColPruefer.Name = "ColPruefer"
        Me.ColPruefer.ReadOnly = True
        Me.ColPruefer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColPruefer.Width = 220
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckenToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip1.TabIndex = 48
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'DruckenToolStripButton
        '
        Me.DruckenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DruckenToolStripButton.Name = "DruckenToolStripButton"
        Me.DruckenToolStripButton.Size = New System.Drawing.Size(57, 22)
        Me.DruckenToolStripButton.Text = "&Drucken"
        '
        'FormAuswEW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PicAuswEW)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CmdSortKrit)
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.CmdMinus)
        Me.Controls.Add(Me.CmdPlus)
        Me.Name = "FormAuswEW"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Einzelwerte"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PicAuswEW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridViewEW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdSortKrit As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
    Friend WithEvents CmdMinus As System.Windows.Forms.Button
    Friend WithEvents CmdPlus As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblMerkNr As System.Windows.Forms.Label
    Friend WithEvents LblMerkBenenn As System.Windows.Forms.Label
    Friend WithEvents LblOT As System.Windows.Forms.Label
    Friend WithEvents LblNennmass As System.Windows.Forms.Label
    Friend WithEvents LblUT As System.Windows.Forms.Label
    Friend WithEvents LblGesamt As System.Windows.Forms.Label
    Friend WithEvents LblOTWert As System.Windows.Forms.Label
    Friend WithEvents LblNennmassWert As System.Windows.Forms.Label
    Friend WithEvents LblUTWert As System.Windows.Forms.Label
    Friend WithEvents LblGesamtWert As System.Windows.Forms.Label
    Friend WithEvents PicAuswEW As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewEW As System.Windows.Forms.DataGridView
    Friend WithEvents ColDatum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColZeit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIstwert As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAuftrag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPruefer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents DruckenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
