<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRefHinweis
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
        Me.LblZeile1 = New System.Windows.Forms.Label()
        Me.LblZeile2 = New System.Windows.Forms.Label()
        Me.CmdUebernahme = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblZeile1
        '
        Me.LblZeile1.Location = New System.Drawing.Point(20, 25)
        Me.LblZeile1.Name = "LblZeile1"
        Me.LblZeile1.Size = New System.Drawing.Size(500, 48)
        Me.LblZeile1.TabIndex = 0
        Me.LblZeile1.Text = "Die Messmittel müssen referenziert werden"
        '
        'LblZeile2
        '
        Me.LblZeile2.Location = New System.Drawing.Point(20, 80)
        Me.LblZeile2.Name = "LblZeile2"
        Me.LblZeile2.Size = New System.Drawing.Size(500, 48)
        Me.LblZeile2.TabIndex = 1
        Me.LblZeile2.Text = "Nach Durchführung bitte bestätigen"
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Location = New System.Drawing.Point(180, 140)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(180, 49)
        Me.CmdUebernahme.TabIndex = 2
        Me.CmdUebernahme.Text = "OK"
        Me.CmdUebernahme.UseVisualStyleBackColor = True
        '
        'FormRefHinweis
        '
        Me.AcceptButton = Me.CmdUebernahme
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 210)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.LblZeile2)
        Me.Controls.Add(Me.LblZeile1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FormRefHinweis"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bestätigung"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblZeile1 As System.Windows.Forms.Label
    Friend WithEvents LblZeile2 As System.Windows.Forms.Label
    Friend WithEvents CmdUebernahme As System.Windows.Forms.Button
End Class
