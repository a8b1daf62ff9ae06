<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDruckerWaehlen
     Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
      Friend WithEvents ComboBoxPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonLandscape As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPortrait As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents chkPrintToFile As System.Windows.Forms.CheckBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ComboBoxPrinter = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButtonLandscape = New System.Windows.Forms.RadioButton
        Me.RadioButtonPortrait = New System.Windows.Forms.RadioButton
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.chkPrintToFile = New System.Windows.Forms.CheckBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBoxPrinter
        '
        Me.ComboBoxPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrinter.Location = New System.Drawing.Point(11, 42)
        Me.ComboBoxPrinter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxPrinter.Name = "ComboBoxPrinter"
        Me.ComboBoxPrinter.Size = New System.Drawing.Size(414, 28)
        Me.ComboBoxPrinter.Sorted = True
        Me.ComboBoxPrinter.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(189, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Drucker auswählen"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButtonLandscape)
        Me.GroupBox1.Controls.Add(Me.RadioButtonPortrait)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 126)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(189, 115)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Seitenformat"
        Me.GroupBox1.Visible = False
        '
        'RadioButtonLandscape
        '
        Me.RadioButtonLandscape.Location = New System.Drawing.Point(10, 71)
        Me.RadioButtonLandscape.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioButtonLandscape.Name = "RadioButtonLandscape"
        Me.RadioButtonLandscape.Size = New System.Drawing.Size(167, 32)
        Me.RadioButtonLandscape.TabIndex = 6
        Me.RadioButtonLandscape.Text = "Querformat"
        '
        'RadioButtonPortrait
        '
        Me.RadioButtonPortrait.Location = New System.Drawing.Point(10, 29)
        Me.RadioButtonPortrait.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioButtonPortrait.Name = "RadioButtonPortrait"
        Me.RadioButtonPortrait.Size = New System.Drawing.Size(169, 32)
        Me.RadioButtonPortrait.TabIndex = 5
        Me.RadioButtonPortrait.Text = "Hochformat"
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(273, 149)
        Me.ButtonOK.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(156, 42)
        Me.ButtonOK.TabIndex = 9
        Me.ButtonOK.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(273, 201)
        Me.ButtonCancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(156, 41)
        Me.ButtonCancel.TabIndex = 10
        Me.ButtonCancel.Text = "Abbrechen"
        '
        'chkPrintToFile
        '
        Me.chkPrintToFile.AutoSize = True
        Me.chkPrintToFile.Location = New System.Drawing.Point(11, 85)
        Me.chkPrintToFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkPrintToFile.Name = "chkPrintToFile"
        Me.chkPrintToFile.Size = New System.Drawing.Size(161, 24)
        Me.chkPrintToFile.TabIndex = 11
        Me.chkPrintToFile.Text = "In Datei drucken"
        Me.chkPrintToFile.UseVisualStyleBackColor = True
        '
        'FormDruckerWaehlen
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(441, 255)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkPrintToFile)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxPrinter)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FormDruckerWaehlen"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dokument drucken"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
