<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAllgStatDaten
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
        Me.GroupBoxStatDaten = New System.Windows.Forms.GroupBox()
        Me.LblTeilNr = New System.Windows.Forms.Label()
        Me.TxtTeilNr = New System.Windows.Forms.TextBox()
        Me.LblTeilBez = New System.Windows.Forms.Label()
        Me.TxtTeilBez = New System.Windows.Forms.TextBox()
        Me.LblTeilKBez = New System.Windows.Forms.Label()
        Me.TxtTeilKBez = New System.Windows.Forms.TextBox()
        Me.LblZNr = New System.Windows.Forms.Label()
        Me.TxtZNr = New System.Windows.Forms.TextBox()
        Me.LblZIndex = New System.Windows.Forms.Label()
        Me.TxtZIndex = New System.Windows.Forms.TextBox()
        Me.LblKuBez = New System.Windows.Forms.Label()
        Me.TxtKuBez = New System.Windows.Forms.TextBox()
        Me.LblMaNr = New System.Windows.Forms.Label()
        Me.TxtMaNr = New System.Windows.Forms.TextBox()
        Me.LblMaBez = New System.Windows.Forms.Label()
        Me.TxtMaBez = New System.Windows.Forms.TextBox()
        Me.LblMaOrt = New System.Windows.Forms.Label()
        Me.TxtMaOrt = New System.Windows.Forms.TextBox()
        Me.LblAGang = New System.Windows.Forms.Label()
        Me.TxtAGang = New System.Windows.Forms.TextBox()
        Me.LblVorr = New System.Windows.Forms.Label()
        Me.TxtVorr = New System.Windows.Forms.TextBox()
        Me.LblPeBez = New System.Windows.Forms.Label()
        Me.TxtPeBez = New System.Windows.Forms.TextBox()
        Me.LblPgBez = New System.Windows.Forms.Label()
        Me.TxtPgBez = New System.Windows.Forms.TextBox()
        Me.LblCharge = New System.Windows.Forms.Label()
        Me.TxtCharge = New System.Windows.Forms.TextBox()
        Me.LblPName = New System.Windows.Forms.Label()
        Me.TxtPName = New System.Windows.Forms.TextBox()
        Me.CmdUebernahme = New System.Windows.Forms.Button()
        Me.CmdEnd = New System.Windows.Forms.Button()
        Me.GroupBoxStatDaten.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxStatDaten
        '
        Me.GroupBoxStatDaten.Controls.Add(Me.LblTeilNr)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtTeilNr)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblTeilBez)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtTeilBez)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblTeilKBez)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtTeilKBez)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblZNr)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtZNr)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblZIndex)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtZIndex)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblKuBez)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtKuBez)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblMaNr)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtMaNr)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblMaBez)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtMaBez)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblMaOrt)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtMaOrt)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblAGang)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtAGang)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblVorr)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtVorr)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblPeBez)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtPeBez)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblPgBez)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtPgBez)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblCharge)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtCharge)
        Me.GroupBoxStatDaten.Controls.Add(Me.LblPName)
        Me.GroupBoxStatDaten.Controls.Add(Me.TxtPName)
        Me.GroupBoxStatDaten.Location = New System.Drawing.Point(20, 15)
        Me.GroupBoxStatDaten.Name = "GroupBoxStatDaten"
        Me.GroupBoxStatDaten.Size = New System.Drawing.Size(700, 570)
        Me.GroupBoxStatDaten.TabIndex = 0
        Me.GroupBoxStatDaten.TabStop = False
        Me.GroupBoxStatDaten.Text = ""
        '
        'LblTeilNr
        '
        Me.LblTeilNr.Location = New System.Drawing.Point(20, 33)
        Me.LblTeilNr.Name = "LblTeilNr"
        Me.LblTeilNr.Size = New System.Drawing.Size(310, 24)
        Me.LblTeilNr.TabIndex = 0
        Me.LblTeilNr.Text = "Teilnummer"
        '
        'TxtTeilNr
        '
        Me.TxtTeilNr.Location = New System.Drawing.Point(340, 30)
        Me.TxtTeilNr.Name = "TxtTeilNr"
        Me.TxtTeilNr.Size = New System.Drawing.Size(340, 26)
        Me.TxtTeilNr.TabIndex = 1
        '
        'LblTeilBez
        '
        Me.LblTeilBez.Location = New System.Drawing.Point(20, 68)
        Me.LblTeilBez.Name = "LblTeilBez"
        Me.LblTeilBez.Size = New System.Drawing.Size(310, 24)
        Me.LblTeilBez.TabIndex = 2
        Me.LblTeilBez.Text = "Teilbezeichnung"
        '
        'TxtTeilBez
        '
        Me.TxtTeilBez.Location = New System.Drawing.Point(340, 65)
        Me.TxtTeilBez.Name = "TxtTeilBez"
        Me.TxtTeilBez.Size = New System.Drawing.Size(340, 26)
        Me.TxtTeilBez.TabIndex = 3
        '
        'LblTeilKBez
        '
        Me.LblTeilKBez.Location = New System.Drawing.Point(20, 103)
        Me.LblTeilKBez.Name = "LblTeilKBez"
        Me.LblTeilKBez.Size = New System.Drawing.Size(310, 24)
        Me.LblTeilKBez.TabIndex = 4
        Me.LblTeilKBez.Text = "Teilkurzbezeichnung"
        '
        'TxtTeilKBez
        '
        Me.TxtTeilKBez.Location = New System.Drawing.Point(340, 100)
        Me.TxtTeilKBez.Name = "TxtTeilKBez"
        Me.TxtTeilKBez.Size = New System.Drawing.Size(340, 26)
        Me.TxtTeilKBez.TabIndex = 5
        '
        'LblZNr
        '
        Me.LblZNr.Location = New System.Drawing.Point(20, 138)
        Me.LblZNr.Name = "LblZNr"
        Me.LblZNr.Size = New System.Drawing.Size(310, 24)
        Me.LblZNr.TabIndex = 6
        Me.LblZNr.Text = "Zeichnungsnummer"
        '
        'TxtZNr
        '
        Me.TxtZNr.Location = New System.Drawing.Point(340, 135)
        Me.TxtZNr.Name = "TxtZNr"
        Me.TxtZNr.Size = New System.Drawing.Size(340, 26)
        Me.TxtZNr.TabIndex = 7
        '
        'LblZIndex
        '
        Me.LblZIndex.Location = New System.Drawing.Point(20, 173)
        Me.LblZIndex.Name = "LblZIndex"
        Me.LblZIndex.Size = New System.Drawing.Size(310, 24)
        Me.LblZIndex.TabIndex = 8
        Me.LblZIndex.Text = "Zeichnungsindex"
        '
        'TxtZIndex
        '
        Me.TxtZIndex.Location = New System.Drawing.Point(340, 170)
        Me.TxtZIndex.Name = "TxtZIndex"
        Me.TxtZIndex.Size = New System.Drawing.Size(340, 26)
        Me.TxtZIndex.TabIndex = 9
        '
        'LblKuBez
        '
        Me.LblKuBez.Location = New System.Drawing.Point(20, 208)
        Me.LblKuBez.Name = "LblKuBez"
        Me.LblKuBez.Size = New System.Drawing.Size(310, 24)
        Me.LblKuBez.TabIndex = 10
        Me.LblKuBez.Text = "Kundenbezeichnung"
        '
        'TxtKuBez
        '
        Me.TxtKuBez.Location = New System.Drawing.Point(340, 205)
        Me.TxtKuBez.Name = "TxtKuBez"
        Me.TxtKuBez.Size = New System.Drawing.Size(340, 26)
        Me.TxtKuBez.TabIndex = 11
        '
        'LblMaNr
        '
        Me.LblMaNr.Location = New System.Drawing.Point(20, 243)
        Me.LblMaNr.Name = "LblMaNr"
        Me.LblMaNr.Size = New System.Drawing.Size(310, 24)
        Me.LblMaNr.TabIndex = 12
        Me.LblMaNr.Text = "Maschinennummer"
        '
        'TxtMaNr
        '
        Me.TxtMaNr.Location = New System.Drawing.Point(340, 240)
        Me.TxtMaNr.Name = "TxtMaNr"
        Me.TxtMaNr.Size = New System.Drawing.Size(340, 26)
        Me.TxtMaNr.TabIndex = 13
        '
        'LblMaBez
        '
        Me.LblMaBez.Location = New System.Drawing.Point(20, 278)
        Me.LblMaBez.Name = "LblMaBez"
        Me.LblMaBez.Size = New System.Drawing.Size(310, 24)
        Me.LblMaBez.TabIndex = 14
        Me.LblMaBez.Text = "Maschinenbezeichnug"
        '
        'TxtMaBez
        '
        Me.TxtMaBez.Location = New System.Drawing.Point(340, 275)
        Me.TxtMaBez.Name = "TxtMaBez"
        Me.TxtMaBez.Size = New System.Drawing.Size(340, 26)
        Me.TxtMaBez.TabIndex = 15
        '
        'LblMaOrt
        '
        Me.LblMaOrt.Location = New System.Drawing.Point(20, 313)
        Me.LblMaOrt.Name = "LblMaOrt"
        Me.LblMaOrt.Size = New System.Drawing.Size(310, 24)
        Me.LblMaOrt.TabIndex = 16
        Me.LblMaOrt.Text = "Maschinenstandort"
        '
        'TxtMaOrt
        '
        Me.TxtMaOrt.Location = New System.Drawing.Point(340, 310)
        Me.TxtMaOrt.Name = "TxtMaOrt"
        Me.TxtMaOrt.Size = New System.Drawing.Size(340, 26)
        Me.TxtMaOrt.TabIndex = 17
        '
        'LblAGang
        '
        Me.LblAGang.Location = New System.Drawing.Point(20, 348)
        Me.LblAGang.Name = "LblAGang"
        Me.LblAGang.Size = New System.Drawing.Size(310, 24)
        Me.LblAGang.TabIndex = 18
        Me.LblAGang.Text = "Arbeitsgang"
        '
        'TxtAGang
        '
        Me.TxtAGang.Location = New System.Drawing.Point(340, 345)
        Me.TxtAGang.Name = "TxtAGang"
        Me.TxtAGang.Size = New System.Drawing.Size(340, 26)
        Me.TxtAGang.TabIndex = 19
        '
        'LblVorr
        '
        Me.LblVorr.Location = New System.Drawing.Point(20, 383)
        Me.LblVorr.Name = "LblVorr"
        Me.LblVorr.Size = New System.Drawing.Size(310, 24)
        Me.LblVorr.TabIndex = 20
        Me.LblVorr.Text = "Vorrichtung"
        '
        'TxtVorr
        '
        Me.TxtVorr.Location = New System.Drawing.Point(340, 380)
        Me.TxtVorr.Name = "TxtVorr"
        Me.TxtVorr.Size = New System.Drawing.Size(340, 26)
        Me.TxtVorr.TabIndex = 21
        '
        'LblPeBez
        '
        Me.LblPeBez.Location = New System.Drawing.Point(20, 418)
        Me.LblPeBez.Name = "LblPeBez"
        Me.LblPeBez.Size = New System.Drawing.Size(310, 24)
        Me.LblPeBez.TabIndex = 22
        Me.LblPeBez.Text = "Prüfeinrichtung"
        '
        'TxtPeBez
        '
        Me.TxtPeBez.Location = New System.Drawing.Point(340, 415)
        Me.TxtPeBez.Name = "TxtPeBez"
        Me.TxtPeBez.Size = New System.Drawing.Size(340, 26)
        Me.TxtPeBez.TabIndex = 23
        '
        'LblPgBez
        '
        Me.LblPgBez.Location = New System.Drawing.Point(20, 453)
        Me.LblPgBez.Name = "LblPgBez"
        Me.LblPgBez.Size = New System.Drawing.Size(310, 24)
        Me.LblPgBez.TabIndex = 24
        Me.LblPgBez.Text = "Prüfgrund"
        '
        'TxtPgBez
        '
        Me.TxtPgBez.Location = New System.Drawing.Point(340, 450)
        Me.TxtPgBez.Name = "TxtPgBez"
        Me.TxtPgBez.Size = New System.Drawing.Size(340, 26)
        Me.TxtPgBez.TabIndex = 25
        '
        'LblCharge
        '
        Me.LblCharge.Location = New System.Drawing.Point(20, 488)
        Me.LblCharge.Name = "LblCharge"
        Me.LblCharge.Size = New System.Drawing.Size(310, 24)
        Me.LblCharge.TabIndex = 26
        Me.LblCharge.Text = "Charge"
        '
        'TxtCharge
        '
        Me.TxtCharge.Location = New System.Drawing.Point(340, 485)
        Me.TxtCharge.Name = "TxtCharge"
        Me.TxtCharge.Size = New System.Drawing.Size(340, 26)
        Me.TxtCharge.TabIndex = 27
        '
        'LblPName
        '
        Me.LblPName.Location = New System.Drawing.Point(20, 523)
        Me.LblPName.Name = "LblPName"
        Me.LblPName.Size = New System.Drawing.Size(310, 24)
        Me.LblPName.TabIndex = 28
        Me.LblPName.Text = "Prüfername"
        '
        'TxtPName
        '
        Me.TxtPName.Location = New System.Drawing.Point(340, 520)
        Me.TxtPName.Name = "TxtPName"
        Me.TxtPName.Size = New System.Drawing.Size(340, 26)
        Me.TxtPName.TabIndex = 29
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Location = New System.Drawing.Point(340, 600)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(180, 49)
        Me.CmdUebernahme.TabIndex = 1
        Me.CmdUebernahme.Text = "Übernehmen"
        Me.CmdUebernahme.UseVisualStyleBackColor = True
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Location = New System.Drawing.Point(540, 600)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(180, 49)
        Me.CmdEnd.TabIndex = 2
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'FormAllgStatDaten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdEnd
        Me.ClientSize = New System.Drawing.Size(740, 670)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.GroupBoxStatDaten)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FormAllgStatDaten"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Allgemeine Statistikdaten"
        Me.GroupBoxStatDaten.ResumeLayout(False)
        Me.GroupBoxStatDaten.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBoxStatDaten As System.Windows.Forms.GroupBox
    Friend WithEvents LblTeilNr As System.Windows.Forms.Label
    Friend WithEvents TxtTeilNr As System.Windows.Forms.TextBox
    Friend WithEvents LblTeilBez As System.Windows.Forms.Label
    Friend WithEvents TxtTeilBez As System.Windows.Forms.TextBox
    Friend WithEvents LblTeilKBez As System.Windows.Forms.Label
    Friend WithEvents TxtTeilKBez As System.Windows.Forms.TextBox
    Friend WithEvents LblZNr As System.Windows.Forms.Label
    Friend WithEvents TxtZNr As System.Windows.Forms.TextBox
    Friend WithEvents LblZIndex As System.Windows.Forms.Label
    Friend WithEvents TxtZIndex As System.Windows.Forms.TextBox
    Friend WithEvents LblKuBez As System.Windows.Forms.Label
    Friend WithEvents TxtKuBez As System.Windows.Forms.TextBox
    Friend WithEvents LblMaNr As System.Windows.Forms.Label
    Friend WithEvents TxtMaNr As System.Windows.Forms.TextBox
    Friend WithEvents LblMaBez As System.Windows.Forms.Label
    Friend WithEvents TxtMaBez As System.Windows.Forms.TextBox
    Friend WithEvents LblMaOrt As System.Windows.Forms.Label
    Friend WithEvents TxtMaOrt As System.Windows.Forms.TextBox
    Friend WithEvents LblAGang As System.Windows.Forms.Label
    Friend WithEvents TxtAGang As System.Windows.Forms.TextBox
    Friend WithEvents LblVorr As System.Windows.Forms.Label
    Friend WithEvents TxtVorr As System.Windows.Forms.TextBox
    Friend WithEvents LblPeBez As System.Windows.Forms.Label
    Friend WithEvents TxtPeBez As System.Windows.Forms.TextBox
    Friend WithEvents LblPgBez As System.Windows.Forms.Label
    Friend WithEvents TxtPgBez As System.Windows.Forms.TextBox
    Friend WithEvents LblCharge As System.Windows.Forms.Label
    Friend WithEvents TxtCharge As System.Windows.Forms.TextBox
    Friend WithEvents LblPName As System.Windows.Forms.Label
    Friend WithEvents TxtPName As System.Windows.Forms.TextBox
    Friend WithEvents CmdUebernahme As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
End Class
