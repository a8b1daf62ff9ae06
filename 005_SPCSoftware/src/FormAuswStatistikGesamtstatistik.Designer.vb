<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAuswStatistikGesamtstatistik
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
        Dim ColMNrStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ColGesamtStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ColGutStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ColGutProzStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ColAusschussStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ColAusschussProzStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ColNacharbeitStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ColNachProzStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ColcpStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ColcpkStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ColcmStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ColcmkStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.CmdSortKrit = New System.Windows.Forms.Button
        Me.CmdEnd = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DataGridViewGS = New System.Windows.Forms.DataGridView
        Me.ColMNr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColBenennung = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColGesamt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColGut = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColGutProz = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColAusschuss = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColAusschussProz = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColNacharbeit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColNachProz = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Colcp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Colcpk = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Colcm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Colcmk = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridViewGS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdSortKrit
        '
        Me.CmdSortKrit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSortKrit.Location = New System.Drawing.Point(700, 655)
        Me.CmdSortKrit.Name = "CmdSortKrit"
        Me.CmdSortKrit.Size = New System.Drawing.Size(149, 48)
        Me.CmdSortKrit.TabIndex = 1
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
        Me.CmdEnd.TabIndex = 2
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataGridViewGS)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(992, 632)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Gesamtstatistik"
        '
        'DataGridViewGS
        '
        Me.DataGridViewGS.AllowUserToAddRows = False
        Me.DataGridViewGS.AllowUserToDeleteRows = False
        Me.DataGridViewGS.AllowUserToResizeRows = False
        Me.DataGridViewGS.BackgroundColor = System.Drawing.SystemColors.HighlightText
        Me.DataGridViewGS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewGS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColMNr, Me.ColBenennung, Me.ColGesamt, Me.ColGut, Me.ColGutProz, Me.ColAusschuss, Me.ColAusschussProz, Me.ColNacharbeit, Me.ColNachProz, Me.Colcp, Me.Colcpk, Me.Colcm, Me.Colcmk})
        Me.DataGridViewGS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewGS.Location = New System.Drawing.Point(3, 18)
        Me.DataGridViewGS.Name = "DataGridViewGS"
        Me.DataGridViewGS.ReadOnly = True
        Me.DataGridViewGS.RowHeadersVisible = False
        Me.DataGridViewGS.Size = New System.Drawing.Size(986, 611)
        Me.DataGridViewGS.TabIndex = 0
        '
        'ColMNr
        '
        ColMNrStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColMNr.DefaultCellStyle = ColMNrStyle
        Me.ColMNr.HeaderText = "M"
        Me.ColMNr.Name = "ColMNr"
        Me.ColMNr.ReadOnly = True
        Me.ColMNr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColMNr.Width = 40
        '
        'ColBenennung
        '
        Me.ColBenennung.HeaderText = "Benennung"
        Me.ColBenennung.Name = "ColBenennung"
        Me.ColBenennung.ReadOnly = True
        Me.ColBenennung.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColBenennung.Width = 190
        '
        'ColGesamt
        '
        ColGesamtStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColGesamt.DefaultCellStyle = ColGesamtStyle
        Me.ColGesamt.HeaderText = "Gesamt"
        Me.ColGesamt.Name = "ColGesamt"
        Me.ColGesamt.ReadOnly = True
        Me.ColGesamt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColGesamt.Width = 70
        '
        'ColGut
        '
        ColGutStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColGut.DefaultCellStyle = ColGutStyle
        Me.ColGut.HeaderText = "Gut"
        Me.ColGut.Name = "ColGut"
        Me.ColGut.ReadOnly = True
        Me.ColGut.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColGut.Width = 60
        '
        'ColGutProz
        '
        ColGutProzStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColGutProz.DefaultCellStyle = ColGutProzStyle
        Me.ColGutProz.HeaderText = "%"
        Me.ColGutProz.Name = "ColGutProz"
        Me.ColGutProz.ReadOnly = True
        Me.ColGutProz.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColGutProz.Width = 65
        '
        'ColAusschuss
        '
        ColAusschussStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColAusschuss.DefaultCellStyle = ColAusschussStyle
        Me.ColAusschuss.HeaderText = "Ausschuß"
        Me.ColAusschuss.Name = "ColAusschuss"
        Me.ColAusschuss.ReadOnly = True
        Me.ColAusschuss.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColAusschuss.Width = 75
        '
        'ColAusschussProz
        '
        ColAusschussProzStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColAusschussProz.DefaultCellStyle = ColAusschussProzStyle
        Me.ColAusschussProz.HeaderText = "%"
        Me.ColAusschussProz.Name = "ColAusschussProz"
        Me.ColAusschussProz.ReadOnly = True
        Me.ColAusschussProz.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColAusschussProz.Width = 65
        '
        'ColNacharbeit
        '
        ColNacharbeitStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColNacharbeit.DefaultCellStyle = ColNacharbeitStyle
        Me.ColNacharbeit.HeaderText = "Nacharbeit"
        Me.ColNacharbeit.Name = "ColNacharbeit"
        Me.ColNacharbeit.ReadOnly = True
        Me.ColNacharbeit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColNacharbeit.Width = 80
        '
        'ColNachProz
        '
        ColNachProzStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColNachProz.DefaultCellStyle = ColNachProzStyle
        Me.ColNachProz.HeaderText = "%"
        Me.ColNachProz.Name = "ColNachProz"
        Me.ColNachProz.ReadOnly = True
        Me.ColNachProz.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColNachProz.Width = 65
        '
        'Colcp
        '
        ColcpStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Colcp.DefaultCellStyle = ColcpStyle
        Me.Colcp.HeaderText = "cp"
        Me.Colcp.Name = "Colcp"
        Me.Colcp.ReadOnly = True
        Me.Colcp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Colcp.Width = 65
        '
        'Colcpk
        '
        ColcpkStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Colcpk.DefaultCellStyle = ColcpkStyle
        Me.Colcpk.HeaderText = "cpk"
        Me.Colcpk.Name = "Colcpk"
        Me.Colcpk.ReadOnly = True
        Me.Colcpk.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Colcpk.Width = 65
        '
        'Colcm
        '
        ColcmStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Colcm.DefaultCellStyle = ColcmStyle
        Me.Colcm.HeaderText = "cm"
        Me.Colcm.Name = "Colcm"
        Me.Colcm.ReadOnly = True
        Me.Colcm.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Colcm.Width = 65
        '
        'Colcmk
        '
        ColcmkStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Colcmk.DefaultCellStyle = ColcmkStyle
        Me.Colcmk.HeaderText = "cmk"
        Me.Colcmk.Name = "Colcmk"
        Me.Colcmk.ReadOnly = True
        Me.Colcmk.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Colcmk.Width = 65
        '
        'FormAuswStatistikGesamtstatistik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 716)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CmdSortKrit)
        Me.Controls.Add(Me.CmdEnd)
        Me.Name = "FormAuswStatistikGesamtstatistik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gesamtstatistik"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridViewGS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdSortKrit As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewGS As System.Windows.Forms.DataGridView
    Friend WithEvents ColMNr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColBenennung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColGesamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColGut As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColGutProz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAusschuss As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAusschussProz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNacharbeit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNachProz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Colcp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Colcpk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Colcm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Colcmk As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
