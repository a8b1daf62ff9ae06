<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSGLock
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
        Me.LblStatus = New System.Windows.Forms.Label
        Me.LblProductId = New System.Windows.Forms.Label
        Me.CheckBoxDemo = New System.Windows.Forms.CheckBox
        Me.CmdEnd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblStatus
        '
        Me.LblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatus.Location = New System.Drawing.Point(20, 20)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(444, 26)
        Me.LblStatus.TabIndex = 0
        Me.LblStatus.Text = "Status"
        '
        'LblProductId
        '
        Me.LblProductId.Location = New System.Drawing.Point(20, 56)
        Me.LblProductId.Name = "LblProductId"
        Me.LblProductId.Size = New System.Drawing.Size(444, 22)
        Me.LblProductId.TabIndex = 1
        Me.LblProductId.Text = "Product ID"
        '
        'CheckBoxDemo
        '
        Me.CheckBoxDemo.AutoCheck = False
        Me.CheckBoxDemo.Location = New System.Drawing.Point(20, 84)
        Me.CheckBoxDemo.Name = "CheckBoxDemo"
        Me.CheckBoxDemo.Size = New System.Drawing.Size(444, 24)
        Me.CheckBoxDemo.TabIndex = 2
        Me.CheckBoxDemo.Text = "Demo Mode"
        Me.CheckBoxDemo.UseVisualStyleBackColor = True
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEnd.Location = New System.Drawing.Point(315, 125)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(149, 48)
        Me.CmdEnd.TabIndex = 3
        Me.CmdEnd.Text = "OK"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'FormSGLock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdEnd
        Me.ClientSize = New System.Drawing.Size(484, 185)
        Me.Controls.Add(Me.LblStatus)
        Me.Controls.Add(Me.LblProductId)
        Me.Controls.Add(Me.CheckBoxDemo)
        Me.Controls.Add(Me.CmdEnd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSGLock"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lock Key Status"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents LblProductId As System.Windows.Forms.Label
    Friend WithEvents CheckBoxDemo As System.Windows.Forms.CheckBox
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
End Class
