<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPPImportieren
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
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.CmdEnd = New System.Windows.Forms.Button()
        Me.ListBoxPP = New System.Windows.Forms.ListBox()
        Me.CmdImportieren = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.CmdPPSuchen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblInfo
        '
        Me.LblInfo.AutoSize = True
        Me.LblInfo.Location = New System.Drawing.Point(16, 616)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(0, 20)
        Me.LblInfo.TabIndex = 20
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEnd.Location = New System.Drawing.Point(804, 658)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(174, 49)
        Me.CmdEnd.TabIndex = 19
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'ListBoxPP
        '
        Me.ListBoxPP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ListBoxPP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxPP.FormattingEnabled = True
        Me.ListBoxPP.HorizontalScrollbar = True
        Me.ListBoxPP.ItemHeight = 20
        Me.ListBoxPP.Location = New System.Drawing.Point(20, 16)
        Me.ListBoxPP.Name = "ListBoxPP"
        Me.ListBoxPP.Size = New System.Drawing.Size(571, 584)
        Me.ListBoxPP.Sorted = True
        Me.ListBoxPP.TabIndex = 18
        '
        'CmdImportieren
        '
        Me.CmdImportieren.Enabled = False
        Me.CmdImportieren.Location = New System.Drawing.Point(804, 547)
        Me.CmdImportieren.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdImportieren.Name = "CmdImportieren"
        Me.CmdImportieren.Size = New System.Drawing.Size(174, 53)
        Me.CmdImportieren.TabIndex = 17
        Me.CmdImportieren.Text = "Importieren"
        Me.CmdImportieren.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'CmdPPSuchen
        '
        Me.CmdPPSuchen.Location = New System.Drawing.Point(804, 484)
        Me.CmdPPSuchen.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdPPSuchen.Name = "CmdPPSuchen"
        Me.CmdPPSuchen.Size = New System.Drawing.Size(174, 53)
        Me.CmdPPSuchen.TabIndex = 21
        Me.CmdPPSuchen.Text = "Projektverzeichnis wählen"
        Me.CmdPPSuchen.UseVisualStyleBackColor = True
        '
        'FormPPImportieren
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdPPSuchen)
        Me.Controls.Add(Me.LblInfo)
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.ListBoxPP)
        Me.Controls.Add(Me.CmdImportieren)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FormPPImportieren"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Prüfplan importieren"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblInfo As System.Windows.Forms.Label
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
    Friend WithEvents ListBoxPP As System.Windows.Forms.ListBox
    Friend WithEvents CmdImportieren As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents CmdPPSuchen As System.Windows.Forms.Button
End Class
