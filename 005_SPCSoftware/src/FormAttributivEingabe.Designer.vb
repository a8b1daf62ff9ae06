<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAttributivEingabe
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
        Me.LblMerkmal = New System.Windows.Forms.Label()
        Me.LblBedienertext = New System.Windows.Forms.Label()
        Me.GroupBoxAuswahl = New System.Windows.Forms.GroupBox()
        Me.RadioButtonIO = New System.Windows.Forms.RadioButton()
        Me.RadioButtonNIO = New System.Windows.Forms.RadioButton()
        Me.CmdUebernahme = New System.Windows.Forms.Button()
        Me.GroupBoxAuswahl.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblMerkmal
        '
        Me.LblMerkmal.Location = New System.Drawing.Point(20, 20)
        Me.LblMerkmal.Name = "LblMerkmal"
        Me.LblMerkmal.Size = New System.Drawing.Size(460, 24)
        Me.LblMerkmal.TabIndex = 0
        Me.LblMerkmal.Text = "Merkmal"
        '
        'LblBedienertext
        '
        Me.LblBedienertext.Location = New System.Drawing.Point(20, 50)
        Me.LblBedienertext.Name = "LblBedienertext"
        Me.LblBedienertext.Size = New System.Drawing.Size(460, 48)
        Me.LblBedienertext.TabIndex = 1
        Me.LblBedienertext.Text = "Text"
        '
        'GroupBoxAuswahl
        '
        Me.GroupBoxAuswahl.Controls.Add(Me.RadioButtonIO)
        Me.GroupBoxAuswahl.Controls.Add(Me.RadioButtonNIO)
        Me.GroupBoxAuswahl.Location = New System.Drawing.Point(20, 105)
        Me.GroupBoxAuswahl.Name = "GroupBoxAuswahl"
        Me.GroupBoxAuswahl.Size = New System.Drawing.Size(460, 110)
        Me.GroupBoxAuswahl.TabIndex = 2
        Me.GroupBoxAuswahl.TabStop = False
        Me.GroupBoxAuswahl.Text = "Auswahl"
        '
        'RadioButtonIO
        '
        Me.RadioButtonIO.Location = New System.Drawing.Point(20, 30)
        Me.RadioButtonIO.Name = "RadioButtonIO"
        Me.RadioButtonIO.Size = New System.Drawing.Size(420, 28)
        Me.RadioButtonIO.TabIndex = 0
        Me.RadioButtonIO.Text = "ok"
        Me.RadioButtonIO.UseVisualStyleBackColor = True
        '
        'RadioButtonNIO
        '
        Me.RadioButtonNIO.Location = New System.Drawing.Point(20, 68)
        Me.RadioButtonNIO.Name = "RadioButtonNIO"
        Me.RadioButtonNIO.Size = New System.Drawing.Size(420, 28)
        Me.RadioButtonNIO.TabIndex = 1
        Me.RadioButtonNIO.Text = "nok"
        Me.RadioButtonNIO.UseVisualStyleBackColor = True
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Location = New System.Drawing.Point(300, 230)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(180, 49)
        Me.CmdUebernahme.TabIndex = 3
        Me.CmdUebernahme.Text = "Übernehmen"
        Me.CmdUebernahme.UseVisualStyleBackColor = True
        '
        'FormAttributivEingabe
        '
        Me.AcceptButton = Me.CmdUebernahme
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 300)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.GroupBoxAuswahl)
        Me.Controls.Add(Me.LblBedienertext)
        Me.Controls.Add(Me.LblMerkmal)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FormAttributivEingabe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Attributives Merkmal"
        Me.GroupBoxAuswahl.ResumeLayout(False)
        Me.GroupBoxAuswahl.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblMerkmal As System.Windows.Forms.Label
    Friend WithEvents LblBedienertext As System.Windows.Forms.Label
    Friend WithEvents GroupBoxAuswahl As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonIO As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonNIO As System.Windows.Forms.RadioButton
    Friend WithEvents CmdUebernahme As System.Windows.Forms.Button
End Class
