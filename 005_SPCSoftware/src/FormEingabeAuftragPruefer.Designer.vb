<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEingabeAuftragPruefer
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
        Me.LblAuftrag = New System.Windows.Forms.Label()
        Me.TxtAuftrag = New System.Windows.Forms.TextBox()
        Me.LblPruefername = New System.Windows.Forms.Label()
        Me.TxtPruefername = New System.Windows.Forms.TextBox()
        Me.CmdUebernahme = New System.Windows.Forms.Button()
        Me.CmdAbbruch = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblAuftrag
        '
        Me.LblAuftrag.Location = New System.Drawing.Point(20, 28)
        Me.LblAuftrag.Name = "LblAuftrag"
        Me.LblAuftrag.Size = New System.Drawing.Size(250, 24)
        Me.LblAuftrag.TabIndex = 0
        Me.LblAuftrag.Text = "Auftrag"
        '
        'TxtAuftrag
        '
        Me.TxtAuftrag.Location = New System.Drawing.Point(280, 25)
        Me.TxtAuftrag.Name = "TxtAuftrag"
        Me.TxtAuftrag.MaxLength = 20
        Me.TxtAuftrag.Size = New System.Drawing.Size(260, 26)
        Me.TxtAuftrag.TabIndex = 1
        '
        'LblPruefername
        '
        Me.LblPruefername.Location = New System.Drawing.Point(20, 68)
        Me.LblPruefername.Name = "LblPruefername"
        Me.LblPruefername.Size = New System.Drawing.Size(250, 24)
        Me.LblPruefername.TabIndex = 2
        Me.LblPruefername.Text = "Prüfername"
        '
        'TxtPruefername
        '
        Me.TxtPruefername.Location = New System.Drawing.Point(280, 65)
        Me.TxtPruefername.Name = "TxtPruefername"
        Me.TxtPruefername.MaxLength = 20
        Me.TxtPruefername.Size = New System.Drawing.Size(260, 26)
        Me.TxtPruefername.TabIndex = 3
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Location = New System.Drawing.Point(160, 115)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(180, 49)
        Me.CmdUebernahme.TabIndex = 4
        Me.CmdUebernahme.Text = "Übernehmen"
        Me.CmdUebernahme.UseVisualStyleBackColor = True
        '
        'CmdAbbruch
        '
        Me.CmdAbbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdAbbruch.Location = New System.Drawing.Point(360, 115)
        Me.CmdAbbruch.Name = "CmdAbbruch"
        Me.CmdAbbruch.Size = New System.Drawing.Size(180, 49)
        Me.CmdAbbruch.TabIndex = 5
        Me.CmdAbbruch.Text = "Abbruch"
        Me.CmdAbbruch.UseVisualStyleBackColor = True
        '
        'FormEingabeAuftragPruefer
        '
        Me.AcceptButton = Me.CmdUebernahme
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdAbbruch
        Me.ClientSize = New System.Drawing.Size(560, 185)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdAbbruch)
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.TxtPruefername)
        Me.Controls.Add(Me.LblPruefername)
        Me.Controls.Add(Me.TxtAuftrag)
        Me.Controls.Add(Me.LblAuftrag)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FormEingabeAuftragPruefer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Auftrag / Prüfername"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblAuftrag As System.Windows.Forms.Label
    Friend WithEvents TxtAuftrag As System.Windows.Forms.TextBox
    Friend WithEvents LblPruefername As System.Windows.Forms.Label
    Friend WithEvents TxtPruefername As System.Windows.Forms.TextBox
    Friend WithEvents CmdUebernahme As System.Windows.Forms.Button
    Friend WithEvents CmdAbbruch As System.Windows.Forms.Button
End Class
