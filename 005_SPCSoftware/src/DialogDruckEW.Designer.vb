<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogDruckEW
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
        Me.CmdNurGrafik = New System.Windows.Forms.Button
        Me.CmdNurEW = New System.Windows.Forms.Button
        Me.CmdKomplett = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'CmdNurGrafik
        '
        Me.CmdNurGrafik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNurGrafik.Location = New System.Drawing.Point(54, 48)
        Me.CmdNurGrafik.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdNurGrafik.Name = "CmdNurGrafik"
        Me.CmdNurGrafik.Size = New System.Drawing.Size(375, 45)
        Me.CmdNurGrafik.TabIndex = 0
        Me.CmdNurGrafik.Text = "nur Grafik drucken"
        Me.CmdNurGrafik.UseVisualStyleBackColor = True
        '
        'CmdNurEW
        '
        Me.CmdNurEW.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNurEW.Location = New System.Drawing.Point(54, 103)
        Me.CmdNurEW.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdNurEW.Name = "CmdNurEW"
        Me.CmdNurEW.Size = New System.Drawing.Size(375, 45)
        Me.CmdNurEW.TabIndex = 1
        Me.CmdNurEW.Text = "nur Tabelle drucken"
        Me.CmdNurEW.UseVisualStyleBackColor = True
        '
        'CmdKomplett
        '
        Me.CmdKomplett.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdKomplett.Location = New System.Drawing.Point(54, 158)
        Me.CmdKomplett.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdKomplett.Name = "CmdKomplett"
        Me.CmdKomplett.Size = New System.Drawing.Size(375, 45)
        Me.CmdKomplett.TabIndex = 2
        Me.CmdKomplett.Text = "Grafik und Tabelle drucken"
        Me.CmdKomplett.UseVisualStyleBackColor = True
        '
        'DialogDruckEW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 256)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdKomplett)
        Me.Controls.Add(Me.CmdNurEW)
        Me.Controls.Add(Me.CmdNurGrafik)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogDruckEW"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdNurGrafik As System.Windows.Forms.Button
    Friend WithEvents CmdNurEW As System.Windows.Forms.Button

    Friend WithEvents CmdKomplett As System.Windows.Forms.Button
End Class
