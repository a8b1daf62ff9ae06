<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAuswahlDiscriptor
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
        Me.LblDiscriptor = New System.Windows.Forms.Label
        Me.LblInterface = New System.Windows.Forms.Label
        Me.LblArtikel = New System.Windows.Forms.Label
        Me.ComboBoxDiscriptor = New System.Windows.Forms.ComboBox
        Me.ComboBoxInterface = New System.Windows.Forms.ComboBox
        Me.ComboBoxArtikel = New System.Windows.Forms.ComboBox
        Me.CmdUebernahme = New System.Windows.Forms.Button
        Me.CmdEnd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblDiscriptor
        '
        Me.LblDiscriptor.AutoSize = True
        Me.LblDiscriptor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDiscriptor.Location = New System.Drawing.Point(12, 29)
        Me.LblDiscriptor.MaximumSize = New System.Drawing.Size(246, 34)
        Me.LblDiscriptor.Name = "LblDiscriptor"
        Me.LblDiscriptor.Size = New System.Drawing.Size(136, 20)
        Me.LblDiscriptor.TabIndex = 0
        Me.LblDiscriptor.Text = "Descriptorname"
        '
        'LblInterface
        '
        Me.LblInterface.AutoSize = True
        Me.LblInterface.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInterface.Location = New System.Drawing.Point(329, 29)
        Me.LblInterface.MaximumSize = New System.Drawing.Size(246, 34)
        Me.LblInterface.Name = "LblInterface"
        Me.LblInterface.Size = New System.Drawing.Size(113, 20)
        Me.LblInterface.TabIndex = 1
        Me.LblInterface.Text = "Bezeichnung"
        '
        'LblArtikel
        '
        Me.LblArtikel.AutoSize = True
        Me.LblArtikel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblArtikel.Location = New System.Drawing.Point(646, 29)
        Me.LblArtikel.MaximumSize = New System.Drawing.Size(246, 34)
        Me.LblArtikel.Name = "LblArtikel"
        Me.LblArtikel.Size = New System.Drawing.Size(124, 20)
        Me.LblArtikel.TabIndex = 2
        Me.LblArtikel.Text = "Artikelnummer"
        '
        'ComboBoxDiscriptor
        '
        Me.ComboBoxDiscriptor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDiscriptor.FormattingEnabled = True
        Me.ComboBoxDiscriptor.Location = New System.Drawing.Point(16, 66)
        Me.ComboBoxDiscriptor.Name = "ComboBoxDiscriptor"
        Me.ComboBoxDiscriptor.Size = New System.Drawing.Size(299, 28)
        Me.ComboBoxDiscriptor.Sorted = True
        Me.ComboBoxDiscriptor.TabIndex = 3
        '
        'ComboBoxInterface
        '
        Me.ComboBoxInterface.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInterface.FormattingEnabled = True
        Me.ComboBoxInterface.Location = New System.Drawing.Point(333, 66)
        Me.ComboBoxInterface.Name = "ComboBoxInterface"
        Me.ComboBoxInterface.Size = New System.Drawing.Size(299, 28)
        Me.ComboBoxInterface.Sorted = True
        Me.ComboBoxInterface.TabIndex = 4
        '
        'ComboBoxArtikel
        '
        Me.ComboBoxArtikel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxArtikel.FormattingEnabled = True
        Me.ComboBoxArtikel.Location = New System.Drawing.Point(650, 66)
        Me.ComboBoxArtikel.Name = "ComboBoxArtikel"
        Me.ComboBoxArtikel.Size = New System.Drawing.Size(299, 28)
        Me.ComboBoxArtikel.Sorted = True
        Me.ComboBoxArtikel.TabIndex = 5
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdUebernahme.Location = New System.Drawing.Point(579, 200)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(174, 49)
        Me.CmdUebernahme.TabIndex = 81
        Me.CmdUebernahme.Text = "Übernehmen"
        Me.CmdUebernahme.UseVisualStyleBackColor = True
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEnd.Location = New System.Drawing.Point(775, 200)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(174, 49)
        Me.CmdEnd.TabIndex = 82
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'FormAuswahlDiscriptor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 273)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.ComboBoxArtikel)
        Me.Controls.Add(Me.ComboBoxInterface)
        Me.Controls.Add(Me.ComboBoxDiscriptor)
        Me.Controls.Add(Me.LblArtikel)
        Me.Controls.Add(Me.LblInterface)
        Me.Controls.Add(Me.LblDiscriptor)
        Me.Name = "FormAuswahlDiscriptor"
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Auswahl Descriptor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblDiscriptor As System.Windows.Forms.Label
    Friend WithEvents LblInterface As System.Windows.Forms.Label
    Friend WithEvents LblArtikel As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDiscriptor As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxInterface As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxArtikel As System.Windows.Forms.ComboBox
    Friend WithEvents CmdUebernahme As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
End Class
