<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAuswKriterien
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
        Me.ComboBoxPruefer = New System.Windows.Forms.ComboBox()
        Me.LblPName = New System.Windows.Forms.Label()
        Me.LblZeitVon = New System.Windows.Forms.Label()
        Me.LblzeitBis = New System.Windows.Forms.Label()
        Me.DateTimePickerVom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerBis = New System.Windows.Forms.DateTimePicker()
        Me.LblAuftrag = New System.Windows.Forms.Label()
        Me.ComboBoxAuftrag = New System.Windows.Forms.ComboBox()
        Me.LblAuswahlKrit = New System.Windows.Forms.Label()
        Me.CmdUebernahme = New System.Windows.Forms.Button()
        Me.DateTimePickerBisTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerVomTime = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        'ComboBoxPruefer
        '
        Me.ComboBoxPruefer.FormattingEnabled = True
        Me.ComboBoxPruefer.Location = New System.Drawing.Point(216, 78)
        Me.ComboBoxPruefer.Margin = New System.Windows.Forms.Padding(5)
        Me.ComboBoxPruefer.Name = "ComboBoxPruefer"
        Me.ComboBoxPruefer.Size = New System.Drawing.Size(256, 28)
        Me.ComboBoxPruefer.Sorted = True
        Me.ComboBoxPruefer.TabIndex = 0
        '
        'LblPName
        '
        Me.LblPName.AutoSize = True
        Me.LblPName.Location = New System.Drawing.Point(15, 78)
        Me.LblPName.Name = "LblPName"
        Me.LblPName.Size = New System.Drawing.Size(102, 20)
        Me.LblPName.TabIndex = 1
        Me.LblPName.Text = "Prüfername"
        '
        'LblZeitVon
        '
        Me.LblZeitVon.AutoSize = True
        Me.LblZeitVon.Location = New System.Drawing.Point(15, 118)
        Me.LblZeitVon.Name = "LblZeitVon"
        Me.LblZeitVon.Size = New System.Drawing.Size(117, 20)
        Me.LblZeitVon.TabIndex = 2
        Me.LblZeitVon.Text = "Zeitraum vom"
        '
        'LblzeitBis
        '
        Me.LblzeitBis.AutoSize = True
        Me.LblzeitBis.Location = New System.Drawing.Point(15, 147)
        Me.LblzeitBis.Name = "LblzeitBis"
        Me.LblzeitBis.Size = New System.Drawing.Size(108, 20)
        Me.LblzeitBis.TabIndex = 4
        Me.LblzeitBis.Text = "Zeitraum bis"
        '
        'DateTimePickerVom
        '
        Me.DateTimePickerVom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerVom.Location = New System.Drawing.Point(216, 118)
        Me.DateTimePickerVom.Name = "DateTimePickerVom"
        Me.DateTimePickerVom.Size = New System.Drawing.Size(128, 26)
        Me.DateTimePickerVom.TabIndex = 6
        '
        'DateTimePickerBis
        '
        Me.DateTimePickerBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerBis.Location = New System.Drawing.Point(216, 147)
        Me.DateTimePickerBis.Name = "DateTimePickerBis"
        Me.DateTimePickerBis.Size = New System.Drawing.Size(128, 26)
        Me.DateTimePickerBis.TabIndex = 7
        '
        'LblAuftrag
        '
        Me.LblAuftrag.AutoSize = True
        Me.LblAuftrag.Location = New System.Drawing.Point(15, 188)
        Me.LblAuftrag.Name = "LblAuftrag"
        Me.LblAuftrag.Size = New System.Drawing.Size(69, 20)
        Me.LblAuftrag.TabIndex = 8
        Me.LblAuftrag.Text = "Auftrag"
        '
        'ComboBoxAuftrag
        '
        Me.ComboBoxAuftrag.FormattingEnabled = True
        Me.ComboBoxAuftrag.Location = New System.Drawing.Point(216, 188)
        Me.ComboBoxAuftrag.Name = "ComboBoxAuftrag"
        Me.ComboBoxAuftrag.Size = New System.Drawing.Size(256, 28)
        Me.ComboBoxAuftrag.Sorted = True
        Me.ComboBoxAuftrag.TabIndex = 9
        '
        'LblAuswahlKrit
        '
        Me.LblAuswahlKrit.AutoSize = True
        Me.LblAuswahlKrit.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAuswahlKrit.Location = New System.Drawing.Point(152, 21)
        Me.LblAuswahlKrit.Name = "LblAuswahlKrit"
        Me.LblAuswahlKrit.Size = New System.Drawing.Size(186, 25)
        Me.LblAuswahlKrit.TabIndex = 10
        Me.LblAuswahlKrit.Text = "Auswahlkriterien"
        Me.LblAuswahlKrit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdUebernahme.Location = New System.Drawing.Point(298, 233)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(174, 49)
        Me.CmdUebernahme.TabIndex = 26
        Me.CmdUebernahme.Text = "Übernehmen"
        Me.CmdUebernahme.UseVisualStyleBackColor = True
        '
        'DateTimePickerBisTime
        '
        Me.DateTimePickerBisTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePickerBisTime.Location = New System.Drawing.Point(374, 147)
        Me.DateTimePickerBisTime.Name = "DateTimePickerBisTime"
        Me.DateTimePickerBisTime.Size = New System.Drawing.Size(98, 26)
        Me.DateTimePickerBisTime.TabIndex = 27
        '
        'DateTimePickerVomTime
        '
        Me.DateTimePickerVomTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePickerVomTime.Location = New System.Drawing.Point(374, 118)
        Me.DateTimePickerVomTime.Name = "DateTimePickerVomTime"
        Me.DateTimePickerVomTime.Size = New System.Drawing.Size(98, 26)
        Me.DateTimePickerVomTime.TabIndex = 28
        '
        'FormAuswKriterien
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 294)
        Me.ControlBox = False
        Me.Controls.Add(Me.DateTimePickerVomTime)
        Me.Controls.Add(Me.DateTimePickerBisTime)
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.LblAuswahlKrit)
        Me.Controls.Add(Me.ComboBoxAuftrag)
        Me.Controls.Add(Me.LblAuftrag)
        Me.Controls.Add(Me.DateTimePickerBis)
        Me.Controls.Add(Me.DateTimePickerVom)
        Me.Controls.Add(Me.LblzeitBis)
        Me.Controls.Add(Me.LblZeitVon)
        Me.Controls.Add(Me.LblPName)
        Me.Controls.Add(Me.ComboBoxPruefer)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FormAuswKriterien"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Auswahlkriterien"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBoxPruefer As System.Windows.Forms.ComboBox
    Friend WithEvents LblPName As System.Windows.Forms.Label
    Friend WithEvents LblZeitVon As System.Windows.Forms.Label
    Friend WithEvents LblzeitBis As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerVom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblAuftrag As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAuftrag As System.Windows.Forms.ComboBox
    Friend WithEvents LblAuswahlKrit As System.Windows.Forms.Label
    Friend WithEvents CmdUebernahme As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerBisTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerVomTime As System.Windows.Forms.DateTimePicker
End Class
