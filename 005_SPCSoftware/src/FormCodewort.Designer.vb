<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCodewort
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
        Me.LblAltesCodewort = New System.Windows.Forms.Label()
        Me.TxtAltesCodewort = New System.Windows.Forms.TextBox()
        Me.LblNeuesCodewort = New System.Windows.Forms.Label()
        Me.TxtNeuesCodewort = New System.Windows.Forms.TextBox()
        Me.LblWiederholung = New System.Windows.Forms.Label()
        Me.TxtWiederholung = New System.Windows.Forms.TextBox()
        Me.CmdUebernahme = New System.Windows.Forms.Button()
        Me.CmdEnd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblAltesCodewort
        '
        Me.LblAltesCodewort.Location = New System.Drawing.Point(20, 25)
        Me.LblAltesCodewort.Name = "LblAltesCodewort"
        Me.LblAltesCodewort.Size = New System.Drawing.Size(290, 24)
        Me.LblAltesCodewort.TabIndex = 0
        Me.LblAltesCodewort.Text = "altes Codewort"
        '
        'TxtAltesCodewort
        '
        Me.TxtAltesCodewort.Location = New System.Drawing.Point(320, 22)
        Me.TxtAltesCodewort.Name = "TxtAltesCodewort"
        Me.TxtAltesCodewort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtAltesCodewort.Size = New System.Drawing.Size(200, 26)
        Me.TxtAltesCodewort.TabIndex = 1
        '
        'LblNeuesCodewort
        '
        Me.LblNeuesCodewort.Location = New System.Drawing.Point(20, 65)
        Me.LblNeuesCodewort.Name = "LblNeuesCodewort"
        Me.LblNeuesCodewort.Size = New System.Drawing.Size(290, 24)
        Me.LblNeuesCodewort.TabIndex = 2
        Me.LblNeuesCodewort.Text = "neues Codewort"
        '
        'TxtNeuesCodewort
        '
        Me.TxtNeuesCodewort.Location = New System.Drawing.Point(320, 62)
        Me.TxtNeuesCodewort.Name = "TxtNeuesCodewort"
        Me.TxtNeuesCodewort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtNeuesCodewort.Size = New System.Drawing.Size(200, 26)
        Me.TxtNeuesCodewort.TabIndex = 3
        '
        'LblWiederholung
        '
        Me.LblWiederholung.Location = New System.Drawing.Point(20, 105)
        Me.LblWiederholung.Name = "LblWiederholung"
        Me.LblWiederholung.Size = New System.Drawing.Size(290, 24)
        Me.LblWiederholung.TabIndex = 4
        Me.LblWiederholung.Text = "Wiederholung Codewort"
        '
        'TxtWiederholung
        '
        Me.TxtWiederholung.Location = New System.Drawing.Point(320, 102)
        Me.TxtWiederholung.Name = "TxtWiederholung"
        Me.TxtWiederholung.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtWiederholung.Size = New System.Drawing.Size(200, 26)
        Me.TxtWiederholung.TabIndex = 5
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Location = New System.Drawing.Point(140, 150)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(180, 49)
        Me.CmdUebernahme.TabIndex = 6
        Me.CmdUebernahme.Text = "Übernehmen"
        Me.CmdUebernahme.UseVisualStyleBackColor = True
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Location = New System.Drawing.Point(340, 150)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(180, 49)
        Me.CmdEnd.TabIndex = 7
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'FormCodewort
        '
        Me.AcceptButton = Me.CmdUebernahme
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdEnd
        Me.ClientSize = New System.Drawing.Size(540, 220)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.TxtWiederholung)
        Me.Controls.Add(Me.LblWiederholung)
        Me.Controls.Add(Me.TxtNeuesCodewort)
        Me.Controls.Add(Me.LblNeuesCodewort)
        Me.Controls.Add(Me.TxtAltesCodewort)
        Me.Controls.Add(Me.LblAltesCodewort)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FormCodewort"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Codewort ändern"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblAltesCodewort As System.Windows.Forms.Label
    Friend WithEvents TxtAltesCodewort As System.Windows.Forms.TextBox
    Friend WithEvents LblNeuesCodewort As System.Windows.Forms.Label
    Friend WithEvents TxtNeuesCodewort As System.Windows.Forms.TextBox
    Friend WithEvents LblWiederholung As System.Windows.Forms.Label
    Friend WithEvents TxtWiederholung As System.Windows.Forms.TextBox
    Friend WithEvents CmdUebernahme As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
End Class
