<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFormulardaten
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
        Me.GroupBoxFormular = New System.Windows.Forms.GroupBox()
        Me.LblFText1 = New System.Windows.Forms.Label()
        Me.TxtFText1 = New System.Windows.Forms.TextBox()
        Me.LblFText2 = New System.Windows.Forms.Label()
        Me.TxtFText2 = New System.Windows.Forms.TextBox()
        Me.LblFText3 = New System.Windows.Forms.Label()
        Me.TxtFText3 = New System.Windows.Forms.TextBox()
        Me.LblFText4 = New System.Windows.Forms.Label()
        Me.TxtFText4 = New System.Windows.Forms.TextBox()
        Me.LblFText5 = New System.Windows.Forms.Label()
        Me.TxtFText5 = New System.Windows.Forms.TextBox()
        Me.CmdUebernahme = New System.Windows.Forms.Button()
        Me.CmdEnd = New System.Windows.Forms.Button()
        Me.GroupBoxFormular.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxFormular
        '
        Me.GroupBoxFormular.Controls.Add(Me.LblFText1)
        Me.GroupBoxFormular.Controls.Add(Me.TxtFText1)
        Me.GroupBoxFormular.Controls.Add(Me.LblFText2)
        Me.GroupBoxFormular.Controls.Add(Me.TxtFText2)
        Me.GroupBoxFormular.Controls.Add(Me.LblFText3)
        Me.GroupBoxFormular.Controls.Add(Me.TxtFText3)
        Me.GroupBoxFormular.Controls.Add(Me.LblFText4)
        Me.GroupBoxFormular.Controls.Add(Me.TxtFText4)
        Me.GroupBoxFormular.Controls.Add(Me.LblFText5)
        Me.GroupBoxFormular.Controls.Add(Me.TxtFText5)
        Me.GroupBoxFormular.Location = New System.Drawing.Point(20, 15)
        Me.GroupBoxFormular.Name = "GroupBoxFormular"
        Me.GroupBoxFormular.Size = New System.Drawing.Size(760, 330)
        Me.GroupBoxFormular.TabIndex = 0
        Me.GroupBoxFormular.TabStop = False
        Me.GroupBoxFormular.Text = ""
        '
        'LblFText1
        '
        Me.LblFText1.Location = New System.Drawing.Point(20, 35)
        Me.LblFText1.Name = "LblFText1"
        Me.LblFText1.Size = New System.Drawing.Size(120, 24)
        Me.LblFText1.TabIndex = 0
        Me.LblFText1.Text = "1"
        '
        'TxtFText1
        '
        Me.TxtFText1.Location = New System.Drawing.Point(140, 32)
        Me.TxtFText1.Name = "TxtFText1"
        Me.TxtFText1.Size = New System.Drawing.Size(600, 26)
        Me.TxtFText1.TabIndex = 1
        '
        'LblFText2
        '
        Me.LblFText2.Location = New System.Drawing.Point(20, 85)
        Me.LblFText2.Name = "LblFText2"
        Me.LblFText2.Size = New System.Drawing.Size(120, 24)
        Me.LblFText2.TabIndex = 2
        Me.LblFText2.Text = "2"
        '
        'TxtFText2
        '
        Me.TxtFText2.Location = New System.Drawing.Point(140, 82)
        Me.TxtFText2.Name = "TxtFText2"
        Me.TxtFText2.Size = New System.Drawing.Size(600, 26)
        Me.TxtFText2.TabIndex = 3
        '
        'LblFText3
        '
        Me.LblFText3.Location = New System.Drawing.Point(20, 125)
        Me.LblFText3.Name = "LblFText3"
        Me.LblFText3.Size = New System.Drawing.Size(120, 24)
        Me.LblFText3.TabIndex = 4
        Me.LblFText3.Text = "3"
        '
        'TxtFText3
        '
        Me.TxtFText3.Location = New System.Drawing.Point(140, 122)
        Me.TxtFText3.Name = "TxtFText3"
        Me.TxtFText3.Size = New System.Drawing.Size(600, 26)
        Me.TxtFText3.TabIndex = 5
        '
        'LblFText4
        '
        Me.LblFText4.Location = New System.Drawing.Point(20, 235)
        Me.LblFText4.Name = "LblFText4"
        Me.LblFText4.Size = New System.Drawing.Size(120, 24)
        Me.LblFText4.TabIndex = 6
        Me.LblFText4.Text = "4"
        '
        'TxtFText4
        '
        Me.TxtFText4.Location = New System.Drawing.Point(140, 232)
        Me.TxtFText4.Name = "TxtFText4"
        Me.TxtFText4.Size = New System.Drawing.Size(600, 26)
        Me.TxtFText4.TabIndex = 7
        '
        'LblFText5
        '
        Me.LblFText5.Location = New System.Drawing.Point(20, 275)
        Me.LblFText5.Name = "LblFText5"
        Me.LblFText5.Size = New System.Drawing.Size(120, 24)
        Me.LblFText5.TabIndex = 8
        Me.LblFText5.Text = "5"
        '
        'TxtFText5
        '
        Me.TxtFText5.Location = New System.Drawing.Point(140, 272)
        Me.TxtFText5.Name = "TxtFText5"
        Me.TxtFText5.Size = New System.Drawing.Size(600, 26)
        Me.TxtFText5.TabIndex = 9
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Location = New System.Drawing.Point(400, 360)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(180, 49)
        Me.CmdUebernahme.TabIndex = 1
        Me.CmdUebernahme.Text = "Übernehmen"
        Me.CmdUebernahme.UseVisualStyleBackColor = True
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Location = New System.Drawing.Point(600, 360)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(180, 49)
        Me.CmdEnd.TabIndex = 2
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'FormFormulardaten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdEnd
        Me.ClientSize = New System.Drawing.Size(800, 430)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.GroupBoxFormular)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FormFormulardaten"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Formulardaten"
        Me.GroupBoxFormular.ResumeLayout(False)
        Me.GroupBoxFormular.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBoxFormular As System.Windows.Forms.GroupBox
    Friend WithEvents LblFText1 As System.Windows.Forms.Label
    Friend WithEvents TxtFText1 As System.Windows.Forms.TextBox
    Friend WithEvents LblFText2 As System.Windows.Forms.Label
    Friend WithEvents TxtFText2 As System.Windows.Forms.TextBox
    Friend WithEvents LblFText3 As System.Windows.Forms.Label
    Friend WithEvents TxtFText3 As System.Windows.Forms.TextBox
    Friend WithEvents LblFText4 As System.Windows.Forms.Label
    Friend WithEvents TxtFText4 As System.Windows.Forms.TextBox
    Friend WithEvents LblFText5 As System.Windows.Forms.Label
    Friend WithEvents TxtFText5 As System.Windows.Forms.TextBox
    Friend WithEvents CmdUebernahme As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
End Class
