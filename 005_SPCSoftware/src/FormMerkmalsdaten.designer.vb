Partial Class FormMerkmalsdaten
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMerkmalsdaten))
        Me.CmdUebernahme = New System.Windows.Forms.Button
        Me.CmdEnd = New System.Windows.Forms.Button
        Me.CmdVorlageSpeichern = New System.Windows.Forms.Button
        Me.CmdVorlageNehmen = New System.Windows.Forms.Button
        Me.CmdPlus = New System.Windows.Forms.Button
        Me.CmdMinus = New System.Windows.Forms.Button
        Me.ComboBoxMerkNr = New System.Windows.Forms.ComboBox
        Me.LblMerkNr = New System.Windows.Forms.Label
        Me.GroupBoxAllgemMerkDaten = New System.Windows.Forms.GroupBox
        Me.CheckBoxWGAuswerten = New System.Windows.Forms.CheckBox
        Me.ComboBoxTolLage = New System.Windows.Forms.ComboBox
        Me.LblTollage = New System.Windows.Forms.Label
        Me.ComboBoxEinheit = New System.Windows.Forms.ComboBox
        Me.LblEinheit = New System.Windows.Forms.Label
        Me.LblDimension5 = New System.Windows.Forms.Label
        Me.LblDimension4 = New System.Windows.Forms.Label
        Me.TxtWGUT = New System.Windows.Forms.TextBox
        Me.TxtWGOT = New System.Windows.Forms.TextBox
        Me.LblWGUT = New System.Windows.Forms.Label
        Me.LblWGOT = New System.Windows.Forms.Label
        Me.LblDimension3 = New System.Windows.Forms.Label
        Me.LblDimension2 = New System.Windows.Forms.Label
        Me.LblDimension1 = New System.Windows.Forms.Label
        Me.ComboBoxTollBewertung = New System.Windows.Forms.ComboBox
        Me.TxtUT = New System.Windows.Forms.TextBox
        Me.TxtOT = New System.Windows.Forms.TextBox
        Me.TxtNennmass = New System.Windows.Forms.TextBox
        Me.TxtBenennung = New System.Windows.Forms.TextBox
        Me.LblTolAuswertung = New System.Windows.Forms.Label
        Me.LblUT = New System.Windows.Forms.Label
        Me.LblOT = New System.Windows.Forms.Label
        Me.LblNennmass = New System.Windows.Forms.Label
        Me.LblBenennung = New System.Windows.Forms.Label
        Me.GroupBoxStatistik = New System.Windows.Forms.GroupBox
        Me.GroupBoxStatistikDaten = New System.Windows.Forms.GroupBox
        Me.NumericUpDownSTPAnz = New System.Windows.Forms.NumericUpDown
        Me.LblStpAnz = New System.Windows.Forms.Label
        Me.CmdEGBerechnen = New System.Windows.Forms.Button
        Me.GroupBoxMW = New System.Windows.Forms.GroupBox
        Me.RadioButtonMWGlNein = New System.Windows.Forms.RadioButton
        Me.RadioButtonMWGlJa = New System.Windows.Forms.RadioButton
        Me.GroupBoxRKTyp = New System.Windows.Forms.GroupBox
        Me.RadioButtonRKTypR = New System.Windows.Forms.RadioButton
        Me.RadioButtonRKTypS = New System.Windows.Forms.RadioButton
        Me.LblHisKl = New System.Windows.Forms.Label
        Me.NumericUpDownHistogrammKl = New System.Windows.Forms.NumericUpDown
        Me.LblDimension8 = New System.Windows.Forms.Label
        Me.TxtEGSR = New System.Windows.Forms.TextBox
        Me.LblEGSR = New System.Windows.Forms.Label
        Me.LblDimension7 = New System.Windows.Forms.Label
        Me.LblDimension6 = New System.Windows.Forms.Label
        Me.TxtUEG = New System.Windows.Forms.TextBox
        Me.TxtOEG = New System.Windows.Forms.TextBox
        Me.LblUEG = New System.Windows.Forms.Label
        Me.LblOEG = New System.Windows.Forms.Label
        Me.RadioButtonStatpassiv = New System.Windows.Forms.RadioButton
        Me.RadioButtonStataktiv = New System.Windows.Forms.RadioButton
        Me.GroupBoxDarstellung = New System.Windows.Forms.GroupBox
        Me.GroupBoxSUrsprung = New System.Windows.Forms.GroupBox
        Me.RadioButtonSUrUnten = New System.Windows.Forms.RadioButton
        Me.RadioButtonSUrMitte = New System.Windows.Forms.RadioButton
        Me.RadioButtonSUrOben = New System.Windows.Forms.RadioButton
        Me.GroupBoxKanalwahl = New System.Windows.Forms.GroupBox
        Me.ComboBoxKanalwahl = New System.Windows.Forms.ComboBox
        Me.GroupBoxBedienerText = New System.Windows.Forms.GroupBox
        Me.TxtBediener = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBoxAttributiv = New System.Windows.Forms.GroupBox
        Me.TxtNIO = New System.Windows.Forms.TextBox
        Me.TxtIO = New System.Windows.Forms.TextBox
        Me.LblNIO = New System.Windows.Forms.Label
        Me.LblIO = New System.Windows.Forms.Label
        Me.RadioButtonattributivNein = New System.Windows.Forms.RadioButton
        Me.RadioButtonattributivJa = New System.Windows.Forms.RadioButton
        Me.GroupBoxTB = New System.Windows.Forms.GroupBox
        Me.PBoxTB = New System.Windows.Forms.PictureBox
        Me.CmdTBPfad = New System.Windows.Forms.Button
        Me.TxtTBPfad = New System.Windows.Forms.TextBox
        Me.RadioButtonTBnein = New System.Windows.Forms.RadioButton
        Me.RadioButtonTBja = New System.Windows.Forms.RadioButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.LblOffset = New System.Windows.Forms.Label
        Me.TxtOffset = New System.Windows.Forms.TextBox
        Me.LblDimension9 = New System.Windows.Forms.Label
        Me.GroupBoxAllgemMerkDaten.SuspendLayout()
        Me.GroupBoxStatistik.SuspendLayout()
        Me.GroupBoxStatistikDaten.SuspendLayout()
        CType(Me.NumericUpDownSTPAnz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMW.SuspendLayout()
        Me.GroupBoxRKTyp.SuspendLayout()
        CType(Me.NumericUpDownHistogrammKl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDarstellung.SuspendLayout()
        Me.GroupBoxSUrsprung.SuspendLayout()
        Me.GroupBoxKanalwahl.SuspendLayout()
        Me.GroupBoxBedienerText.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAttributiv.SuspendLayout()
        Me.GroupBoxTB.SuspendLayout()
        CType(Me.PBoxTB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdUebernahme.Location = New System.Drawing.Point(650, 655)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(174, 49)
        Me.CmdUebernahme.TabIndex = 41
        Me.CmdUebernahme.Text = "Übernehmen"
        Me.CmdUebernahme.UseVisualStyleBackColor = True
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEnd.Location = New System.Drawing.Point(830, 655)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(174, 49)
        Me.CmdEnd.TabIndex = 42
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'CmdVorlageSpeichern
        '
        Me.CmdVorlageSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdVorlageSpeichern.Location = New System.Drawing.Point(391, 655)
        Me.CmdVorlageSpeichern.Name = "CmdVorlageSpeichern"
        Me.CmdVorlageSpeichern.Size = New System.Drawing.Size(174, 49)
        Me.CmdVorlageSpeichern.TabIndex = 40
        Me.CmdVorlageSpeichern.Text = "Als Vorlage speichern"
        Me.CmdVorlageSpeichern.UseVisualStyleBackColor = True
        '
        'CmdVorlageNehmen
        '
        Me.CmdVorlageNehmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdVorlageNehmen.Location = New System.Drawing.Point(211, 655)
        Me.CmdVorlageNehmen.Name = "CmdVorlageNehmen"
        Me.CmdVorlageNehmen.Size = New System.Drawing.Size(174, 49)
        Me.CmdVorlageNehmen.TabIndex = 39
        Me.CmdVorlageNehmen.Text = "von Vorlage übernehmen"
        Me.CmdVorlageNehmen.UseVisualStyleBackColor = True
        '
        'CmdPlus
        '
        Me.CmdPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPlus.Location = New System.Drawing.Point(17, 655)
        Me.CmdPlus.Name = "CmdPlus"
        Me.CmdPlus.Size = New System.Drawing.Size(69, 49)
        Me.CmdPlus.TabIndex = 37
        Me.CmdPlus.Text = "+"
        Me.CmdPlus.UseVisualStyleBackColor = True
        '
        'CmdMinus
        '
        Me.CmdMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdMinus.Location = New System.Drawing.Point(92, 655)
        Me.CmdMinus.Name = "CmdMinus"
        Me.CmdMinus.Size = New System.Drawing.Size(69, 49)
        Me.CmdMinus.TabIndex = 38
        Me.CmdMinus.Text = "-"
        Me.CmdMinus.UseVisualStyleBackColor = True
        '
        'ComboBoxMerkNr
        '
        Me.ComboBoxMerkNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMerkNr.FormattingEnabled = True
        Me.ComboBoxMerkNr.Location = New System.Drawing.Point(14, 27)
        Me.ComboBoxMerkNr.Name = "ComboBoxMerkNr"
        Me.ComboBoxMerkNr.Size = New System.Drawing.Size(70, 28)
        Me.ComboBoxMerkNr.TabIndex = 0
        Me.ComboBoxMerkNr.Text = "1"
        '
        'LblMerkNr
        '
        Me.LblMerkNr.AutoSize = True
        Me.LblMerkNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMerkNr.Location = New System.Drawing.Point(95, 30)
        Me.LblMerkNr.Name = "LblMerkNr"
        Me.LblMerkNr.Size = New System.Drawing.Size(76, 20)
        Me.LblMerkNr.TabIndex = 38
        Me.LblMerkNr.Text = "Merkmal"
        '
        'GroupBoxAllgemMerkDaten
        '
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblDimension9)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.TxtOffset)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblOffset)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.CheckBoxWGAuswerten)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.ComboBoxTolLage)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblTollage)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.ComboBoxEinheit)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblEinheit)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblDimension5)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblDimension4)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.TxtWGUT)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.TxtWGOT)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblWGUT)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblWGOT)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblDimension3)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblDimension2)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblDimension1)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.ComboBoxTollBewertung)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.TxtUT)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.TxtOT)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.TxtNennmass)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.TxtBenennung)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblTolAuswertung)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblUT)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblOT)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblNennmass)
        Me.GroupBoxAllgemMerkDaten.Controls.Add(Me.LblBenennung)
        Me.GroupBoxAllgemMerkDaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAllgemMerkDaten.Location = New System.Drawing.Point(17, 85)
        Me.GroupBoxAllgemMerkDaten.Name = "GroupBoxAllgemMerkDaten"
        Me.GroupBoxAllgemMerkDaten.Size = New System.Drawing.Size(489, 374)
        Me.GroupBoxAllgemMerkDaten.TabIndex = 39
        Me.GroupBoxAllgemMerkDaten.TabStop = False
        Me.GroupBoxAllgemMerkDaten.Text = "Allgemeine Merkmalsdaten"
        '
        'CheckBoxWGAuswerten
        '
        Me.CheckBoxWGAuswerten.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxWGAuswerten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWGAuswerten.Location = New System.Drawing.Point(11, 320)
        Me.CheckBoxWGAuswerten.Name = "CheckBoxWGAuswerten"
        Me.CheckBoxWGAuswerten.Size = New System.Drawing.Size(189, 34)
        Me.CheckBoxWGAuswerten.TabIndex = 10
        Me.CheckBoxWGAuswerten.Text = "WG Auswerten"
        Me.CheckBoxWGAuswerten.UseVisualStyleBackColor = True
        '
        'ComboBoxTolLage
        '
        Me.ComboBoxTolLage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTolLage.FormattingEnabled = True
        Me.ComboBoxTolLage.Location = New System.Drawing.Point(186, 253)
        Me.ComboBoxTolLage.Name = "ComboBoxTolLage"
        Me.ComboBoxTolLage.Size = New System.Drawing.Size(182, 28)
        Me.ComboBoxTolLage.TabIndex = 8
        Me.ComboBoxTolLage.Text = "Zweiseitig"
        '
        'LblTollage
        '
        Me.LblTollage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTollage.Location = New System.Drawing.Point(10, 256)
        Me.LblTollage.Name = "LblTollage"
        Me.LblTollage.Size = New System.Drawing.Size(168, 30)
        Me.LblTollage.TabIndex = 21
        Me.LblTollage.Text = "Tol. Lage"
        '
        'ComboBoxEinheit
        '
        Me.ComboBoxEinheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxEinheit.FormattingEnabled = True
        Me.ComboBoxEinheit.Location = New System.Drawing.Point(186, 223)
        Me.ComboBoxEinheit.Name = "ComboBoxEinheit"
        Me.ComboBoxEinheit.Size = New System.Drawing.Size(182, 28)
        Me.ComboBoxEinheit.TabIndex = 7
        Me.ComboBoxEinheit.Text = "mm"
        '
        'LblEinheit
        '
        Me.LblEinheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEinheit.Location = New System.Drawing.Point(10, 226)
        Me.LblEinheit.Name = "LblEinheit"
        Me.LblEinheit.Size = New System.Drawing.Size(168, 30)
        Me.LblEinheit.TabIndex = 19
        Me.LblEinheit.Text = "Einheit"
        '
        'LblDimension5
        '
        Me.LblDimension5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDimension5.Location = New System.Drawing.Point(266, 189)
        Me.LblDimension5.Name = "LblDimension5"
        Me.LblDimension5.Size = New System.Drawing.Size(83, 30)
        Me.LblDimension5.TabIndex = 18
        Me.LblDimension5.Text = "mm"
        '
        'LblDimension4
        '
        Me.LblDimension4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDimension4.Location = New System.Drawing.Point(266, 159)
        Me.LblDimension4.Name = "LblDimension4"
        Me.LblDimension4.Size = New System.Drawing.Size(83, 30)
        Me.LblDimension4.TabIndex = 17
        Me.LblDimension4.Text = "mm"
        '
        'TxtWGUT
        '
        Me.TxtWGUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWGUT.Location = New System.Drawing.Point(186, 189)
        Me.TxtWGUT.Name = "TxtWGUT"
        Me.TxtWGUT.Size = New System.Drawing.Size(76, 26)
        Me.TxtWGUT.TabIndex = 6
        Me.TxtWGUT.Text = "0,1"
        Me.TxtWGUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtWGOT
        '
        Me.TxtWGOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWGOT.Location = New System.Drawing.Point(186, 159)
        Me.TxtWGOT.Name = "TxtWGOT"
        Me.TxtWGOT.Size = New System.Drawing.Size(76, 26)
        Me.TxtWGOT.TabIndex = 5
        Me.TxtWGOT.Text = "0,1"
        Me.TxtWGOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblWGUT
        '
        Me.LblWGUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWGUT.Location = New System.Drawing.Point(11, 192)
        Me.LblWGUT.Name = "LblWGUT"
        Me.LblWGUT.Size = New System.Drawing.Size(167, 30)
        Me.LblWGUT.TabIndex = 14
        Me.LblWGUT.Text = "Warngrenze unten"
        '
        'LblWGOT
        '
        Me.LblWGOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWGOT.Location = New System.Drawing.Point(11, 162)
        Me.LblWGOT.Name = "LblWGOT"
        Me.LblWGOT.Size = New System.Drawing.Size(167, 30)
        Me.LblWGOT.TabIndex = 13
        Me.LblWGOT.Text = "Warngrenze oben"
        '
        'LblDimension3
        '
        Me.LblDimension3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDimension3.Location = New System.Drawing.Point(266, 129)
        Me.LblDimension3.Name = "LblDimension3"
        Me.LblDimension3.Size = New System.Drawing.Size(83, 30)
        Me.LblDimension3.TabIndex = 12
        Me.LblDimension3.Text = "mm"
        '
        'LblDimension2
        '
        Me.LblDimension2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDimension2.Location = New System.Drawing.Point(266, 99)
        Me.LblDimension2.Name = "LblDimension2"
        Me.LblDimension2.Size = New System.Drawing.Size(83, 30)
        Me.LblDimension2.TabIndex = 11
        Me.LblDimension2.Text = "mm"
        '
        'LblDimension1
        '
        Me.LblDimension1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDimension1.Location = New System.Drawing.Point(266, 67)
        Me.LblDimension1.Name = "LblDimension1"
        Me.LblDimension1.Size = New System.Drawing.Size(83, 30)
        Me.LblDimension1.TabIndex = 10
        Me.LblDimension1.Text = "mm"
        '
        'ComboBoxTollBewertung
        '
        Me.ComboBoxTollBewertung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTollBewertung.FormattingEnabled = True
        Me.ComboBoxTollBewertung.Location = New System.Drawing.Point(186, 286)
        Me.ComboBoxTollBewertung.Name = "ComboBoxTollBewertung"
        Me.ComboBoxTollBewertung.Size = New System.Drawing.Size(182, 28)
        Me.ComboBoxTollBewertung.TabIndex = 9
        Me.ComboBoxTollBewertung.Text = "+A/-A"
        '
        'TxtUT
        '
        Me.TxtUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUT.Location = New System.Drawing.Point(186, 126)
        Me.TxtUT.Name = "TxtUT"
        Me.TxtUT.Size = New System.Drawing.Size(76, 26)
        Me.TxtUT.TabIndex = 4
        Me.TxtUT.Text = "0,1"
        Me.TxtUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOT
        '
        Me.TxtOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOT.Location = New System.Drawing.Point(186, 96)
        Me.TxtOT.Name = "TxtOT"
        Me.TxtOT.Size = New System.Drawing.Size(76, 26)
        Me.TxtOT.TabIndex = 3
        Me.TxtOT.Text = "0,1"
        Me.TxtOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtNennmass
        '
        Me.TxtNennmass.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNennmass.Location = New System.Drawing.Point(186, 67)
        Me.TxtNennmass.Name = "TxtNennmass"
        Me.TxtNennmass.Size = New System.Drawing.Size(76, 26)
        Me.TxtNennmass.TabIndex = 2
        Me.TxtNennmass.Text = "10,0000"
        Me.TxtNennmass.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtBenennung
        '
        Me.TxtBenennung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBenennung.Location = New System.Drawing.Point(186, 28)
        Me.TxtBenennung.Name = "TxtBenennung"
        Me.TxtBenennung.Size = New System.Drawing.Size(284, 26)
        Me.TxtBenennung.TabIndex = 1
        Me.TxtBenennung.Text = "Merkmal"
        '
        'LblTolAuswertung
        '
        Me.LblTolAuswertung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTolAuswertung.Location = New System.Drawing.Point(10, 289)
        Me.LblTolAuswertung.Name = "LblTolAuswertung"
        Me.LblTolAuswertung.Size = New System.Drawing.Size(168, 30)
        Me.LblTolAuswertung.TabIndex = 4
        Me.LblTolAuswertung.Text = "Tol. Bewertung"
        '
        'LblUT
        '
        Me.LblUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUT.Location = New System.Drawing.Point(11, 129)
        Me.LblUT.Name = "LblUT"
        Me.LblUT.Size = New System.Drawing.Size(167, 23)
        Me.LblUT.TabIndex = 3
        Me.LblUT.Text = "untere Toleranz"
        '
        'LblOT
        '
        Me.LblOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOT.Location = New System.Drawing.Point(11, 99)
        Me.LblOT.Name = "LblOT"
        Me.LblOT.Size = New System.Drawing.Size(167, 27)
        Me.LblOT.TabIndex = 2
        Me.LblOT.Text = "obere Toleranz"
        '
        'LblNennmass
        '
        Me.LblNennmass.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNennmass.Location = New System.Drawing.Point(11, 67)
        Me.LblNennmass.Name = "LblNennmass"
        Me.LblNennmass.Size = New System.Drawing.Size(167, 30)
        Me.LblNennmass.TabIndex = 1
        Me.LblNennmass.Text = "Nennmass"
        '
        'LblBenennung
        '
        Me.LblBenennung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBenennung.Location = New System.Drawing.Point(10, 31)
        Me.LblBenennung.Name = "LblBenennung"
        Me.LblBenennung.Size = New System.Drawing.Size(168, 30)
        Me.LblBenennung.TabIndex = 0
        Me.LblBenennung.Text = "Benennung"
        '
        'GroupBoxStatistik
        '
        Me.GroupBoxStatistik.Controls.Add(Me.GroupBoxStatistikDaten)
        Me.GroupBoxStatistik.Controls.Add(Me.RadioButtonStatpassiv)
        Me.GroupBoxStatistik.Controls.Add(Me.RadioButtonStataktiv)
        Me.GroupBoxStatistik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxStatistik.Location = New System.Drawing.Point(708, 85)
        Me.GroupBoxStatistik.Name = "GroupBoxStatistik"
        Me.GroupBoxStatistik.Size = New System.Drawing.Size(293, 564)
        Me.GroupBoxStatistik.TabIndex = 40
        Me.GroupBoxStatistik.TabStop = False
        Me.GroupBoxStatistik.Text = "Statistik"
        '
        'GroupBoxStatistikDaten
        '
        Me.GroupBoxStatistikDaten.Controls.Add(Me.NumericUpDownSTPAnz)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.LblStpAnz)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.CmdEGBerechnen)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.GroupBoxMW)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.GroupBoxRKTyp)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.LblHisKl)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.NumericUpDownHistogrammKl)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.LblDimension8)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.TxtEGSR)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.LblEGSR)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.LblDimension7)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.LblDimension6)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.TxtUEG)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.TxtOEG)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.LblUEG)
        Me.GroupBoxStatistikDaten.Controls.Add(Me.LblOEG)
        Me.GroupBoxStatistikDaten.Location = New System.Drawing.Point(11, 99)
        Me.GroupBoxStatistikDaten.Name = "GroupBoxStatistikDaten"
        Me.GroupBoxStatistikDaten.Size = New System.Drawing.Size(276, 459)
        Me.GroupBoxStatistikDaten.TabIndex = 2
        Me.GroupBoxStatistikDaten.TabStop = False
        Me.GroupBoxStatistikDaten.Text = "Statistikdaten"
        '
        'NumericUpDownSTPAnz
        '
        Me.NumericUpDownSTPAnz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownSTPAnz.Location = New System.Drawing.Point(207, 223)
        Me.NumericUpDownSTPAnz.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDownSTPAnz.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSTPAnz.Name = "NumericUpDownSTPAnz"
        Me.NumericUpDownSTPAnz.Size = New System.Drawing.Size(51, 26)
        Me.NumericUpDownSTPAnz.TabIndex = 30
        Me.NumericUpDownSTPAnz.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSTPAnz.Visible = False
        '
        'LblStpAnz
        '
        Me.LblStpAnz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStpAnz.Location = New System.Drawing.Point(9, 225)
        Me.LblStpAnz.Name = "LblStpAnz"
        Me.LblStpAnz.Size = New System.Drawing.Size(195, 30)
        Me.LblStpAnz.TabIndex = 32
        Me.LblStpAnz.Text = "Stichprobengröße"
        Me.LblStpAnz.Visible = False
        '
        'CmdEGBerechnen
        '
        Me.CmdEGBerechnen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEGBerechnen.Location = New System.Drawing.Point(13, 24)
        Me.CmdEGBerechnen.Name = "CmdEGBerechnen"
        Me.CmdEGBerechnen.Size = New System.Drawing.Size(252, 58)
        Me.CmdEGBerechnen.TabIndex = 25
        Me.CmdEGBerechnen.Text = "Eingriffsgrenzen berechnen"
        Me.CmdEGBerechnen.UseVisualStyleBackColor = True
        '
        'GroupBoxMW
        '
        Me.GroupBoxMW.Controls.Add(Me.RadioButtonMWGlNein)
        Me.GroupBoxMW.Controls.Add(Me.RadioButtonMWGlJa)
        Me.GroupBoxMW.Location = New System.Drawing.Point(10, 349)
        Me.GroupBoxMW.Name = "GroupBoxMW"
        Me.GroupBoxMW.Size = New System.Drawing.Size(256, 100)
        Me.GroupBoxMW.TabIndex = 30
        Me.GroupBoxMW.TabStop = False
        Me.GroupBoxMW.Text = "gleitender Mittelwert"
        '
        'RadioButtonMWGlNein
        '
        Me.RadioButtonMWGlNein.AutoSize = True
        Me.RadioButtonMWGlNein.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonMWGlNein.Location = New System.Drawing.Point(6, 55)
        Me.RadioButtonMWGlNein.Name = "RadioButtonMWGlNein"
        Me.RadioButtonMWGlNein.Size = New System.Drawing.Size(61, 24)
        Me.RadioButtonMWGlNein.TabIndex = 34
        Me.RadioButtonMWGlNein.Text = "nein"
        Me.RadioButtonMWGlNein.UseVisualStyleBackColor = True
        '
        'RadioButtonMWGlJa
        '
        Me.RadioButtonMWGlJa.AutoSize = True
        Me.RadioButtonMWGlJa.Checked = True
        Me.RadioButtonMWGlJa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonMWGlJa.Location = New System.Drawing.Point(6, 25)
        Me.RadioButtonMWGlJa.Name = "RadioButtonMWGlJa"
        Me.RadioButtonMWGlJa.Size = New System.Drawing.Size(41, 24)
        Me.RadioButtonMWGlJa.TabIndex = 33
        Me.RadioButtonMWGlJa.TabStop = True
        Me.RadioButtonMWGlJa.Text = "ja"
        Me.RadioButtonMWGlJa.UseVisualStyleBackColor = True
        '
        'GroupBoxRKTyp
        '
        Me.GroupBoxRKTyp.Controls.Add(Me.RadioButtonRKTypR)
        Me.GroupBoxRKTyp.Controls.Add(Me.RadioButtonRKTypS)
        Me.GroupBoxRKTyp.Location = New System.Drawing.Point(9, 259)
        Me.GroupBoxRKTyp.Name = "GroupBoxRKTyp"
        Me.GroupBoxRKTyp.Size = New System.Drawing.Size(256, 84)
        Me.GroupBoxRKTyp.TabIndex = 29
        Me.GroupBoxRKTyp.TabStop = False
        Me.GroupBoxRKTyp.Text = "Reglkartentyp"
        '
        'RadioButtonRKTypR
        '
        Me.RadioButtonRKTypR.AutoSize = True
        Me.RadioButtonRKTypR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonRKTypR.Location = New System.Drawing.Point(6, 55)
        Me.RadioButtonRKTypR.Name = "RadioButtonRKTypR"
        Me.RadioButtonRKTypR.Size = New System.Drawing.Size(96, 24)
        Me.RadioButtonRKTypR.TabIndex = 32
        Me.RadioButtonRKTypR.Text = "XQuer/R"
        Me.RadioButtonRKTypR.UseVisualStyleBackColor = True
        '
        'RadioButtonRKTypS
        '
        Me.RadioButtonRKTypS.AutoSize = True
        Me.RadioButtonRKTypS.Checked = True
        Me.RadioButtonRKTypS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonRKTypS.Location = New System.Drawing.Point(6, 25)
        Me.RadioButtonRKTypS.Name = "RadioButtonRKTypS"
        Me.RadioButtonRKTypS.Size = New System.Drawing.Size(95, 24)
        Me.RadioButtonRKTypS.TabIndex = 31
        Me.RadioButtonRKTypS.TabStop = True
        Me.RadioButtonRKTypS.Text = "XQuer/S"
        Me.RadioButtonRKTypS.UseVisualStyleBackColor = True
        '
        'LblHisKl
        '
        Me.LblHisKl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHisKl.Location = New System.Drawing.Point(6, 195)
        Me.LblHisKl.Name = "LblHisKl"
        Me.LblHisKl.Size = New System.Drawing.Size(195, 30)
        Me.LblHisKl.TabIndex = 28
        Me.LblHisKl.Text = "Histogrammklassen"
        '
        'NumericUpDownHistogrammKl
        '
        Me.NumericUpDownHistogrammKl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownHistogrammKl.Location = New System.Drawing.Point(207, 193)
        Me.NumericUpDownHistogrammKl.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.NumericUpDownHistogrammKl.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownHistogrammKl.Name = "NumericUpDownHistogrammKl"
        Me.NumericUpDownHistogrammKl.Size = New System.Drawing.Size(51, 26)
        Me.NumericUpDownHistogrammKl.TabIndex = 29
        Me.NumericUpDownHistogrammKl.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblDimension8
        '
        Me.LblDimension8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDimension8.Location = New System.Drawing.Point(180, 160)
        Me.LblDimension8.Name = "LblDimension8"
        Me.LblDimension8.Size = New System.Drawing.Size(61, 30)
        Me.LblDimension8.TabIndex = 26
        Me.LblDimension8.Text = "mm"
        '
        'TxtEGSR
        '
        Me.TxtEGSR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEGSR.Location = New System.Drawing.Point(99, 157)
        Me.TxtEGSR.Name = "TxtEGSR"
        Me.TxtEGSR.Size = New System.Drawing.Size(75, 26)
        Me.TxtEGSR.TabIndex = 28
        Me.TxtEGSR.Text = "0,1"
        Me.TxtEGSR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEGSR
        '
        Me.LblEGSR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEGSR.Location = New System.Drawing.Point(6, 160)
        Me.LblEGSR.Name = "LblEGSR"
        Me.LblEGSR.Size = New System.Drawing.Size(82, 30)
        Me.LblEGSR.TabIndex = 24
        Me.LblEGSR.Text = "EG S/R"
        '
        'LblDimension7
        '
        Me.LblDimension7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDimension7.Location = New System.Drawing.Point(180, 130)
        Me.LblDimension7.Name = "LblDimension7"
        Me.LblDimension7.Size = New System.Drawing.Size(61, 30)
        Me.LblDimension7.TabIndex = 23
        Me.LblDimension7.Text = "mm"
        '
        'LblDimension6
        '
        Me.LblDimension6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDimension6.Location = New System.Drawing.Point(180, 97)
        Me.LblDimension6.Name = "LblDimension6"
        Me.LblDimension6.Size = New System.Drawing.Size(61, 30)
        Me.LblDimension6.TabIndex = 22
        Me.LblDimension6.Text = "mm"
        '
        'TxtUEG
        '
        Me.TxtUEG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUEG.Location = New System.Drawing.Point(99, 124)
        Me.TxtUEG.Name = "TxtUEG"
        Me.TxtUEG.Size = New System.Drawing.Size(75, 26)
        Me.TxtUEG.TabIndex = 27
        Me.TxtUEG.Text = "0,1"
        Me.TxtUEG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOEG
        '
        Me.TxtOEG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOEG.Location = New System.Drawing.Point(99, 94)
        Me.TxtOEG.Name = "TxtOEG"
        Me.TxtOEG.Size = New System.Drawing.Size(75, 26)
        Me.TxtOEG.TabIndex = 26
        Me.TxtOEG.Text = "0,1"
        Me.TxtOEG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblUEG
        '
        Me.LblUEG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUEG.Location = New System.Drawing.Point(6, 127)
        Me.LblUEG.Name = "LblUEG"
        Me.LblUEG.Size = New System.Drawing.Size(82, 23)
        Me.LblUEG.TabIndex = 19
        Me.LblUEG.Text = "UEG"
        '
        'LblOEG
        '
        Me.LblOEG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOEG.Location = New System.Drawing.Point(6, 97)
        Me.LblOEG.Name = "LblOEG"
        Me.LblOEG.Size = New System.Drawing.Size(82, 27)
        Me.LblOEG.TabIndex = 18
        Me.LblOEG.Text = "OEG"
        '
        'RadioButtonStatpassiv
        '
        Me.RadioButtonStatpassiv.AutoSize = True
        Me.RadioButtonStatpassiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonStatpassiv.Location = New System.Drawing.Point(16, 57)
        Me.RadioButtonStatpassiv.Name = "RadioButtonStatpassiv"
        Me.RadioButtonStatpassiv.Size = New System.Drawing.Size(148, 24)
        Me.RadioButtonStatpassiv.TabIndex = 24
        Me.RadioButtonStatpassiv.Text = "Statistik passiv"
        Me.RadioButtonStatpassiv.UseVisualStyleBackColor = True
        '
        'RadioButtonStataktiv
        '
        Me.RadioButtonStataktiv.AutoSize = True
        Me.RadioButtonStataktiv.Checked = True
        Me.RadioButtonStataktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonStataktiv.Location = New System.Drawing.Point(16, 31)
        Me.RadioButtonStataktiv.Name = "RadioButtonStataktiv"
        Me.RadioButtonStataktiv.Size = New System.Drawing.Size(135, 24)
        Me.RadioButtonStataktiv.TabIndex = 23
        Me.RadioButtonStataktiv.TabStop = True
        Me.RadioButtonStataktiv.Text = "Statistik aktiv"
        Me.RadioButtonStataktiv.UseVisualStyleBackColor = True
        '
        'GroupBoxDarstellung
        '
        Me.GroupBoxDarstellung.Controls.Add(Me.GroupBoxSUrsprung)
        Me.GroupBoxDarstellung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDarstellung.Location = New System.Drawing.Point(509, 295)
        Me.GroupBoxDarstellung.Name = "GroupBoxDarstellung"
        Me.GroupBoxDarstellung.Size = New System.Drawing.Size(193, 162)
        Me.GroupBoxDarstellung.TabIndex = 41
        Me.GroupBoxDarstellung.TabStop = False
        Me.GroupBoxDarstellung.Text = "Darstellung"
        '
        'GroupBoxSUrsprung
        '
        Me.GroupBoxSUrsprung.Controls.Add(Me.RadioButtonSUrUnten)
        Me.GroupBoxSUrsprung.Controls.Add(Me.RadioButtonSUrMitte)
        Me.GroupBoxSUrsprung.Controls.Add(Me.RadioButtonSUrOben)
        Me.GroupBoxSUrsprung.Location = New System.Drawing.Point(12, 31)
        Me.GroupBoxSUrsprung.Name = "GroupBoxSUrsprung"
        Me.GroupBoxSUrsprung.Size = New System.Drawing.Size(172, 118)
        Me.GroupBoxSUrsprung.TabIndex = 0
        Me.GroupBoxSUrsprung.TabStop = False
        Me.GroupBoxSUrsprung.Text = "Säulenursprung"
        '
        'RadioButtonSUrUnten
        '
        Me.RadioButtonSUrUnten.AutoSize = True
        Me.RadioButtonSUrUnten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonSUrUnten.Location = New System.Drawing.Point(11, 85)
        Me.RadioButtonSUrUnten.Name = "RadioButtonSUrUnten"
        Me.RadioButtonSUrUnten.Size = New System.Drawing.Size(76, 24)
        Me.RadioButtonSUrUnten.TabIndex = 22
        Me.RadioButtonSUrUnten.Text = "Unten"
        Me.RadioButtonSUrUnten.UseVisualStyleBackColor = True
        '
        'RadioButtonSUrMitte
        '
        Me.RadioButtonSUrMitte.AutoSize = True
        Me.RadioButtonSUrMitte.Checked = True
        Me.RadioButtonSUrMitte.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonSUrMitte.Location = New System.Drawing.Point(11, 55)
        Me.RadioButtonSUrMitte.Name = "RadioButtonSUrMitte"
        Me.RadioButtonSUrMitte.Size = New System.Drawing.Size(67, 24)
        Me.RadioButtonSUrMitte.TabIndex = 21
        Me.RadioButtonSUrMitte.TabStop = True
        Me.RadioButtonSUrMitte.Text = "Mitte"
        Me.RadioButtonSUrMitte.UseVisualStyleBackColor = True
        '
        'RadioButtonSUrOben
        '
        Me.RadioButtonSUrOben.AutoSize = True
        Me.RadioButtonSUrOben.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonSUrOben.Location = New System.Drawing.Point(11, 25)
        Me.RadioButtonSUrOben.Name = "RadioButtonSUrOben"
        Me.RadioButtonSUrOben.Size = New System.Drawing.Size(70, 24)
        Me.RadioButtonSUrOben.TabIndex = 20
        Me.RadioButtonSUrOben.Text = "Oben"
        Me.RadioButtonSUrOben.UseVisualStyleBackColor = True
        '
        'GroupBoxKanalwahl
        '
        Me.GroupBoxKanalwahl.Controls.Add(Me.ComboBoxKanalwahl)
        Me.GroupBoxKanalwahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxKanalwahl.Location = New System.Drawing.Point(509, 567)
        Me.GroupBoxKanalwahl.Name = "GroupBoxKanalwahl"
        Me.GroupBoxKanalwahl.Size = New System.Drawing.Size(193, 82)
        Me.GroupBoxKanalwahl.TabIndex = 42
        Me.GroupBoxKanalwahl.TabStop = False
        Me.GroupBoxKanalwahl.Text = "Kanalanwahl"
        '
        'ComboBoxKanalwahl
        '
        Me.ComboBoxKanalwahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxKanalwahl.FormattingEnabled = True
        Me.ComboBoxKanalwahl.Location = New System.Drawing.Point(15, 31)
        Me.ComboBoxKanalwahl.Name = "ComboBoxKanalwahl"
        Me.ComboBoxKanalwahl.Size = New System.Drawing.Size(154, 28)
        Me.ComboBoxKanalwahl.TabIndex = 36
        Me.ComboBoxKanalwahl.Text = "T1"
        '
        'GroupBoxBedienerText
        '
        Me.GroupBoxBedienerText.Controls.Add(Me.TxtBediener)
        Me.GroupBoxBedienerText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxBedienerText.Location = New System.Drawing.Point(17, 567)
        Me.GroupBoxBedienerText.Name = "GroupBoxBedienerText"
        Me.GroupBoxBedienerText.Size = New System.Drawing.Size(489, 82)
        Me.GroupBoxBedienerText.TabIndex = 43
        Me.GroupBoxBedienerText.TabStop = False
        Me.GroupBoxBedienerText.Text = "Text Bedienerhinweis"
        '
        'TxtBediener
        '
        Me.TxtBediener.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBediener.Location = New System.Drawing.Point(14, 33)
        Me.TxtBediener.Name = "TxtBediener"
        Me.TxtBediener.Size = New System.Drawing.Size(469, 26)
        Me.TxtBediener.TabIndex = 35
        Me.TxtBediener.Text = "Bedienerhinweis"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.DRADELIX_lormenia_logo_2009_4c
        Me.PictureBox1.Location = New System.Drawing.Point(813, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(188, 78)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 44
        Me.PictureBox1.TabStop = False
        '
        'GroupBoxAttributiv
        '
        Me.GroupBoxAttributiv.Controls.Add(Me.TxtNIO)
        Me.GroupBoxAttributiv.Controls.Add(Me.TxtIO)
        Me.GroupBoxAttributiv.Controls.Add(Me.LblNIO)
        Me.GroupBoxAttributiv.Controls.Add(Me.LblIO)
        Me.GroupBoxAttributiv.Controls.Add(Me.RadioButtonattributivNein)
        Me.GroupBoxAttributiv.Controls.Add(Me.RadioButtonattributivJa)
        Me.GroupBoxAttributiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAttributiv.Location = New System.Drawing.Point(509, 85)
        Me.GroupBoxAttributiv.Name = "GroupBoxAttributiv"
        Me.GroupBoxAttributiv.Size = New System.Drawing.Size(193, 206)
        Me.GroupBoxAttributiv.TabIndex = 45
        Me.GroupBoxAttributiv.TabStop = False
        Me.GroupBoxAttributiv.Text = "attributives Merkmal"
        '
        'TxtNIO
        '
        Me.TxtNIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNIO.Location = New System.Drawing.Point(9, 163)
        Me.TxtNIO.Name = "TxtNIO"
        Me.TxtNIO.Size = New System.Drawing.Size(175, 26)
        Me.TxtNIO.TabIndex = 19
        Me.TxtNIO.Text = "nicht vorhanden"
        Me.TxtNIO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtIO
        '
        Me.TxtIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIO.Location = New System.Drawing.Point(9, 103)
        Me.TxtIO.Name = "TxtIO"
        Me.TxtIO.Size = New System.Drawing.Size(175, 26)
        Me.TxtIO.TabIndex = 18
        Me.TxtIO.Text = "vorhanden"
        Me.TxtIO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblNIO
        '
        Me.LblNIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNIO.Location = New System.Drawing.Point(8, 142)
        Me.LblNIO.Name = "LblNIO"
        Me.LblNIO.Size = New System.Drawing.Size(154, 24)
        Me.LblNIO.TabIndex = 8
        Me.LblNIO.Text = "Text n.i.O."
        '
        'LblIO
        '
        Me.LblIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIO.Location = New System.Drawing.Point(8, 84)
        Me.LblIO.Name = "LblIO"
        Me.LblIO.Size = New System.Drawing.Size(154, 30)
        Me.LblIO.TabIndex = 7
        Me.LblIO.Text = "Text i.O."
        '
        'RadioButtonattributivNein
        '
        Me.RadioButtonattributivNein.AutoSize = True
        Me.RadioButtonattributivNein.Checked = True
        Me.RadioButtonattributivNein.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonattributivNein.Location = New System.Drawing.Point(123, 47)
        Me.RadioButtonattributivNein.Name = "RadioButtonattributivNein"
        Me.RadioButtonattributivNein.Size = New System.Drawing.Size(61, 24)
        Me.RadioButtonattributivNein.TabIndex = 17
        Me.RadioButtonattributivNein.TabStop = True
        Me.RadioButtonattributivNein.Text = "nein"
        Me.RadioButtonattributivNein.UseVisualStyleBackColor = True
        '
        'RadioButtonattributivJa
        '
        Me.RadioButtonattributivJa.AutoSize = True
        Me.RadioButtonattributivJa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonattributivJa.Location = New System.Drawing.Point(12, 47)
        Me.RadioButtonattributivJa.Name = "RadioButtonattributivJa"
        Me.RadioButtonattributivJa.Size = New System.Drawing.Size(41, 24)
        Me.RadioButtonattributivJa.TabIndex = 16
        Me.RadioButtonattributivJa.Text = "ja"
        Me.RadioButtonattributivJa.UseVisualStyleBackColor = True
        '
        'GroupBoxTB
        '
        Me.GroupBoxTB.Controls.Add(Me.PBoxTB)
        Me.GroupBoxTB.Controls.Add(Me.CmdTBPfad)
        Me.GroupBoxTB.Controls.Add(Me.TxtTBPfad)
        Me.GroupBoxTB.Controls.Add(Me.RadioButtonTBnein)
        Me.GroupBoxTB.Controls.Add(Me.RadioButtonTBja)
        Me.GroupBoxTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxTB.Location = New System.Drawing.Point(17, 468)
        Me.GroupBoxTB.Name = "GroupBoxTB"
        Me.GroupBoxTB.Size = New System.Drawing.Size(685, 93)
        Me.GroupBoxTB.TabIndex = 46
        Me.GroupBoxTB.TabStop = False
        Me.GroupBoxTB.Text = "Teilebild"
        '
        'PBoxTB
        '
        Me.PBoxTB.Location = New System.Drawing.Point(528, 15)
        Me.PBoxTB.Name = "PBoxTB"
        Me.PBoxTB.Size = New System.Drawing.Size(116, 66)
        Me.PBoxTB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBoxTB.TabIndex = 13
        Me.PBoxTB.TabStop = False
        '
        'CmdTBPfad
        '
        Me.CmdTBPfad.Image = CType(resources.GetObject("CmdTBPfad.Image"), System.Drawing.Image)
        Me.CmdTBPfad.Location = New System.Drawing.Point(435, 55)
        Me.CmdTBPfad.Name = "CmdTBPfad"
        Me.CmdTBPfad.Size = New System.Drawing.Size(34, 25)
        Me.CmdTBPfad.TabIndex = 15
        Me.CmdTBPfad.UseVisualStyleBackColor = True
        '
        'TxtTBPfad
        '
        Me.TxtTBPfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTBPfad.Location = New System.Drawing.Point(11, 55)
        Me.TxtTBPfad.Name = "TxtTBPfad"
        Me.TxtTBPfad.Size = New System.Drawing.Size(411, 26)
        Me.TxtTBPfad.TabIndex = 14
        '
        'RadioButtonTBnein
        '
        Me.RadioButtonTBnein.AutoSize = True
        Me.RadioButtonTBnein.Checked = True
        Me.RadioButtonTBnein.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonTBnein.Location = New System.Drawing.Point(361, 25)
        Me.RadioButtonTBnein.Name = "RadioButtonTBnein"
        Me.RadioButtonTBnein.Size = New System.Drawing.Size(61, 24)
        Me.RadioButtonTBnein.TabIndex = 13
        Me.RadioButtonTBnein.TabStop = True
        Me.RadioButtonTBnein.Text = "nein"
        Me.RadioButtonTBnein.UseVisualStyleBackColor = True
        '
        'RadioButtonTBja
        '
        Me.RadioButtonTBja.AutoSize = True
        Me.RadioButtonTBja.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonTBja.Location = New System.Drawing.Point(11, 25)
        Me.RadioButtonTBja.Name = "RadioButtonTBja"
        Me.RadioButtonTBja.Size = New System.Drawing.Size(41, 24)
        Me.RadioButtonTBja.TabIndex = 12
        Me.RadioButtonTBja.Text = "ja"
        Me.RadioButtonTBja.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'LblOffset
        '
        Me.LblOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOffset.Location = New System.Drawing.Point(225, 326)
        Me.LblOffset.Name = "LblOffset"
        Me.LblOffset.Size = New System.Drawing.Size(68, 30)
        Me.LblOffset.TabIndex = 24
        Me.LblOffset.Text = "Offset"
        '
        'TxtOffset
        '
        Me.TxtOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOffset.Location = New System.Drawing.Point(288, 323)
        Me.TxtOffset.Name = "TxtOffset"
        Me.TxtOffset.Size = New System.Drawing.Size(80, 26)
        Me.TxtOffset.TabIndex = 11
        Me.TxtOffset.Text = "0,0"
        Me.TxtOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblDimension9
        '
        Me.LblDimension9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDimension9.Location = New System.Drawing.Point(374, 324)
        Me.LblDimension9.Name = "LblDimension9"
        Me.LblDimension9.Size = New System.Drawing.Size(83, 30)
        Me.LblDimension9.TabIndex = 26
        Me.LblDimension9.Text = "mm"
        '
        'FormMerkmalsdaten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdEnd
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBoxTB)
        Me.Controls.Add(Me.GroupBoxAttributiv)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBoxBedienerText)
        Me.Controls.Add(Me.GroupBoxKanalwahl)
        Me.Controls.Add(Me.GroupBoxDarstellung)
        Me.Controls.Add(Me.GroupBoxStatistik)
        Me.Controls.Add(Me.GroupBoxAllgemMerkDaten)
        Me.Controls.Add(Me.LblMerkNr)
        Me.Controls.Add(Me.ComboBoxMerkNr)
        Me.Controls.Add(Me.CmdMinus)
        Me.Controls.Add(Me.CmdPlus)
        Me.Controls.Add(Me.CmdVorlageNehmen)
        Me.Controls.Add(Me.CmdVorlageSpeichern)
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.CmdEnd)
        Me.KeyPreview = True
        Me.Name = "FormMerkmalsdaten"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Merkmalsdaten"
        Me.GroupBoxAllgemMerkDaten.ResumeLayout(False)
        Me.GroupBoxAllgemMerkDaten.PerformLayout()
        Me.GroupBoxStatistik.ResumeLayout(False)
        Me.GroupBoxStatistik.PerformLayout()
        Me.GroupBoxStatistikDaten.ResumeLayout(False)
        Me.GroupBoxStatistikDaten.PerformLayout()
        CType(Me.NumericUpDownSTPAnz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxMW.ResumeLayout(False)
        Me.GroupBoxMW.PerformLayout()
        Me.GroupBoxRKTyp.ResumeLayout(False)
        Me.GroupBoxRKTyp.PerformLayout()
        CType(Me.NumericUpDownHistogrammKl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDarstellung.ResumeLayout(False)
        Me.GroupBoxSUrsprung.ResumeLayout(False)
        Me.GroupBoxSUrsprung.PerformLayout()
        Me.GroupBoxKanalwahl.ResumeLayout(False)
        Me.GroupBoxBedienerText.ResumeLayout(False)
        Me.GroupBoxBedienerText.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAttributiv.ResumeLayout(False)
        Me.GroupBoxAttributiv.PerformLayout()
        Me.GroupBoxTB.ResumeLayout(False)
        Me.GroupBoxTB.PerformLayout()
        CType(Me.PBoxTB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
