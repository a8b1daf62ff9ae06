<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCodeworteingabe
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
        Me.LblCodewort = New System.Windows.Forms.Label()
        Me.TxtCodewort = New System.Windows.Forms.TextBox()
        Me.CmdUebernahme = New System.Windows.Forms.Button()
        Me.CmdEnd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblCodewort
        '
        Me.LblCodewort.Location = New System.Drawing.Point(20, 20)
        Me.LblCodewort.Name = "LblCodewort"
        Me.LblCodewort.Size = New System.Drawing.Size(380, 24)
        Me.LblCodewort.TabIndex = 0
        Me.LblCodewort.Text = "Codewort"
        '
        'TxtCodewort
        '
        Me.TxtCodewort.Location = New System.Drawing.Point(20, 50)
        Me.TxtCodewort.Name = "TxtCodewort"
        Me.TxtCodewort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtCodewort.Size = New System.Drawing.Size(380, 26)
        Me.TxtCodewort.TabIndex = 1
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Location = New System.Drawing.Point(20, 100)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(180, 49)
        Me.CmdUebernahme.TabIndex = 2
        Me.CmdUebernahme.Text = "Übernehmen"
        Me.CmdUebernahme.UseVisualStyleBackColor = True
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Location = New System.Drawing.Point(220, 100)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(180, 49)
        Me.CmdEnd.TabIndex = 3
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'FormCodeworteingabe
        '
        Me.AcceptButton = Me.CmdUebernahme
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdEnd
        Me.ClientSize = New System.Drawing.Size(420, 170)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.TxtCodewort)
        Me.Controls.Add(Me.LblCodewort)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FormCodeworteingabe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Codewort"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblCodewort As System.Windows.Forms.Label
    Friend WithEvents TxtCodewort As System.Windows.Forms.TextBox
    Friend WithEvents CmdUebernahme As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
End Class
