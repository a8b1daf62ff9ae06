<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPPWaehlen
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
        Me.ListBoxPP = New System.Windows.Forms.ListBox
        Me.CmdEnd = New System.Windows.Forms.Button
        Me.CmdPPcopy = New System.Windows.Forms.Button
        Me.CmdPPdel = New System.Windows.Forms.Button
        Me.CmdPPselekt = New System.Windows.Forms.Button
        Me.LblAktPPName = New System.Windows.Forms.Label
        Me.TxtAktPP = New System.Windows.Forms.TextBox
        Me.PBoxTB = New System.Windows.Forms.PictureBox
        Me.LblSelektPP = New System.Windows.Forms.Label
        CType(Me.PBoxTB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBoxPP
        '
        Me.ListBoxPP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ListBoxPP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxPP.FormattingEnabled = True
        Me.ListBoxPP.ItemHeight = 20
        Me.ListBoxPP.Location = New System.Drawing.Point(20, 20)
        Me.ListBoxPP.Name = "ListBoxPP"
        Me.ListBoxPP.Size = New System.Drawing.Size(571, 584)
        Me.ListBoxPP.Sorted = True
        Me.ListBoxPP.TabIndex = 0
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEnd.Location = New System.Drawing.Point(830, 655)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(174, 49)
        Me.CmdEnd.TabIndex = 13
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'CmdPPcopy
        '
        Me.CmdPPcopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPPcopy.Location = New System.Drawing.Point(830, 512)
        Me.CmdPPcopy.Name = "CmdPPcopy"
        Me.CmdPPcopy.Size = New System.Drawing.Size(174, 49)
        Me.CmdPPcopy.TabIndex = 14
        Me.CmdPPcopy.Text = "Prüfplan kopieren"
        Me.CmdPPcopy.UseVisualStyleBackColor = True
        '
        'CmdPPdel
        '
        Me.CmdPPdel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPPdel.Location = New System.Drawing.Point(830, 579)
        Me.CmdPPdel.Name = "CmdPPdel"
        Me.CmdPPdel.Size = New System.Drawing.Size(174, 49)
        Me.CmdPPdel.TabIndex = 15
        Me.CmdPPdel.Text = "Prüfplan löschen"
        Me.CmdPPdel.UseVisualStyleBackColor = True
        '
        'CmdPPselekt
        '
        Me.CmdPPselekt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPPselekt.Location = New System.Drawing.Point(830, 443)
        Me.CmdPPselekt.Name = "CmdPPselekt"
        Me.CmdPPselekt.Size = New System.Drawing.Size(174, 49)
        Me.CmdPPselekt.TabIndex = 17
        Me.CmdPPselekt.Text = "Prüfplan auswählen"
        Me.CmdPPselekt.UseVisualStyleBackColor = True
        '
        'LblAktPPName
        '
        Me.LblAktPPName.AutoSize = True
        Me.LblAktPPName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAktPPName.Location = New System.Drawing.Point(16, 616)
        Me.LblAktPPName.Name = "LblAktPPName"
        Me.LblAktPPName.Size = New System.Drawing.Size(150, 20)
        Me.LblAktPPName.TabIndex = 18
        Me.LblAktPPName.Text = "aktueller Prüfplan"
        Me.LblAktPPName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtAktPP
        '
        Me.TxtAktPP.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAktPP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAktPP.Location = New System.Drawing.Point(21, 639)
        Me.TxtAktPP.Name = "TxtAktPP"
        Me.TxtAktPP.Size = New System.Drawing.Size(570, 26)
        Me.TxtAktPP.TabIndex = 19
        '
        'PBoxTB
        '
        Me.PBoxTB.Location = New System.Drawing.Point(639, 20)
        Me.PBoxTB.Name = "PBoxTB"
        Me.PBoxTB.Size = New System.Drawing.Size(364, 180)
        Me.PBoxTB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBoxTB.TabIndex = 20
        Me.PBoxTB.TabStop = False
        '
        'LblSelektPP
        '
        Me.LblSelektPP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSelektPP.Location = New System.Drawing.Point(641, 209)
        Me.LblSelektPP.Name = "LblSelektPP"
        Me.LblSelektPP.Size = New System.Drawing.Size(361, 35)
        Me.LblSelektPP.TabIndex = 21
        '
        'FormPPWaehlen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdEnd
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblSelektPP)
        Me.Controls.Add(Me.PBoxTB)
        Me.Controls.Add(Me.TxtAktPP)
        Me.Controls.Add(Me.LblAktPPName)
        Me.Controls.Add(Me.CmdPPselekt)
        Me.Controls.Add(Me.CmdPPdel)
        Me.Controls.Add(Me.CmdPPcopy)
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.ListBoxPP)
        Me.Name = "FormPPWaehlen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Prüfplanverwaltung"
        CType(Me.PBoxTB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBoxPP As System.Windows.Forms.ListBox
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
    Friend WithEvents CmdPPcopy As System.Windows.Forms.Button
    Friend WithEvents CmdPPdel As System.Windows.Forms.Button
    Friend WithEvents CmdPPselekt As System.Windows.Forms.Button
    Friend WithEvents LblAktPPName As System.Windows.Forms.Label
    Friend WithEvents TxtAktPP As System.Windows.Forms.TextBox
    Friend WithEvents PBoxTB As System.Windows.Forms.PictureBox
    Friend WithEvents LblSelektPP As System.Windows.Forms.Label
End Class
