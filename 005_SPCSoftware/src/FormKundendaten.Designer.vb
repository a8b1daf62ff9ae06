<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKundendaten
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
        Me.LblKundenName = New System.Windows.Forms.Label()
        Me.TxtKundenName = New System.Windows.Forms.TextBox()
        Me.LblWerk = New System.Windows.Forms.Label()
        Me.TxtWerk = New System.Windows.Forms.TextBox()
        Me.LblAdresse = New System.Windows.Forms.Label()
        Me.TxtAdresse = New System.Windows.Forms.TextBox()
        Me.LblOrt = New System.Windows.Forms.Label()
        Me.TxtOrt = New System.Windows.Forms.TextBox()
        Me.LblPruefplatz = New System.Windows.Forms.Label()
        Me.TxtPruefplatz = New System.Windows.Forms.TextBox()
        Me.CmdUebernahme = New System.Windows.Forms.Button()
        Me.CmdEnd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblKundenName
        '
        Me.LblKundenName.Location = New System.Drawing.Point(20, 28)
        Me.LblKundenName.Name = "LblKundenName"
        Me.LblKundenName.Size = New System.Drawing.Size(260, 24)
        Me.LblKundenName.TabIndex = 0
        Me.LblKundenName.Text = "Kundenname"
        '
        'TxtKundenName
        '
        Me.TxtKundenName.Location = New System.Drawing.Point(290, 25)
        Me.TxtKundenName.Name = "TxtKundenName"
        Me.TxtKundenName.Size = New System.Drawing.Size(400, 26)
        Me.TxtKundenName.TabIndex = 1
        '
        'LblWerk
        '
        Me.LblWerk.Location = New System.Drawing.Point(20, 68)
        Me.LblWerk.Name = "LblWerk"
        Me.LblWerk.Size = New System.Drawing.Size(260, 24)
        Me.LblWerk.TabIndex = 2
        Me.LblWerk.Text = "Werk"
        '
        'TxtWerk
        '
        Me.TxtWerk.Location = New System.Drawing.Point(290, 65)
        Me.TxtWerk.Name = "TxtWerk"
        Me.TxtWerk.Size = New System.Drawing.Size(400, 26)
        Me.TxtWerk.TabIndex = 3
        '
        'LblAdresse
        '
        Me.LblAdresse.Location = New System.Drawing.Point(20, 108)
        Me.LblAdresse.Name = "LblAdresse"
        Me.LblAdresse.Size = New System.Drawing.Size(260, 24)
        Me.LblAdresse.TabIndex = 4
        Me.LblAdresse.Text = "Adresse"
        '
        'TxtAdresse
        '
        Me.TxtAdresse.Location = New System.Drawing.Point(290, 105)
        Me.TxtAdresse.Name = "TxtAdresse"
        Me.TxtAdresse.Size = New System.Drawing.Size(400, 26)
        Me.TxtAdresse.TabIndex = 5
        '
        'LblOrt
        '
        Me.LblOrt.Location = New System.Drawing.Point(20, 148)
        Me.LblOrt.Name = "LblOrt"
        Me.LblOrt.Size = New System.Drawing.Size(260, 24)
        Me.LblOrt.TabIndex = 6
        Me.LblOrt.Text = "Ort"
        '
        'TxtOrt
        '
        Me.TxtOrt.Location = New System.Drawing.Point(290, 145)
        Me.TxtOrt.Name = "TxtOrt"
        Me.TxtOrt.Size = New System.Drawing.Size(400, 26)
        Me.TxtOrt.TabIndex = 7
        '
        'LblPruefplatz
        '
        Me.LblPruefplatz.Location = New System.Drawing.Point(20, 188)
        Me.LblPruefplatz.Name = "LblPruefplatz"
        Me.LblPruefplatz.Size = New System.Drawing.Size(260, 24)
        Me.LblPruefplatz.TabIndex = 8
        Me.LblPruefplatz.Text = "Prüfplatz"
        '
        'TxtPruefplatz
        '
        Me.TxtPruefplatz.Location = New System.Drawing.Point(290, 185)
        Me.TxtPruefplatz.Name = "TxtPruefplatz"
        Me.TxtPruefplatz.Size = New System.Drawing.Size(400, 26)
        Me.TxtPruefplatz.TabIndex = 9
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Location = New System.Drawing.Point(310, 235)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(180, 49)
        Me.CmdUebernahme.TabIndex = 10
        Me.CmdUebernahme.Text = "Übernehmen"
        Me.CmdUebernahme.UseVisualStyleBackColor = True
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Location = New System.Drawing.Point(510, 235)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(180, 49)
        Me.CmdEnd.TabIndex = 11
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'FormKundendaten
        '
        Me.AcceptButton = Me.CmdUebernahme
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdEnd
        Me.ClientSize = New System.Drawing.Size(710, 305)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.TxtPruefplatz)
        Me.Controls.Add(Me.LblPruefplatz)
        Me.Controls.Add(Me.TxtOrt)
        Me.Controls.Add(Me.LblOrt)
        Me.Controls.Add(Me.TxtAdresse)
        Me.Controls.Add(Me.LblAdresse)
        Me.Controls.Add(Me.TxtWerk)
        Me.Controls.Add(Me.LblWerk)
        Me.Controls.Add(Me.TxtKundenName)
        Me.Controls.Add(Me.LblKundenName)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FormKundendaten"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kundendaten"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblKundenName As System.Windows.Forms.Label
    Friend WithEvents TxtKundenName As System.Windows.Forms.TextBox
    Friend WithEvents LblWerk As System.Windows.Forms.Label
    Friend WithEvents TxtWerk As System.Windows.Forms.TextBox
    Friend WithEvents LblAdresse As System.Windows.Forms.Label
    Friend WithEvents TxtAdresse As System.Windows.Forms.TextBox
    Friend WithEvents LblOrt As System.Windows.Forms.Label
    Friend WithEvents TxtOrt As System.Windows.Forms.TextBox
    Friend WithEvents LblPruefplatz As System.Windows.Forms.Label
    Friend WithEvents TxtPruefplatz As System.Windows.Forms.TextBox
    Friend WithEvents CmdUebernahme As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
End Class
