Partial Public Class FormMessinterfaceSelect
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LblInterfaceListe = New System.Windows.Forms.Label()
        Me.CmdUebernahme = New System.Windows.Forms.Button()
        Me.CmdEnd = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBoxEnable = New System.Windows.Forms.GroupBox()
        Me.CheckBoxDTR = New System.Windows.Forms.CheckBox()
        Me.CheckBoxUSRRTS = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRTS = New System.Windows.Forms.CheckBox()
        Me.GroupBoxHDS = New System.Windows.Forms.GroupBox()
        Me.RadioButtonRTSXOn = New System.Windows.Forms.RadioButton()
        Me.RadioButtonHDSXonXOff = New System.Windows.Forms.RadioButton()
        Me.RadioButtonHDSRTSCTS = New System.Windows.Forms.RadioButton()
        Me.RadioButtonHDSNone = New System.Windows.Forms.RadioButton()
        Me.LblCOM = New System.Windows.Forms.Label()
        Me.ComboBoxCOM = New System.Windows.Forms.ComboBox()
        Me.LblParity = New System.Windows.Forms.Label()
        Me.ComboBoxParity = New System.Windows.Forms.ComboBox()
        Me.LblStop = New System.Windows.Forms.Label()
        Me.ComboBoxStopp = New System.Windows.Forms.ComboBox()
        Me.LblDatenbits = New System.Windows.Forms.Label()
        Me.ComboBoxDaten = New System.Windows.Forms.ComboBox()
        Me.LblBaud = New System.Windows.Forms.Label()
        Me.ComboBoxBaud = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CheckBoxDTRAnforderung = New System.Windows.Forms.CheckBox()
        Me.LblDisableAll = New System.Windows.Forms.Label()
        Me.TxtDisableAll = New System.Windows.Forms.TextBox()
        Me.LblEndzeichen2 = New System.Windows.Forms.Label()
        Me.LblEndzeichen1 = New System.Windows.Forms.Label()
        Me.ComboBoxEndzeichen2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxEndZeichen1 = New System.Windows.Forms.ComboBox()
        Me.LblAbschlusszeichen = New System.Windows.Forms.Label()
        Me.LblFaktor = New System.Windows.Forms.Label()
        Me.TxtFaktor = New System.Windows.Forms.TextBox()
        Me.LblEndPos = New System.Windows.Forms.Label()
        Me.LblAnfPos = New System.Windows.Forms.Label()
        Me.TxtEndPos = New System.Windows.Forms.TextBox()
        Me.TxtAnfPos = New System.Windows.Forms.TextBox()
        Me.LblPosText = New System.Windows.Forms.Label()
        Me.LblAnzNachkomma = New System.Windows.Forms.Label()
        Me.TxtAnzNachkomma = New System.Windows.Forms.TextBox()
        Me.LblAnzKanal = New System.Windows.Forms.Label()
        Me.TxtAnzKanal = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TxtSend16 = New System.Windows.Forms.TextBox()
        Me.TxtSend15 = New System.Windows.Forms.TextBox()
        Me.TxtSend14 = New System.Windows.Forms.TextBox()
        Me.TxtSend13 = New System.Windows.Forms.TextBox()
        Me.TxtSend12 = New System.Windows.Forms.TextBox()
        Me.TxtSend11 = New System.Windows.Forms.TextBox()
        Me.TxtSend10 = New System.Windows.Forms.TextBox()
        Me.TxtSend9 = New System.Windows.Forms.TextBox()
        Me.TxtSend8 = New System.Windows.Forms.TextBox()
        Me.TxtSend7 = New System.Windows.Forms.TextBox()
        Me.TxtSend6 = New System.Windows.Forms.TextBox()
        Me.TxtSend5 = New System.Windows.Forms.TextBox()
        Me.TxtSend4 = New System.Windows.Forms.TextBox()
        Me.TxtSend3 = New System.Windows.Forms.TextBox()
        Me.TxtSend2 = New System.Windows.Forms.TextBox()
        Me.TxtSend1 = New System.Windows.Forms.TextBox()
        Me.LblSend16 = New System.Windows.Forms.Label()
        Me.LblSend15 = New System.Windows.Forms.Label()
        Me.LblSend14 = New System.Windows.Forms.Label()
        Me.LblSend13 = New System.Windows.Forms.Label()
        Me.LblSend12 = New System.Windows.Forms.Label()
        Me.LblSend11 = New System.Windows.Forms.Label()
        Me.LblSend10 = New System.Windows.Forms.Label()
        Me.LblSend9 = New System.Windows.Forms.Label()
        Me.LblSend8 = New System.Windows.Forms.Label()
        Me.LblSend7 = New System.Windows.Forms.Label()
        Me.LblSend6 = New System.Windows.Forms.Label()
        Me.LblSend5 = New System.Windows.Forms.Label()
        Me.LblSend4 = New System.Windows.Forms.Label()
        Me.LblSend3 = New System.Windows.Forms.Label()
        Me.LblSend2 = New System.Windows.Forms.Label()
        Me.LblSend1 = New System.Windows.Forms.Label()
        Me.LblKanalSende = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TxtIdent16 = New System.Windows.Forms.TextBox()
        Me.TxtIdent15 = New System.Windows.Forms.TextBox()
        Me.TxtIdent14 = New System.Windows.Forms.TextBox()
        Me.TxtIdent13 = New System.Windows.Forms.TextBox()
        Me.TxtIdent12 = New System.Windows.Forms.TextBox()
        Me.TxtIdent11 = New System.Windows.Forms.TextBox()
        Me.TxtIdent10 = New System.Windows.Forms.TextBox()
        Me.TxtIdent9 = New System.Windows.Forms.TextBox()
        Me.TxtIdent8 = New System.Windows.Forms.TextBox()
        Me.TxtIdent7 = New System.Windows.Forms.TextBox()
        Me.TxtIdent6 = New System.Windows.Forms.TextBox()
        Me.TxtIdent5 = New System.Windows.Forms.TextBox()
        Me.TxtIdent4 = New System.Windows.Forms.TextBox()
        Me.TxtIdent3 = New System.Windows.Forms.TextBox()
        Me.TxtIdent2 = New System.Windows.Forms.TextBox()
        Me.TxtIdent1 = New System.Windows.Forms.TextBox()
        Me.LblIdent16 = New System.Windows.Forms.Label()
        Me.LblIdent15 = New System.Windows.Forms.Label()
        Me.LblIdent14 = New System.Windows.Forms.Label()
        Me.LblIdent13 = New System.Windows.Forms.Label()
        Me.LblIdent12 = New System.Windows.Forms.Label()
        Me.LblIdent11 = New System.Windows.Forms.Label()
        Me.LblIdent10 = New System.Windows.Forms.Label()
        Me.LblIdent9 = New System.Windows.Forms.Label()
        Me.LblIdent8 = New System.Windows.Forms.Label()
        Me.LblIdent7 = New System.Windows.Forms.Label()
        Me.LblIdent6 = New System.Windows.Forms.Label()
        Me.LblIdent5 = New System.Windows.Forms.Label()
        Me.LblIdent4 = New System.Windows.Forms.Label()
        Me.LblIdent3 = New System.Windows.Forms.Label()
        Me.LblIdent2 = New System.Windows.Forms.Label()
        Me.LblIdent1 = New System.Windows.Forms.Label()
        Me.LblKanalEmpfang = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TxtInit16 = New System.Windows.Forms.TextBox()
        Me.TxtInit15 = New System.Windows.Forms.TextBox()
        Me.TxtInit14 = New System.Windows.Forms.TextBox()
        Me.TxtInit13 = New System.Windows.Forms.TextBox()
        Me.TxtInit12 = New System.Windows.Forms.TextBox()
        Me.TxtInit11 = New System.Windows.Forms.TextBox()
        Me.TxtInit10 = New System.Windows.Forms.TextBox()
        Me.TxtInit9 = New System.Windows.Forms.TextBox()
        Me.TxtInit8 = New System.Windows.Forms.TextBox()
        Me.TxtInit7 = New System.Windows.Forms.TextBox()
        Me.TxtInit6 = New System.Windows.Forms.TextBox()
        Me.TxtInit5 = New System.Windows.Forms.TextBox()
        Me.TxtInit4 = New System.Windows.Forms.TextBox()
        Me.TxtInit3 = New System.Windows.Forms.TextBox()
        Me.TxtInit2 = New System.Windows.Forms.TextBox()
        Me.TxtInit1 = New System.Windows.Forms.TextBox()
        Me.LblInit16 = New System.Windows.Forms.Label()
        Me.LblInit15 = New System.Windows.Forms.Label()
        Me.LblInit14 = New System.Windows.Forms.Label()
        Me.LblInit13 = New System.Windows.Forms.Label()
        Me.LblInit12 = New System.Windows.Forms.Label()
        Me.LblInit11 = New System.Windows.Forms.Label()
        Me.LblInit10 = New System.Windows.Forms.Label()
        Me.LblInit9 = New System.Windows.Forms.Label()
        Me.LblInit8 = New System.Windows.Forms.Label()
        Me.LblInit7 = New System.Windows.Forms.Label()
        Me.LblInit6 = New System.Windows.Forms.Label()
        Me.LblInit5 = New System.Windows.Forms.Label()
        Me.LblInit4 = New System.Windows.Forms.Label()
        Me.LblInit3 = New System.Windows.Forms.Label()
        Me.LblInit2 = New System.Windows.Forms.Label()
        Me.LblInit1 = New System.Windows.Forms.Label()
        Me.LblKanalInit = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TxtDeInit16 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit15 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit14 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit13 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit12 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit11 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit10 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit9 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit8 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit7 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit6 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit5 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit4 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit3 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit2 = New System.Windows.Forms.TextBox()
        Me.TxtDeInit1 = New System.Windows.Forms.TextBox()
        Me.LblDeInit16 = New System.Windows.Forms.Label()
        Me.LblDeInit15 = New System.Windows.Forms.Label()
        Me.LblDeInit14 = New System.Windows.Forms.Label()
        Me.LblDeInit13 = New System.Windows.Forms.Label()
        Me.LblDeInit12 = New System.Windows.Forms.Label()
        Me.LblDeInit11 = New System.Windows.Forms.Label()
        Me.LblDeInit10 = New System.Windows.Forms.Label()
        Me.LblDeInit9 = New System.Windows.Forms.Label()
        Me.LblDeInit8 = New System.Windows.Forms.Label()
        Me.LblDeInit7 = New System.Windows.Forms.Label()
        Me.LblDeInit6 = New System.Windows.Forms.Label()
        Me.LblDeInit5 = New System.Windows.Forms.Label()
        Me.LblDeInit4 = New System.Windows.Forms.Label()
        Me.LblDeInit3 = New System.Windows.Forms.Label()
        Me.LblDeInit2 = New System.Windows.Forms.Label()
        Me.LblDeInit1 = New System.Windows.Forms.Label()
        Me.LblKanalDeInit = New System.Windows.Forms.Label()
        Me.GroupBoxTest = New System.Windows.Forms.GroupBox()
        Me.TxtMessstr = New System.Windows.Forms.TextBox()
        Me.LblMessstr = New System.Windows.Forms.Label()
        Me.CmdSend = New System.Windows.Forms.Button()
        Me.LblReciveString = New System.Windows.Forms.Label()
        Me.TxtReciveString = New System.Windows.Forms.TextBox()
        Me.LblSendString = New System.Windows.Forms.Label()
        Me.TxtSendString = New System.Windows.Forms.TextBox()
        Me.LblArtikelNr = New System.Windows.Forms.Label()
        Me.CmdNeu = New System.Windows.Forms.Button()
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.TxtBoxInfo = New System.Windows.Forms.TextBox()
        Me.CmdSelect = New System.Windows.Forms.Button()
        Me.LblAktDisc = New System.Windows.Forms.Label()
        Me.TxtAktDiscName = New System.Windows.Forms.TextBox()
        Me.ComboBoxInterfaceliste = New System.Windows.Forms.ComboBox()
        Me.ComboBoxArtikelNrListe = New System.Windows.Forms.ComboBox()
        Me.TimerAktWerte = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDTRAnforderung = New System.Windows.Forms.Timer(Me.components)
        Me.TextBoxTastatur = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.GroupBoxEnable.SuspendLayout
        Me.GroupBoxHDS.SuspendLayout
        Me.TabPage2.SuspendLayout
        Me.TabPage3.SuspendLayout
        Me.TabPage4.SuspendLayout
        Me.TabPage5.SuspendLayout
        Me.TabPage6.SuspendLayout
        Me.GroupBoxTest.SuspendLayout
        Me.SuspendLayout
        '
        'LblInterfaceListe
        '
        Me.LblInterfaceListe.AutoSize = true
        Me.LblInterfaceListe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblInterfaceListe.Location = New System.Drawing.Point(19, 135)
        Me.LblInterfaceListe.Name = "LblInterfaceListe"
        Me.LblInterfaceListe.Size = New System.Drawing.Size(113, 20)
        Me.LblInterfaceListe.TabIndex = 2
        Me.LblInterfaceListe.Text = "Bezeichnung"
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CmdUebernahme.Location = New System.Drawing.Point(635, 655)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(174, 49)
        Me.CmdUebernahme.TabIndex = 79
        Me.CmdUebernahme.Text = "Übernehmen"
        Me.CmdUebernahme.UseVisualStyleBackColor = true
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CmdEnd.Location = New System.Drawing.Point(815, 655)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(174, 49)
        Me.CmdEnd.TabIndex = 80
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = true
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TabControl1.Location = New System.Drawing.Point(351, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(638, 626)
        Me.TabControl1.TabIndex = 57
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBoxEnable)
        Me.TabPage1.Controls.Add(Me.GroupBoxHDS)
        Me.TabPage1.Controls.Add(Me.LblCOM)
        Me.TabPage1.Controls.Add(Me.ComboBoxCOM)
        Me.TabPage1.Controls.Add(Me.LblParity)
        Me.TabPage1.Controls.Add(Me.ComboBoxParity)
        Me.TabPage1.Controls.Add(Me.LblStop)
        Me.TabPage1.Controls.Add(Me.ComboBoxStopp)
        Me.TabPage1.Controls.Add(Me.LblDatenbits)
        Me.TabPage1.Controls.Add(Me.ComboBoxDaten)
        Me.TabPage1.Controls.Add(Me.LblBaud)
        Me.TabPage1.Controls.Add(Me.ComboBoxBaud)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(630, 593)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "COM"
        Me.TabPage1.UseVisualStyleBackColor = true
        '
        'GroupBoxEnable
        '
        Me.GroupBoxEnable.Controls.Add(Me.CheckBoxDTR)
        Me.GroupBoxEnable.Controls.Add(Me.CheckBoxUSRRTS)
        Me.GroupBoxEnable.Controls.Add(Me.CheckBoxRTS)
        Me.GroupBoxEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBoxEnable.Location = New System.Drawing.Point(33, 417)
        Me.GroupBoxEnable.Name = "GroupBoxEnable"
        Me.GroupBoxEnable.Size = New System.Drawing.Size(332, 171)
        Me.GroupBoxEnable.TabIndex = 21
        Me.GroupBoxEnable.TabStop = false
        Me.GroupBoxEnable.Text = "Steuerleitungen"
        '
        'CheckBoxDTR
        '
        Me.CheckBoxDTR.Checked = true
        Me.CheckBoxDTR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDTR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CheckBoxDTR.Location = New System.Drawing.Point(19, 114)
        Me.CheckBoxDTR.Name = "CheckBoxDTR"
        Me.CheckBoxDTR.Size = New System.Drawing.Size(295, 29)
        Me.CheckBoxDTR.TabIndex = 2
        Me.CheckBoxDTR.Text = "DTR enable"
        Me.CheckBoxDTR.UseVisualStyleBackColor = true
        '
        'CheckBoxUSRRTS
        '
        Me.CheckBoxUSRRTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CheckBoxUSRRTS.Location = New System.Drawing.Point(19, 71)
        Me.CheckBoxUSRRTS.Name = "CheckBoxUSRRTS"
        Me.CheckBoxUSRRTS.Size = New System.Drawing.Size(295, 29)
        Me.CheckBoxUSRRTS.TabIndex = 1
        Me.CheckBoxUSRRTS.Text = "User RTS enable"
        Me.CheckBoxUSRRTS.UseVisualStyleBackColor = true
        '
        'CheckBoxRTS
        '
        Me.CheckBoxRTS.Checked = true
        Me.CheckBoxRTS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxRTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CheckBoxRTS.Location = New System.Drawing.Point(19, 35)
        Me.CheckBoxRTS.Name = "CheckBoxRTS"
        Me.CheckBoxRTS.Size = New System.Drawing.Size(295, 29)
        Me.CheckBoxRTS.TabIndex = 0
        Me.CheckBoxRTS.Text = "RTS enable"
        Me.CheckBoxRTS.UseVisualStyleBackColor = true
        '
        'GroupBoxHDS
        '
        Me.GroupBoxHDS.Controls.Add(Me.RadioButtonRTSXOn)
        Me.GroupBoxHDS.Controls.Add(Me.RadioButtonHDSXonXOff)
        Me.GroupBoxHDS.Controls.Add(Me.RadioButtonHDSRTSCTS)
        Me.GroupBoxHDS.Controls.Add(Me.RadioButtonHDSNone)
        Me.GroupBoxHDS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBoxHDS.Location = New System.Drawing.Point(30, 213)
        Me.GroupBoxHDS.Name = "GroupBoxHDS"
        Me.GroupBoxHDS.Size = New System.Drawing.Size(335, 198)
        Me.GroupBoxHDS.TabIndex = 20
        Me.GroupBoxHDS.TabStop = false
        Me.GroupBoxHDS.Text = "Handshake"
        '
        'RadioButtonRTSXOn
        '
        Me.RadioButtonRTSXOn.AutoSize = true
        Me.RadioButtonRTSXOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.RadioButtonRTSXOn.Location = New System.Drawing.Point(23, 136)
        Me.RadioButtonRTSXOn.Name = "RadioButtonRTSXOn"
        Me.RadioButtonRTSXOn.Size = New System.Drawing.Size(238, 24)
        Me.RadioButtonRTSXOn.TabIndex = 11
        Me.RadioButtonRTSXOn.Text = "RTS / CTS und XOn / XOff"
        Me.RadioButtonRTSXOn.UseVisualStyleBackColor = true
        '
        'RadioButtonHDSXonXOff
        '
        Me.RadioButtonHDSXonXOff.AutoSize = true
        Me.RadioButtonHDSXonXOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.RadioButtonHDSXonXOff.Location = New System.Drawing.Point(23, 107)
        Me.RadioButtonHDSXonXOff.Name = "RadioButtonHDSXonXOff"
        Me.RadioButtonHDSXonXOff.Size = New System.Drawing.Size(114, 24)
        Me.RadioButtonHDSXonXOff.TabIndex = 10
        Me.RadioButtonHDSXonXOff.Text = "XOn / XOff"
        Me.RadioButtonHDSXonXOff.UseVisualStyleBackColor = true
        '
        'RadioButtonHDSRTSCTS
        '
        Me.RadioButtonHDSRTSCTS.AutoSize = true
        Me.RadioButtonHDSRTSCTS.Checked = true
        Me.RadioButtonHDSRTSCTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.RadioButtonHDSRTSCTS.Location = New System.Drawing.Point(23, 77)
        Me.RadioButtonHDSRTSCTS.Name = "RadioButtonHDSRTSCTS"
        Me.RadioButtonHDSRTSCTS.Size = New System.Drawing.Size(111, 24)
        Me.RadioButtonHDSRTSCTS.TabIndex = 9
        Me.RadioButtonHDSRTSCTS.TabStop = true
        Me.RadioButtonHDSRTSCTS.Text = "RTS / CTS"
        Me.RadioButtonHDSRTSCTS.UseVisualStyleBackColor = true
        '
        'RadioButtonHDSNone
        '
        Me.RadioButtonHDSNone.AutoSize = true
        Me.RadioButtonHDSNone.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.RadioButtonHDSNone.Location = New System.Drawing.Point(23, 47)
        Me.RadioButtonHDSNone.Name = "RadioButtonHDSNone"
        Me.RadioButtonHDSNone.Size = New System.Drawing.Size(156, 24)
        Me.RadioButtonHDSNone.TabIndex = 8
        Me.RadioButtonHDSNone.Text = "kein Handshake"
        Me.RadioButtonHDSNone.UseVisualStyleBackColor = true
        '
        'LblCOM
        '
        Me.LblCOM.AutoSize = true
        Me.LblCOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblCOM.Location = New System.Drawing.Point(160, 32)
        Me.LblCOM.Name = "LblCOM"
        Me.LblCOM.Size = New System.Drawing.Size(48, 20)
        Me.LblCOM.TabIndex = 19
        Me.LblCOM.Text = "COM"
        '
        'ComboBoxCOM
        '
        Me.ComboBoxCOM.FormattingEnabled = true
        Me.ComboBoxCOM.Location = New System.Drawing.Point(27, 32)
        Me.ComboBoxCOM.Name = "ComboBoxCOM"
        Me.ComboBoxCOM.Size = New System.Drawing.Size(111, 28)
        Me.ComboBoxCOM.TabIndex = 3
        '
        'LblParity
        '
        Me.LblParity.AutoSize = true
        Me.LblParity.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblParity.Location = New System.Drawing.Point(160, 168)
        Me.LblParity.Name = "LblParity"
        Me.LblParity.Size = New System.Drawing.Size(62, 20)
        Me.LblParity.TabIndex = 17
        Me.LblParity.Text = "Parität"
        '
        'ComboBoxParity
        '
        Me.ComboBoxParity.FormattingEnabled = true
        Me.ComboBoxParity.Location = New System.Drawing.Point(27, 168)
        Me.ComboBoxParity.Name = "ComboBoxParity"
        Me.ComboBoxParity.Size = New System.Drawing.Size(111, 28)
        Me.ComboBoxParity.TabIndex = 7
        '
        'LblStop
        '
        Me.LblStop.AutoSize = true
        Me.LblStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblStop.Location = New System.Drawing.Point(160, 134)
        Me.LblStop.Name = "LblStop"
        Me.LblStop.Size = New System.Drawing.Size(86, 20)
        Me.LblStop.TabIndex = 15
        Me.LblStop.Text = "Stoppbits"
        '
        'ComboBoxStopp
        '
        Me.ComboBoxStopp.FormattingEnabled = true
        Me.ComboBoxStopp.Location = New System.Drawing.Point(27, 134)
        Me.ComboBoxStopp.Name = "ComboBoxStopp"
        Me.ComboBoxStopp.Size = New System.Drawing.Size(111, 28)
        Me.ComboBoxStopp.TabIndex = 6
        '
        'LblDatenbits
        '
        Me.LblDatenbits.AutoSize = true
        Me.LblDatenbits.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblDatenbits.Location = New System.Drawing.Point(160, 100)
        Me.LblDatenbits.Name = "LblDatenbits"
        Me.LblDatenbits.Size = New System.Drawing.Size(87, 20)
        Me.LblDatenbits.TabIndex = 13
        Me.LblDatenbits.Text = "Datenbits"
        '
        'ComboBoxDaten
        '
        Me.ComboBoxDaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ComboBoxDaten.FormattingEnabled = true
        Me.ComboBoxDaten.Location = New System.Drawing.Point(27, 100)
        Me.ComboBoxDaten.Name = "ComboBoxDaten"
        Me.ComboBoxDaten.Size = New System.Drawing.Size(111, 28)
        Me.ComboBoxDaten.TabIndex = 5
        '
        'LblBaud
        '
        Me.LblBaud.AutoSize = true
        Me.LblBaud.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblBaud.Location = New System.Drawing.Point(160, 66)
        Me.LblBaud.Name = "LblBaud"
        Me.LblBaud.Size = New System.Drawing.Size(83, 20)
        Me.LblBaud.TabIndex = 11
        Me.LblBaud.Text = "Baudrate"
        '
        'ComboBoxBaud
        '
        Me.ComboBoxBaud.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ComboBoxBaud.FormattingEnabled = true
        Me.ComboBoxBaud.Location = New System.Drawing.Point(27, 66)
        Me.ComboBoxBaud.Name = "ComboBoxBaud"
        Me.ComboBoxBaud.Size = New System.Drawing.Size(111, 28)
        Me.ComboBoxBaud.TabIndex = 4
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CheckBoxDTRAnforderung)
        Me.TabPage2.Controls.Add(Me.LblDisableAll)
        Me.TabPage2.Controls.Add(Me.TxtDisableAll)
        Me.TabPage2.Controls.Add(Me.LblEndzeichen2)
        Me.TabPage2.Controls.Add(Me.LblEndzeichen1)
        Me.TabPage2.Controls.Add(Me.ComboBoxEndzeichen2)
        Me.TabPage2.Controls.Add(Me.ComboBoxEndZeichen1)
        Me.TabPage2.Controls.Add(Me.LblAbschlusszeichen)
        Me.TabPage2.Controls.Add(Me.LblFaktor)
        Me.TabPage2.Controls.Add(Me.TxtFaktor)
        Me.TabPage2.Controls.Add(Me.LblEndPos)
        Me.TabPage2.Controls.Add(Me.LblAnfPos)
        Me.TabPage2.Controls.Add(Me.TxtEndPos)
        Me.TabPage2.Controls.Add(Me.TxtAnfPos)
        Me.TabPage2.Controls.Add(Me.LblPosText)
        Me.TabPage2.Controls.Add(Me.LblAnzNachkomma)
        Me.TabPage2.Controls.Add(Me.TxtAnzNachkomma)
        Me.TabPage2.Controls.Add(Me.LblAnzKanal)
        Me.TabPage2.Controls.Add(Me.TxtAnzKanal)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(630, 593)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Allgemein"
        Me.TabPage2.UseVisualStyleBackColor = true
        '
        'CheckBoxDTRAnforderung
        '
        Me.CheckBoxDTRAnforderung.AutoSize = true
        Me.CheckBoxDTRAnforderung.Location = New System.Drawing.Point(28, 457)
        Me.CheckBoxDTRAnforderung.Name = "CheckBoxDTRAnforderung"
        Me.CheckBoxDTRAnforderung.Size = New System.Drawing.Size(266, 24)
        Me.CheckBoxDTRAnforderung.TabIndex = 36
        Me.CheckBoxDTRAnforderung.Text = "Datenanforderung durch DTR"
        Me.CheckBoxDTRAnforderung.UseVisualStyleBackColor = true
        '
        'LblDisableAll
        '
        Me.LblDisableAll.AutoSize = true
        Me.LblDisableAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblDisableAll.Location = New System.Drawing.Point(140, 401)
        Me.LblDisableAll.Name = "LblDisableAll"
        Me.LblDisableAll.Size = New System.Drawing.Size(238, 20)
        Me.LblDisableAll.TabIndex = 35
        Me.LblDisableAll.Text = "sämtliche Kanäle abschalten"
        '
        'TxtDisableAll
        '
        Me.TxtDisableAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtDisableAll.Location = New System.Drawing.Point(27, 401)
        Me.TxtDisableAll.Name = "TxtDisableAll"
        Me.TxtDisableAll.Size = New System.Drawing.Size(86, 26)
        Me.TxtDisableAll.TabIndex = 22
        Me.TxtDisableAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEndzeichen2
        '
        Me.LblEndzeichen2.AutoSize = true
        Me.LblEndzeichen2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblEndzeichen2.Location = New System.Drawing.Point(140, 346)
        Me.LblEndzeichen2.Name = "LblEndzeichen2"
        Me.LblEndzeichen2.Size = New System.Drawing.Size(123, 20)
        Me.LblEndzeichen2.TabIndex = 33
        Me.LblEndzeichen2.Text = "2. Endzeichen"
        '
        'LblEndzeichen1
        '
        Me.LblEndzeichen1.AutoSize = true
        Me.LblEndzeichen1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblEndzeichen1.Location = New System.Drawing.Point(140, 315)
        Me.LblEndzeichen1.Name = "LblEndzeichen1"
        Me.LblEndzeichen1.Size = New System.Drawing.Size(123, 20)
        Me.LblEndzeichen1.TabIndex = 32
        Me.LblEndzeichen1.Text = "1. Endzeichen"
        '
        'ComboBoxEndzeichen2
        '
        Me.ComboBoxEndzeichen2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ComboBoxEndzeichen2.FormattingEnabled = true
        Me.ComboBoxEndzeichen2.Location = New System.Drawing.Point(28, 347)
        Me.ComboBoxEndzeichen2.Name = "ComboBoxEndzeichen2"
        Me.ComboBoxEndzeichen2.Size = New System.Drawing.Size(85, 28)
        Me.ComboBoxEndzeichen2.TabIndex = 21
        '
        'ComboBoxEndZeichen1
        '
        Me.ComboBoxEndZeichen1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ComboBoxEndZeichen1.FormattingEnabled = true
        Me.ComboBoxEndZeichen1.Location = New System.Drawing.Point(28, 313)
        Me.ComboBoxEndZeichen1.Name = "ComboBoxEndZeichen1"
        Me.ComboBoxEndZeichen1.Size = New System.Drawing.Size(85, 28)
        Me.ComboBoxEndZeichen1.TabIndex = 20
        '
        'LblAbschlusszeichen
        '
        Me.LblAbschlusszeichen.AutoSize = true
        Me.LblAbschlusszeichen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblAbschlusszeichen.Location = New System.Drawing.Point(22, 280)
        Me.LblAbschlusszeichen.Name = "LblAbschlusszeichen"
        Me.LblAbschlusszeichen.Size = New System.Drawing.Size(153, 20)
        Me.LblAbschlusszeichen.TabIndex = 29
        Me.LblAbschlusszeichen.Text = "Abschlusszeichen"
        '
        'LblFaktor
        '
        Me.LblFaktor.AutoSize = true
        Me.LblFaktor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblFaktor.Location = New System.Drawing.Point(98, 102)
        Me.LblFaktor.Name = "LblFaktor"
        Me.LblFaktor.Size = New System.Drawing.Size(61, 20)
        Me.LblFaktor.TabIndex = 27
        Me.LblFaktor.Text = "Faktor"
        '
        'TxtFaktor
        '
        Me.TxtFaktor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtFaktor.Location = New System.Drawing.Point(27, 99)
        Me.TxtFaktor.Name = "TxtFaktor"
        Me.TxtFaktor.Size = New System.Drawing.Size(54, 26)
        Me.TxtFaktor.TabIndex = 17
        Me.TxtFaktor.Text = "1"
        Me.TxtFaktor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEndPos
        '
        Me.LblEndPos.AutoSize = true
        Me.LblEndPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblEndPos.Location = New System.Drawing.Point(96, 231)
        Me.LblEndPos.MinimumSize = New System.Drawing.Size(200, 0)
        Me.LblEndPos.Name = "LblEndPos"
        Me.LblEndPos.Size = New System.Drawing.Size(200, 20)
        Me.LblEndPos.TabIndex = 25
        Me.LblEndPos.Text = "Endposition"
        '
        'LblAnfPos
        '
        Me.LblAnfPos.AutoSize = true
        Me.LblAnfPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblAnfPos.Location = New System.Drawing.Point(96, 201)
        Me.LblAnfPos.Name = "LblAnfPos"
        Me.LblAnfPos.Size = New System.Drawing.Size(112, 20)
        Me.LblAnfPos.TabIndex = 24
        Me.LblAnfPos.Text = "Startposition"
        '
        'TxtEndPos
        '
        Me.TxtEndPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtEndPos.Location = New System.Drawing.Point(26, 230)
        Me.TxtEndPos.Name = "TxtEndPos"
        Me.TxtEndPos.Size = New System.Drawing.Size(53, 26)
        Me.TxtEndPos.TabIndex = 19
        Me.TxtEndPos.Text = "14"
        Me.TxtEndPos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAnfPos
        '
        Me.TxtAnfPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtAnfPos.Location = New System.Drawing.Point(26, 198)
        Me.TxtAnfPos.Name = "TxtAnfPos"
        Me.TxtAnfPos.Size = New System.Drawing.Size(54, 26)
        Me.TxtAnfPos.TabIndex = 18
        Me.TxtAnfPos.Text = "5"
        Me.TxtAnfPos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPosText
        '
        Me.LblPosText.AutoSize = true
        Me.LblPosText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblPosText.Location = New System.Drawing.Point(23, 175)
        Me.LblPosText.Name = "LblPosText"
        Me.LblPosText.Size = New System.Drawing.Size(273, 20)
        Me.LblPosText.TabIndex = 21
        Me.LblPosText.Text = "Position des Messwerts im String"
        '
        'LblAnzNachkomma
        '
        Me.LblAnzNachkomma.AutoSize = true
        Me.LblAnzNachkomma.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblAnzNachkomma.Location = New System.Drawing.Point(98, 70)
        Me.LblAnzNachkomma.Name = "LblAnzNachkomma"
        Me.LblAnzNachkomma.Size = New System.Drawing.Size(167, 20)
        Me.LblAnzNachkomma.TabIndex = 20
        Me.LblAnzNachkomma.Text = "Anzahl Nachkomma"
        '
        'TxtAnzNachkomma
        '
        Me.TxtAnzNachkomma.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtAnzNachkomma.Location = New System.Drawing.Point(27, 67)
        Me.TxtAnzNachkomma.Name = "TxtAnzNachkomma"
        Me.TxtAnzNachkomma.Size = New System.Drawing.Size(54, 26)
        Me.TxtAnzNachkomma.TabIndex = 16
        Me.TxtAnzNachkomma.Text = "2"
        Me.TxtAnzNachkomma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblAnzKanal
        '
        Me.LblAnzKanal.AutoSize = true
        Me.LblAnzKanal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblAnzKanal.Location = New System.Drawing.Point(98, 38)
        Me.LblAnzKanal.Name = "LblAnzKanal"
        Me.LblAnzKanal.Size = New System.Drawing.Size(124, 20)
        Me.LblAnzKanal.TabIndex = 18
        Me.LblAnzKanal.Text = "Anzahl Kanäle"
        '
        'TxtAnzKanal
        '
        Me.TxtAnzKanal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtAnzKanal.Location = New System.Drawing.Point(26, 35)
        Me.TxtAnzKanal.Name = "TxtAnzKanal"
        Me.TxtAnzKanal.Size = New System.Drawing.Size(56, 26)
        Me.TxtAnzKanal.TabIndex = 15
        Me.TxtAnzKanal.Text = "16"
        Me.TxtAnzKanal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TxtSend16)
        Me.TabPage3.Controls.Add(Me.TxtSend15)
        Me.TabPage3.Controls.Add(Me.TxtSend14)
        Me.TabPage3.Controls.Add(Me.TxtSend13)
        Me.TabPage3.Controls.Add(Me.TxtSend12)
        Me.TabPage3.Controls.Add(Me.TxtSend11)
        Me.TabPage3.Controls.Add(Me.TxtSend10)
        Me.TabPage3.Controls.Add(Me.TxtSend9)
        Me.TabPage3.Controls.Add(Me.TxtSend8)
        Me.TabPage3.Controls.Add(Me.TxtSend7)
        Me.TabPage3.Controls.Add(Me.TxtSend6)
        Me.TabPage3.Controls.Add(Me.TxtSend5)
        Me.TabPage3.Controls.Add(Me.TxtSend4)
        Me.TabPage3.Controls.Add(Me.TxtSend3)
        Me.TabPage3.Controls.Add(Me.TxtSend2)
        Me.TabPage3.Controls.Add(Me.TxtSend1)
        Me.TabPage3.Controls.Add(Me.LblSend16)
        Me.TabPage3.Controls.Add(Me.LblSend15)
        Me.TabPage3.Controls.Add(Me.LblSend14)
        Me.TabPage3.Controls.Add(Me.LblSend13)
        Me.TabPage3.Controls.Add(Me.LblSend12)
        Me.TabPage3.Controls.Add(Me.LblSend11)
        Me.TabPage3.Controls.Add(Me.LblSend10)
        Me.TabPage3.Controls.Add(Me.LblSend9)
        Me.TabPage3.Controls.Add(Me.LblSend8)
        Me.TabPage3.Controls.Add(Me.LblSend7)
        Me.TabPage3.Controls.Add(Me.LblSend6)
        Me.TabPage3.Controls.Add(Me.LblSend5)
        Me.TabPage3.Controls.Add(Me.LblSend4)
        Me.TabPage3.Controls.Add(Me.LblSend3)
        Me.TabPage3.Controls.Add(Me.LblSend2)
        Me.TabPage3.Controls.Add(Me.LblSend1)
        Me.TabPage3.Controls.Add(Me.LblKanalSende)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(630, 593)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Sendestrings"
        Me.TabPage3.UseVisualStyleBackColor = true
        '
        'TxtSend16
        '
        Me.TxtSend16.Location = New System.Drawing.Point(89, 490)
        Me.TxtSend16.Name = "TxtSend16"
        Me.TxtSend16.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend16.TabIndex = 39
        '
        'TxtSend15
        '
        Me.TxtSend15.Location = New System.Drawing.Point(89, 458)
        Me.TxtSend15.Name = "TxtSend15"
        Me.TxtSend15.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend15.TabIndex = 38
        '
        'TxtSend14
        '
        Me.TxtSend14.Location = New System.Drawing.Point(89, 426)
        Me.TxtSend14.Name = "TxtSend14"
        Me.TxtSend14.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend14.TabIndex = 37
        '
        'TxtSend13
        '
        Me.TxtSend13.Location = New System.Drawing.Point(89, 395)
        Me.TxtSend13.Name = "TxtSend13"
        Me.TxtSend13.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend13.TabIndex = 36
        '
        'TxtSend12
        '
        Me.TxtSend12.Location = New System.Drawing.Point(89, 365)
        Me.TxtSend12.Name = "TxtSend12"
        Me.TxtSend12.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend12.TabIndex = 35
        '
        'TxtSend11
        '
        Me.TxtSend11.Location = New System.Drawing.Point(89, 335)
        Me.TxtSend11.Name = "TxtSend11"
        Me.TxtSend11.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend11.TabIndex = 34
        '
        'TxtSend10
        '
        Me.TxtSend10.Location = New System.Drawing.Point(89, 306)
        Me.TxtSend10.Name = "TxtSend10"
        Me.TxtSend10.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend10.TabIndex = 33
        '
        'TxtSend9
        '
        Me.TxtSend9.Location = New System.Drawing.Point(89, 275)
        Me.TxtSend9.Name = "TxtSend9"
        Me.TxtSend9.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend9.TabIndex = 32
        '
        'TxtSend8
        '
        Me.TxtSend8.Location = New System.Drawing.Point(89, 244)
        Me.TxtSend8.Name = "TxtSend8"
        Me.TxtSend8.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend8.TabIndex = 31
        '
        'TxtSend7
        '
        Me.TxtSend7.Location = New System.Drawing.Point(89, 215)
        Me.TxtSend7.Name = "TxtSend7"
        Me.TxtSend7.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend7.TabIndex = 30
        '
        'TxtSend6
        '
        Me.TxtSend6.Location = New System.Drawing.Point(89, 186)
        Me.TxtSend6.Name = "TxtSend6"
        Me.TxtSend6.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend6.TabIndex = 29
        '
        'TxtSend5
        '
        Me.TxtSend5.Location = New System.Drawing.Point(89, 155)
        Me.TxtSend5.Name = "TxtSend5"
        Me.TxtSend5.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend5.TabIndex = 28
        '
        'TxtSend4
        '
        Me.TxtSend4.Location = New System.Drawing.Point(89, 124)
        Me.TxtSend4.Name = "TxtSend4"
        Me.TxtSend4.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend4.TabIndex = 27
        '
        'TxtSend3
        '
        Me.TxtSend3.Location = New System.Drawing.Point(89, 95)
        Me.TxtSend3.Name = "TxtSend3"
        Me.TxtSend3.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend3.TabIndex = 26
        '
        'TxtSend2
        '
        Me.TxtSend2.Location = New System.Drawing.Point(89, 66)
        Me.TxtSend2.Name = "TxtSend2"
        Me.TxtSend2.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend2.TabIndex = 25
        '
        'TxtSend1
        '
        Me.TxtSend1.Location = New System.Drawing.Point(89, 36)
        Me.TxtSend1.Name = "TxtSend1"
        Me.TxtSend1.Size = New System.Drawing.Size(527, 26)
        Me.TxtSend1.TabIndex = 24
        '
        'LblSend16
        '
        Me.LblSend16.AutoSize = true
        Me.LblSend16.Location = New System.Drawing.Point(29, 496)
        Me.LblSend16.Name = "LblSend16"
        Me.LblSend16.Size = New System.Drawing.Size(29, 20)
        Me.LblSend16.TabIndex = 16
        Me.LblSend16.Text = "16"
        '
        'LblSend15
        '
        Me.LblSend15.AutoSize = true
        Me.LblSend15.Location = New System.Drawing.Point(29, 464)
        Me.LblSend15.Name = "LblSend15"
        Me.LblSend15.Size = New System.Drawing.Size(29, 20)
        Me.LblSend15.TabIndex = 15
        Me.LblSend15.Text = "15"
        '
        'LblSend14
        '
        Me.LblSend14.AutoSize = true
        Me.LblSend14.Location = New System.Drawing.Point(29, 432)
        Me.LblSend14.Name = "LblSend14"
        Me.LblSend14.Size = New System.Drawing.Size(29, 20)
        Me.LblSend14.TabIndex = 14
        Me.LblSend14.Text = "14"
        '
        'LblSend13
        '
        Me.LblSend13.AutoSize = true
        Me.LblSend13.Location = New System.Drawing.Point(29, 401)
        Me.LblSend13.Name = "LblSend13"
        Me.LblSend13.Size = New System.Drawing.Size(29, 20)
        Me.LblSend13.TabIndex = 13
        Me.LblSend13.Text = "13"
        '
        'LblSend12
        '
        Me.LblSend12.AutoSize = true
        Me.LblSend12.Location = New System.Drawing.Point(29, 371)
        Me.LblSend12.Name = "LblSend12"
        Me.LblSend12.Size = New System.Drawing.Size(29, 20)
        Me.LblSend12.TabIndex = 12
        Me.LblSend12.Text = "12"
        '
        'LblSend11
        '
        Me.LblSend11.AutoSize = true
        Me.LblSend11.Location = New System.Drawing.Point(29, 341)
        Me.LblSend11.Name = "LblSend11"
        Me.LblSend11.Size = New System.Drawing.Size(29, 20)
        Me.LblSend11.TabIndex = 11
        Me.LblSend11.Text = "11"
        '
        'LblSend10
        '
        Me.LblSend10.AutoSize = true
        Me.LblSend10.Location = New System.Drawing.Point(29, 312)
        Me.LblSend10.Name = "LblSend10"
        Me.LblSend10.Size = New System.Drawing.Size(29, 20)
        Me.LblSend10.TabIndex = 10
        Me.LblSend10.Text = "10"
        '
        'LblSend9
        '
        Me.LblSend9.AutoSize = true
        Me.LblSend9.Location = New System.Drawing.Point(29, 281)
        Me.LblSend9.Name = "LblSend9"
        Me.LblSend9.Size = New System.Drawing.Size(19, 20)
        Me.LblSend9.TabIndex = 9
        Me.LblSend9.Text = "9"
        '
        'LblSend8
        '
        Me.LblSend8.AutoSize = true
        Me.LblSend8.Location = New System.Drawing.Point(29, 250)
        Me.LblSend8.Name = "LblSend8"
        Me.LblSend8.Size = New System.Drawing.Size(19, 20)
        Me.LblSend8.TabIndex = 8
        Me.LblSend8.Text = "8"
        '
        'LblSend7
        '
        Me.LblSend7.AutoSize = true
        Me.LblSend7.Location = New System.Drawing.Point(29, 221)
        Me.LblSend7.Name = "LblSend7"
        Me.LblSend7.Size = New System.Drawing.Size(19, 20)
        Me.LblSend7.TabIndex = 7
        Me.LblSend7.Text = "7"
        '
        'LblSend6
        '
        Me.LblSend6.AutoSize = true
        Me.LblSend6.Location = New System.Drawing.Point(29, 192)
        Me.LblSend6.Name = "LblSend6"
        Me.LblSend6.Size = New System.Drawing.Size(19, 20)
        Me.LblSend6.TabIndex = 6
        Me.LblSend6.Text = "6"
        '
        'LblSend5
        '
        Me.LblSend5.AutoSize = true
        Me.LblSend5.Location = New System.Drawing.Point(29, 161)
        Me.LblSend5.Name = "LblSend5"
        Me.LblSend5.Size = New System.Drawing.Size(19, 20)
        Me.LblSend5.TabIndex = 5
        Me.LblSend5.Text = "5"
        '
        'LblSend4
        '
        Me.LblSend4.AutoSize = true
        Me.LblSend4.Location = New System.Drawing.Point(29, 130)
        Me.LblSend4.Name = "LblSend4"
        Me.LblSend4.Size = New System.Drawing.Size(19, 20)
        Me.LblSend4.TabIndex = 4
        Me.LblSend4.Text = "4"
        '
        'LblSend3
        '
        Me.LblSend3.AutoSize = true
        Me.LblSend3.Location = New System.Drawing.Point(29, 101)
        Me.LblSend3.Name = "LblSend3"
        Me.LblSend3.Size = New System.Drawing.Size(19, 20)
        Me.LblSend3.TabIndex = 3
        Me.LblSend3.Text = "3"
        '
        'LblSend2
        '
        Me.LblSend2.AutoSize = true
        Me.LblSend2.Location = New System.Drawing.Point(29, 73)
        Me.LblSend2.Name = "LblSend2"
        Me.LblSend2.Size = New System.Drawing.Size(19, 20)
        Me.LblSend2.TabIndex = 2
        Me.LblSend2.Text = "2"
        '
        'LblSend1
        '
        Me.LblSend1.AutoSize = true
        Me.LblSend1.Location = New System.Drawing.Point(29, 42)
        Me.LblSend1.Name = "LblSend1"
        Me.LblSend1.Size = New System.Drawing.Size(19, 20)
        Me.LblSend1.TabIndex = 1
        Me.LblSend1.Text = "1"
        '
        'LblKanalSende
        '
        Me.LblKanalSende.AutoSize = true
        Me.LblKanalSende.Location = New System.Drawing.Point(29, 12)
        Me.LblKanalSende.Name = "LblKanalSende"
        Me.LblKanalSende.Size = New System.Drawing.Size(54, 20)
        Me.LblKanalSende.TabIndex = 0
        Me.LblKanalSende.Text = "Kanal"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TxtIdent16)
        Me.TabPage4.Controls.Add(Me.TxtIdent15)
        Me.TabPage4.Controls.Add(Me.TxtIdent14)
        Me.TabPage4.Controls.Add(Me.TxtIdent13)
        Me.TabPage4.Controls.Add(Me.TxtIdent12)
        Me.TabPage4.Controls.Add(Me.TxtIdent11)
        Me.TabPage4.Controls.Add(Me.TxtIdent10)
        Me.TabPage4.Controls.Add(Me.TxtIdent9)
        Me.TabPage4.Controls.Add(Me.TxtIdent8)
        Me.TabPage4.Controls.Add(Me.TxtIdent7)
        Me.TabPage4.Controls.Add(Me.TxtIdent6)
        Me.TabPage4.Controls.Add(Me.TxtIdent5)
        Me.TabPage4.Controls.Add(Me.TxtIdent4)
        Me.TabPage4.Controls.Add(Me.TxtIdent3)
        Me.TabPage4.Controls.Add(Me.TxtIdent2)
        Me.TabPage4.Controls.Add(Me.TxtIdent1)
        Me.TabPage4.Controls.Add(Me.LblIdent16)
        Me.TabPage4.Controls.Add(Me.LblIdent15)
        Me.TabPage4.Controls.Add(Me.LblIdent14)
        Me.TabPage4.Controls.Add(Me.LblIdent13)
        Me.TabPage4.Controls.Add(Me.LblIdent12)
        Me.TabPage4.Controls.Add(Me.LblIdent11)
        Me.TabPage4.Controls.Add(Me.LblIdent10)
        Me.TabPage4.Controls.Add(Me.LblIdent9)
        Me.TabPage4.Controls.Add(Me.LblIdent8)
        Me.TabPage4.Controls.Add(Me.LblIdent7)
        Me.TabPage4.Controls.Add(Me.LblIdent6)
        Me.TabPage4.Controls.Add(Me.LblIdent5)
        Me.TabPage4.Controls.Add(Me.LblIdent4)
        Me.TabPage4.Controls.Add(Me.LblIdent3)
        Me.TabPage4.Controls.Add(Me.LblIdent2)
        Me.TabPage4.Controls.Add(Me.LblIdent1)
        Me.TabPage4.Controls.Add(Me.LblKanalEmpfang)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(630, 593)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Identstrings"
        Me.TabPage4.UseVisualStyleBackColor = true
        '
        'TxtIdent16
        '
        Me.TxtIdent16.Location = New System.Drawing.Point(89, 490)
        Me.TxtIdent16.Name = "TxtIdent16"
        Me.TxtIdent16.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent16.TabIndex = 56
        '
        'TxtIdent15
        '
        Me.TxtIdent15.Location = New System.Drawing.Point(89, 458)
        Me.TxtIdent15.Name = "TxtIdent15"
        Me.TxtIdent15.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent15.TabIndex = 55
        '
        'TxtIdent14
        '
        Me.TxtIdent14.Location = New System.Drawing.Point(89, 426)
        Me.TxtIdent14.Name = "TxtIdent14"
        Me.TxtIdent14.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent14.TabIndex = 54
        '
        'TxtIdent13
        '
        Me.TxtIdent13.Location = New System.Drawing.Point(89, 395)
        Me.TxtIdent13.Name = "TxtIdent13"
        Me.TxtIdent13.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent13.TabIndex = 53
        '
        'TxtIdent12
        '
        Me.TxtIdent12.Location = New System.Drawing.Point(89, 365)
        Me.TxtIdent12.Name = "TxtIdent12"
        Me.TxtIdent12.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent12.TabIndex = 52
        '
        'TxtIdent11
        '
        Me.TxtIdent11.Location = New System.Drawing.Point(89, 335)
        Me.TxtIdent11.Name = "TxtIdent11"
        Me.TxtIdent11.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent11.TabIndex = 51
        '
        'TxtIdent10
        '
        Me.TxtIdent10.Location = New System.Drawing.Point(89, 306)
        Me.TxtIdent10.Name = "TxtIdent10"
        Me.TxtIdent10.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent10.TabIndex = 50
        '
        'TxtIdent9
        '
        Me.TxtIdent9.Location = New System.Drawing.Point(89, 275)
        Me.TxtIdent9.Name = "TxtIdent9"
        Me.TxtIdent9.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent9.TabIndex = 49
        '
        'TxtIdent8
        '
        Me.TxtIdent8.Location = New System.Drawing.Point(89, 244)
        Me.TxtIdent8.Name = "TxtIdent8"
        Me.TxtIdent8.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent8.TabIndex = 48
        '
        'TxtIdent7
        '
        Me.TxtIdent7.Location = New System.Drawing.Point(89, 215)
        Me.TxtIdent7.Name = "TxtIdent7"
        Me.TxtIdent7.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent7.TabIndex = 47
        '
        'TxtIdent6
        '
        Me.TxtIdent6.Location = New System.Drawing.Point(89, 186)
        Me.TxtIdent6.Name = "TxtIdent6"
        Me.TxtIdent6.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent6.TabIndex = 46
        '
        'TxtIdent5
        '
        Me.TxtIdent5.Location = New System.Drawing.Point(89, 155)
        Me.TxtIdent5.Name = "TxtIdent5"
        Me.TxtIdent5.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent5.TabIndex = 45
        '
        'TxtIdent4
        '
        Me.TxtIdent4.Location = New System.Drawing.Point(89, 124)
        Me.TxtIdent4.Name = "TxtIdent4"
        Me.TxtIdent4.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent4.TabIndex = 44
        '
        'TxtIdent3
        '
        Me.TxtIdent3.Location = New System.Drawing.Point(89, 95)
        Me.TxtIdent3.Name = "TxtIdent3"
        Me.TxtIdent3.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent3.TabIndex = 43
        '
        'TxtIdent2
        '
        Me.TxtIdent2.Location = New System.Drawing.Point(89, 66)
        Me.TxtIdent2.Name = "TxtIdent2"
        Me.TxtIdent2.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent2.TabIndex = 42
        '
        'TxtIdent1
        '
        Me.TxtIdent1.Location = New System.Drawing.Point(89, 36)
        Me.TxtIdent1.Name = "TxtIdent1"
        Me.TxtIdent1.Size = New System.Drawing.Size(527, 26)
        Me.TxtIdent1.TabIndex = 41
        '
        'LblIdent16
        '
        Me.LblIdent16.AutoSize = true
        Me.LblIdent16.Location = New System.Drawing.Point(29, 496)
        Me.LblIdent16.Name = "LblIdent16"
        Me.LblIdent16.Size = New System.Drawing.Size(29, 20)
        Me.LblIdent16.TabIndex = 49
        Me.LblIdent16.Text = "16"
        '
        'LblIdent15
        '
        Me.LblIdent15.AutoSize = true
        Me.LblIdent15.Location = New System.Drawing.Point(29, 464)
        Me.LblIdent15.Name = "LblIdent15"
        Me.LblIdent15.Size = New System.Drawing.Size(29, 20)
        Me.LblIdent15.TabIndex = 48
        Me.LblIdent15.Text = "15"
        '
        'LblIdent14
        '
        Me.LblIdent14.AutoSize = true
        Me.LblIdent14.Location = New System.Drawing.Point(29, 432)
        Me.LblIdent14.Name = "LblIdent14"
        Me.LblIdent14.Size = New System.Drawing.Size(29, 20)
        Me.LblIdent14.TabIndex = 47
        Me.LblIdent14.Text = "14"
        '
        'LblIdent13
        '
        Me.LblIdent13.AutoSize = true
        Me.LblIdent13.Location = New System.Drawing.Point(29, 401)
        Me.LblIdent13.Name = "LblIdent13"
        Me.LblIdent13.Size = New System.Drawing.Size(29, 20)
        Me.LblIdent13.TabIndex = 46
        Me.LblIdent13.Text = "13"
        '
        'LblIdent12
        '
        Me.LblIdent12.AutoSize = true
        Me.LblIdent12.Location = New System.Drawing.Point(29, 371)
        Me.LblIdent12.Name = "LblIdent12"
        Me.LblIdent12.Size = New System.Drawing.Size(29, 20)
        Me.LblIdent12.TabIndex = 45
        Me.LblIdent12.Text = "12"
        '
        'LblIdent11
        '
        Me.LblIdent11.AutoSize = true
        Me.LblIdent11.Location = New System.Drawing.Point(29, 341)
        Me.LblIdent11.Name = "LblIdent11"
        Me.LblIdent11.Size = New System.Drawing.Size(29, 20)
        Me.LblIdent11.TabIndex = 44
        Me.LblIdent11.Text = "11"
        '
        'LblIdent10
        '
        Me.LblIdent10.AutoSize = true
        Me.LblIdent10.Location = New System.Drawing.Point(29, 312)
        Me.LblIdent10.Name = "LblIdent10"
        Me.LblIdent10.Size = New System.Drawing.Size(29, 20)
        Me.LblIdent10.TabIndex = 43
        Me.LblIdent10.Text = "10"
        '
        'LblIdent9
        '
        Me.LblIdent9.AutoSize = true
        Me.LblIdent9.Location = New System.Drawing.Point(29, 281)
        Me.LblIdent9.Name = "LblIdent9"
        Me.LblIdent9.Size = New System.Drawing.Size(19, 20)
        Me.LblIdent9.TabIndex = 42
        Me.LblIdent9.Text = "9"
        '
        'LblIdent8
        '
        Me.LblIdent8.AutoSize = true
        Me.LblIdent8.Location = New System.Drawing.Point(29, 250)
        Me.LblIdent8.Name = "LblIdent8"
        Me.LblIdent8.Size = New System.Drawing.Size(19, 20)
        Me.LblIdent8.TabIndex = 41
        Me.LblIdent8.Text = "8"
        '
        'LblIdent7
        '
        Me.LblIdent7.AutoSize = true
        Me.LblIdent7.Location = New System.Drawing.Point(29, 221)
        Me.LblIdent7.Name = "LblIdent7"
        Me.LblIdent7.Size = New System.Drawing.Size(19, 20)
        Me.LblIdent7.TabIndex = 40
        Me.LblIdent7.Text = "7"
        '
        'LblIdent6
        '
        Me.LblIdent6.AutoSize = true
        Me.LblIdent6.Location = New System.Drawing.Point(29, 192)
        Me.LblIdent6.Name = "LblIdent6"
        Me.LblIdent6.Size = New System.Drawing.Size(19, 20)
        Me.LblIdent6.TabIndex = 39
        Me.LblIdent6.Text = "6"
        '
        'LblIdent5
        '
        Me.LblIdent5.AutoSize = true
        Me.LblIdent5.Location = New System.Drawing.Point(29, 161)
        Me.LblIdent5.Name = "LblIdent5"
        Me.LblIdent5.Size = New System.Drawing.Size(19, 20)
        Me.LblIdent5.TabIndex = 38
        Me.LblIdent5.Text = "5"
        '
        'LblIdent4
        '
        Me.LblIdent4.AutoSize = true
        Me.LblIdent4.Location = New System.Drawing.Point(29, 130)
        Me.LblIdent4.Name = "LblIdent4"
        Me.LblIdent4.Size = New System.Drawing.Size(19, 20)
        Me.LblIdent4.TabIndex = 37
        Me.LblIdent4.Text = "4"
        '
        'LblIdent3
        '
        Me.LblIdent3.AutoSize = true
        Me.LblIdent3.Location = New System.Drawing.Point(29, 101)
        Me.LblIdent3.Name = "LblIdent3"
        Me.LblIdent3.Size = New System.Drawing.Size(19, 20)
        Me.LblIdent3.TabIndex = 36
        Me.LblIdent3.Text = "3"
        '
        'LblIdent2
        '
        Me.LblIdent2.AutoSize = true
        Me.LblIdent2.Location = New System.Drawing.Point(29, 73)
        Me.LblIdent2.Name = "LblIdent2"
        Me.LblIdent2.Size = New System.Drawing.Size(19, 20)
        Me.LblIdent2.TabIndex = 35
        Me.LblIdent2.Text = "2"
        '
        'LblIdent1
        '
        Me.LblIdent1.AutoSize = true
        Me.LblIdent1.Location = New System.Drawing.Point(29, 42)
        Me.LblIdent1.Name = "LblIdent1"
        Me.LblIdent1.Size = New System.Drawing.Size(19, 20)
        Me.LblIdent1.TabIndex = 34
        Me.LblIdent1.Text = "1"
        '
        'LblKanalEmpfang
        '
        Me.LblKanalEmpfang.AutoSize = true
        Me.LblKanalEmpfang.Location = New System.Drawing.Point(29, 12)
        Me.LblKanalEmpfang.Name = "LblKanalEmpfang"
        Me.LblKanalEmpfang.Size = New System.Drawing.Size(54, 20)
        Me.LblKanalEmpfang.TabIndex = 33
        Me.LblKanalEmpfang.Text = "Kanal"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TxtInit16)
        Me.TabPage5.Controls.Add(Me.TxtInit15)
        Me.TabPage5.Controls.Add(Me.TxtInit14)
        Me.TabPage5.Controls.Add(Me.TxtInit13)
        Me.TabPage5.Controls.Add(Me.TxtInit12)
        Me.TabPage5.Controls.Add(Me.TxtInit11)
        Me.TabPage5.Controls.Add(Me.TxtInit10)
        Me.TabPage5.Controls.Add(Me.TxtInit9)
        Me.TabPage5.Controls.Add(Me.TxtInit8)
        Me.TabPage5.Controls.Add(Me.TxtInit7)
        Me.TabPage5.Controls.Add(Me.TxtInit6)
        Me.TabPage5.Controls.Add(Me.TxtInit5)
        Me.TabPage5.Controls.Add(Me.TxtInit4)
        Me.TabPage5.Controls.Add(Me.TxtInit3)
        Me.TabPage5.Controls.Add(Me.TxtInit2)
        Me.TabPage5.Controls.Add(Me.TxtInit1)
        Me.TabPage5.Controls.Add(Me.LblInit16)
        Me.TabPage5.Controls.Add(Me.LblInit15)
        Me.TabPage5.Controls.Add(Me.LblInit14)
        Me.TabPage5.Controls.Add(Me.LblInit13)
        Me.TabPage5.Controls.Add(Me.LblInit12)
        Me.TabPage5.Controls.Add(Me.LblInit11)
        Me.TabPage5.Controls.Add(Me.LblInit10)
        Me.TabPage5.Controls.Add(Me.LblInit9)
        Me.TabPage5.Controls.Add(Me.LblInit8)
        Me.TabPage5.Controls.Add(Me.LblInit7)
        Me.TabPage5.Controls.Add(Me.LblInit6)
        Me.TabPage5.Controls.Add(Me.LblInit5)
        Me.TabPage5.Controls.Add(Me.LblInit4)
        Me.TabPage5.Controls.Add(Me.LblInit3)
        Me.TabPage5.Controls.Add(Me.LblInit2)
        Me.TabPage5.Controls.Add(Me.LblInit1)
        Me.TabPage5.Controls.Add(Me.LblKanalInit)
        Me.TabPage5.Location = New System.Drawing.Point(4, 29)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(630, 593)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Initstrings"
        Me.TabPage5.UseVisualStyleBackColor = true
        '
        'TxtInit16
        '
        Me.TxtInit16.Location = New System.Drawing.Point(89, 490)
        Me.TxtInit16.Name = "TxtInit16"
        Me.TxtInit16.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit16.TabIndex = 73
        '
        'TxtInit15
        '
        Me.TxtInit15.Location = New System.Drawing.Point(89, 458)
        Me.TxtInit15.Name = "TxtInit15"
        Me.TxtInit15.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit15.TabIndex = 72
        '
        'TxtInit14
        '
        Me.TxtInit14.Location = New System.Drawing.Point(89, 426)
        Me.TxtInit14.Name = "TxtInit14"
        Me.TxtInit14.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit14.TabIndex = 71
        '
        'TxtInit13
        '
        Me.TxtInit13.Location = New System.Drawing.Point(89, 395)
        Me.TxtInit13.Name = "TxtInit13"
        Me.TxtInit13.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit13.TabIndex = 70
        '
        'TxtInit12
        '
        Me.TxtInit12.Location = New System.Drawing.Point(89, 365)
        Me.TxtInit12.Name = "TxtInit12"
        Me.TxtInit12.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit12.TabIndex = 69
        '
        'TxtInit11
        '
        Me.TxtInit11.Location = New System.Drawing.Point(89, 335)
        Me.TxtInit11.Name = "TxtInit11"
        Me.TxtInit11.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit11.TabIndex = 68
        '
        'TxtInit10
        '
        Me.TxtInit10.Location = New System.Drawing.Point(89, 306)
        Me.TxtInit10.Name = "TxtInit10"
        Me.TxtInit10.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit10.TabIndex = 67
        '
        'TxtInit9
        '
        Me.TxtInit9.Location = New System.Drawing.Point(89, 275)
        Me.TxtInit9.Name = "TxtInit9"
        Me.TxtInit9.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit9.TabIndex = 66
        '
        'TxtInit8
        '
        Me.TxtInit8.Location = New System.Drawing.Point(89, 244)
        Me.TxtInit8.Name = "TxtInit8"
        Me.TxtInit8.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit8.TabIndex = 65
        '
        'TxtInit7
        '
        Me.TxtInit7.Location = New System.Drawing.Point(89, 215)
        Me.TxtInit7.Name = "TxtInit7"
        Me.TxtInit7.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit7.TabIndex = 64
        '
        'TxtInit6
        '
        Me.TxtInit6.Location = New System.Drawing.Point(89, 186)
        Me.TxtInit6.Name = "TxtInit6"
        Me.TxtInit6.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit6.TabIndex = 63
        '
        'TxtInit5
        '
        Me.TxtInit5.Location = New System.Drawing.Point(89, 155)
        Me.TxtInit5.Name = "TxtInit5"
        Me.TxtInit5.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit5.TabIndex = 62
        '
        'TxtInit4
        '
        Me.TxtInit4.Location = New System.Drawing.Point(89, 124)
        Me.TxtInit4.Name = "TxtInit4"
        Me.TxtInit4.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit4.TabIndex = 61
        '
        'TxtInit3
        '
        Me.TxtInit3.Location = New System.Drawing.Point(89, 95)
        Me.TxtInit3.Name = "TxtInit3"
        Me.TxtInit3.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit3.TabIndex = 60
        '
        'TxtInit2
        '
        Me.TxtInit2.Location = New System.Drawing.Point(89, 66)
        Me.TxtInit2.Name = "TxtInit2"
        Me.TxtInit2.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit2.TabIndex = 59
        '
        'TxtInit1
        '
        Me.TxtInit1.Location = New System.Drawing.Point(89, 36)
        Me.TxtInit1.Name = "TxtInit1"
        Me.TxtInit1.Size = New System.Drawing.Size(527, 26)
        Me.TxtInit1.TabIndex = 58
        '
        'LblInit16
        '
        Me.LblInit16.AutoSize = true
        Me.LblInit16.Location = New System.Drawing.Point(29, 496)
        Me.LblInit16.Name = "LblInit16"
        Me.LblInit16.Size = New System.Drawing.Size(29, 20)
        Me.LblInit16.TabIndex = 82
        Me.LblInit16.Text = "16"
        '
        'LblInit15
        '
        Me.LblInit15.AutoSize = true
        Me.LblInit15.Location = New System.Drawing.Point(29, 464)
        Me.LblInit15.Name = "LblInit15"
        Me.LblInit15.Size = New System.Drawing.Size(29, 20)
        Me.LblInit15.TabIndex = 81
        Me.LblInit15.Text = "15"
        '
        'LblInit14
        '
        Me.LblInit14.AutoSize = true
        Me.LblInit14.Location = New System.Drawing.Point(29, 432)
        Me.LblInit14.Name = "LblInit14"
        Me.LblInit14.Size = New System.Drawing.Size(29, 20)
        Me.LblInit14.TabIndex = 80
        Me.LblInit14.Text = "14"
        '
        'LblInit13
        '
        Me.LblInit13.AutoSize = true
        Me.LblInit13.Location = New System.Drawing.Point(29, 401)
        Me.LblInit13.Name = "LblInit13"
        Me.LblInit13.Size = New System.Drawing.Size(29, 20)
        Me.LblInit13.TabIndex = 79
        Me.LblInit13.Text = "13"
        '
        'LblInit12
        '
        Me.LblInit12.AutoSize = true
        Me.LblInit12.Location = New System.Drawing.Point(29, 371)
        Me.LblInit12.Name = "LblInit12"
        Me.LblInit12.Size = New System.Drawing.Size(29, 20)
        Me.LblInit12.TabIndex = 78
        Me.LblInit12.Text = "12"
        '
        'LblInit11
        '
        Me.LblInit11.AutoSize = true
        Me.LblInit11.Location = New System.Drawing.Point(29, 341)
        Me.LblInit11.Name = "LblInit11"
        Me.LblInit11.Size = New System.Drawing.Size(29, 20)
        Me.LblInit11.TabIndex = 77
        Me.LblInit11.Text = "11"
        '
        'LblInit10
        '
        Me.LblInit10.AutoSize = true
        Me.LblInit10.Location = New System.Drawing.Point(29, 312)
        Me.LblInit10.Name = "LblInit10"
        Me.LblInit10.Size = New System.Drawing.Size(29, 20)
        Me.LblInit10.TabIndex = 76
        Me.LblInit10.Text = "10"
        '
        'LblInit9
        '
        Me.LblInit9.AutoSize = true
        Me.LblInit9.Location = New System.Drawing.Point(29, 281)
        Me.LblInit9.Name = "LblInit9"
        Me.LblInit9.Size = New System.Drawing.Size(19, 20)
        Me.LblInit9.TabIndex = 75
        Me.LblInit9.Text = "9"
        '
        'LblInit8
        '
        Me.LblInit8.AutoSize = true
        Me.LblInit8.Location = New System.Drawing.Point(29, 250)
        Me.LblInit8.Name = "LblInit8"
        Me.LblInit8.Size = New System.Drawing.Size(19, 20)
        Me.LblInit8.TabIndex = 74
        Me.LblInit8.Text = "8"
        '
        'LblInit7
        '
        Me.LblInit7.AutoSize = true
        Me.LblInit7.Location = New System.Drawing.Point(29, 221)
        Me.LblInit7.Name = "LblInit7"
        Me.LblInit7.Size = New System.Drawing.Size(19, 20)
        Me.LblInit7.TabIndex = 73
        Me.LblInit7.Text = "7"
        '
        'LblInit6
        '
        Me.LblInit6.AutoSize = true
        Me.LblInit6.Location = New System.Drawing.Point(29, 192)
        Me.LblInit6.Name = "LblInit6"
        Me.LblInit6.Size = New System.Drawing.Size(19, 20)
        Me.LblInit6.TabIndex = 72
        Me.LblInit6.Text = "6"
        '
        'LblInit5
        '
        Me.LblInit5.AutoSize = true
        Me.LblInit5.Location = New System.Drawing.Point(29, 161)
        Me.LblInit5.Name = "LblInit5"
        Me.LblInit5.Size = New System.Drawing.Size(19, 20)
        Me.LblInit5.TabIndex = 71
        Me.LblInit5.Text = "5"
        '
        'LblInit4
        '
        Me.LblInit4.AutoSize = true
        Me.LblInit4.Location = New System.Drawing.Point(29, 130)
        Me.LblInit4.Name = "LblInit4"
        Me.LblInit4.Size = New System.Drawing.Size(19, 20)
        Me.LblInit4.TabIndex = 70
        Me.LblInit4.Text = "4"
        '
        'LblInit3
        '
        Me.LblInit3.AutoSize = true
        Me.LblInit3.Location = New System.Drawing.Point(29, 101)
        Me.LblInit3.Name = "LblInit3"
        Me.LblInit3.Size = New System.Drawing.Size(19, 20)
        Me.LblInit3.TabIndex = 69
        Me.LblInit3.Text = "3"
        '
        'LblInit2
        '
        Me.LblInit2.AutoSize = true
        Me.LblInit2.Location = New System.Drawing.Point(29, 73)
        Me.LblInit2.Name = "LblInit2"
        Me.LblInit2.Size = New System.Drawing.Size(19, 20)
        Me.LblInit2.TabIndex = 68
        Me.LblInit2.Text = "2"
        '
        'LblInit1
        '
        Me.LblInit1.AutoSize = true
        Me.LblInit1.Location = New System.Drawing.Point(29, 42)
        Me.LblInit1.Name = "LblInit1"
        Me.LblInit1.Size = New System.Drawing.Size(19, 20)
        Me.LblInit1.TabIndex = 67
        Me.LblInit1.Text = "1"
        '
        'LblKanalInit
        '
        Me.LblKanalInit.AutoSize = true
        Me.LblKanalInit.Location = New System.Drawing.Point(29, 12)
        Me.LblKanalInit.Name = "LblKanalInit"
        Me.LblKanalInit.Size = New System.Drawing.Size(54, 20)
        Me.LblKanalInit.TabIndex = 66
        Me.LblKanalInit.Text = "Kanal"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TxtDeInit16)
        Me.TabPage6.Controls.Add(Me.TxtDeInit15)
        Me.TabPage6.Controls.Add(Me.TxtDeInit14)
        Me.TabPage6.Controls.Add(Me.TxtDeInit13)
        Me.TabPage6.Controls.Add(Me.TxtDeInit12)
        Me.TabPage6.Controls.Add(Me.TxtDeInit11)
        Me.TabPage6.Controls.Add(Me.TxtDeInit10)
        Me.TabPage6.Controls.Add(Me.TxtDeInit9)
        Me.TabPage6.Controls.Add(Me.TxtDeInit8)
        Me.TabPage6.Controls.Add(Me.TxtDeInit7)
        Me.TabPage6.Controls.Add(Me.TxtDeInit6)
        Me.TabPage6.Controls.Add(Me.TxtDeInit5)
        Me.TabPage6.Controls.Add(Me.TxtDeInit4)
        Me.TabPage6.Controls.Add(Me.TxtDeInit3)
        Me.TabPage6.Controls.Add(Me.TxtDeInit2)
        Me.TabPage6.Controls.Add(Me.TxtDeInit1)
        Me.TabPage6.Controls.Add(Me.LblDeInit16)
        Me.TabPage6.Controls.Add(Me.LblDeInit15)
        Me.TabPage6.Controls.Add(Me.LblDeInit14)
        Me.TabPage6.Controls.Add(Me.LblDeInit13)
        Me.TabPage6.Controls.Add(Me.LblDeInit12)
        Me.TabPage6.Controls.Add(Me.LblDeInit11)
        Me.TabPage6.Controls.Add(Me.LblDeInit10)
        Me.TabPage6.Controls.Add(Me.LblDeInit9)
        Me.TabPage6.Controls.Add(Me.LblDeInit8)
        Me.TabPage6.Controls.Add(Me.LblDeInit7)
        Me.TabPage6.Controls.Add(Me.LblDeInit6)
        Me.TabPage6.Controls.Add(Me.LblDeInit5)
        Me.TabPage6.Controls.Add(Me.LblDeInit4)
        Me.TabPage6.Controls.Add(Me.LblDeInit3)
        Me.TabPage6.Controls.Add(Me.LblDeInit2)
        Me.TabPage6.Controls.Add(Me.LblDeInit1)
        Me.TabPage6.Controls.Add(Me.LblKanalDeInit)
        Me.TabPage6.Location = New System.Drawing.Point(4, 29)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(630, 593)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "DeInitStrings"
        Me.TabPage6.UseVisualStyleBackColor = true
        '
        'TxtDeInit16
        '
        Me.TxtDeInit16.Location = New System.Drawing.Point(89, 490)
        Me.TxtDeInit16.Name = "TxtDeInit16"
        Me.TxtDeInit16.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit16.TabIndex = 106
        '
        'TxtDeInit15
        '
        Me.TxtDeInit15.Location = New System.Drawing.Point(89, 458)
        Me.TxtDeInit15.Name = "TxtDeInit15"
        Me.TxtDeInit15.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit15.TabIndex = 104
        '
        'TxtDeInit14
        '
        Me.TxtDeInit14.Location = New System.Drawing.Point(89, 426)
        Me.TxtDeInit14.Name = "TxtDeInit14"
        Me.TxtDeInit14.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit14.TabIndex = 102
        '
        'TxtDeInit13
        '
        Me.TxtDeInit13.Location = New System.Drawing.Point(89, 395)
        Me.TxtDeInit13.Name = "TxtDeInit13"
        Me.TxtDeInit13.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit13.TabIndex = 99
        '
        'TxtDeInit12
        '
        Me.TxtDeInit12.Location = New System.Drawing.Point(89, 365)
        Me.TxtDeInit12.Name = "TxtDeInit12"
        Me.TxtDeInit12.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit12.TabIndex = 97
        '
        'TxtDeInit11
        '
        Me.TxtDeInit11.Location = New System.Drawing.Point(89, 335)
        Me.TxtDeInit11.Name = "TxtDeInit11"
        Me.TxtDeInit11.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit11.TabIndex = 95
        '
        'TxtDeInit10
        '
        Me.TxtDeInit10.Location = New System.Drawing.Point(89, 306)
        Me.TxtDeInit10.Name = "TxtDeInit10"
        Me.TxtDeInit10.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit10.TabIndex = 94
        '
        'TxtDeInit9
        '
        Me.TxtDeInit9.Location = New System.Drawing.Point(89, 275)
        Me.TxtDeInit9.Name = "TxtDeInit9"
        Me.TxtDeInit9.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit9.TabIndex = 92
        '
        'TxtDeInit8
        '
        Me.TxtDeInit8.Location = New System.Drawing.Point(89, 244)
        Me.TxtDeInit8.Name = "TxtDeInit8"
        Me.TxtDeInit8.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit8.TabIndex = 90
        '
        'TxtDeInit7
        '
        Me.TxtDeInit7.Location = New System.Drawing.Point(89, 215)
        Me.TxtDeInit7.Name = "TxtDeInit7"
        Me.TxtDeInit7.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit7.TabIndex = 89
        '
        'TxtDeInit6
        '
        Me.TxtDeInit6.Location = New System.Drawing.Point(89, 186)
        Me.TxtDeInit6.Name = "TxtDeInit6"
        Me.TxtDeInit6.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit6.TabIndex = 88
        '
        'TxtDeInit5
        '
        Me.TxtDeInit5.Location = New System.Drawing.Point(89, 155)
        Me.TxtDeInit5.Name = "TxtDeInit5"
        Me.TxtDeInit5.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit5.TabIndex = 87
        '
        'TxtDeInit4
        '
        Me.TxtDeInit4.Location = New System.Drawing.Point(89, 124)
        Me.TxtDeInit4.Name = "TxtDeInit4"
        Me.TxtDeInit4.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit4.TabIndex = 86
        '
        'TxtDeInit3
        '
        Me.TxtDeInit3.Location = New System.Drawing.Point(89, 95)
        Me.TxtDeInit3.Name = "TxtDeInit3"
        Me.TxtDeInit3.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit3.TabIndex = 85
        '
        'TxtDeInit2
        '
        Me.TxtDeInit2.Location = New System.Drawing.Point(89, 66)
        Me.TxtDeInit2.Name = "TxtDeInit2"
        Me.TxtDeInit2.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit2.TabIndex = 84
        '
        'TxtDeInit1
        '
        Me.TxtDeInit1.Location = New System.Drawing.Point(89, 36)
        Me.TxtDeInit1.Name = "TxtDeInit1"
        Me.TxtDeInit1.Size = New System.Drawing.Size(527, 26)
        Me.TxtDeInit1.TabIndex = 83
        '
        'LblDeInit16
        '
        Me.LblDeInit16.AutoSize = true
        Me.LblDeInit16.Location = New System.Drawing.Point(28, 496)
        Me.LblDeInit16.Name = "LblDeInit16"
        Me.LblDeInit16.Size = New System.Drawing.Size(29, 20)
        Me.LblDeInit16.TabIndex = 115
        Me.LblDeInit16.Text = "16"
        '
        'LblDeInit15
        '
        Me.LblDeInit15.AutoSize = true
        Me.LblDeInit15.Location = New System.Drawing.Point(28, 464)
        Me.LblDeInit15.Name = "LblDeInit15"
        Me.LblDeInit15.Size = New System.Drawing.Size(29, 20)
        Me.LblDeInit15.TabIndex = 114
        Me.LblDeInit15.Text = "15"
        '
        'LblDeInit14
        '
        Me.LblDeInit14.AutoSize = true
        Me.LblDeInit14.Location = New System.Drawing.Point(28, 432)
        Me.LblDeInit14.Name = "LblDeInit14"
        Me.LblDeInit14.Size = New System.Drawing.Size(29, 20)
        Me.LblDeInit14.TabIndex = 113
        Me.LblDeInit14.Text = "14"
        '
        'LblDeInit13
        '
        Me.LblDeInit13.AutoSize = true
        Me.LblDeInit13.Location = New System.Drawing.Point(28, 401)
        Me.LblDeInit13.Name = "LblDeInit13"
        Me.LblDeInit13.Size = New System.Drawing.Size(29, 20)
        Me.LblDeInit13.TabIndex = 112
        Me.LblDeInit13.Text = "13"
        '
        'LblDeInit12
        '
        Me.LblDeInit12.AutoSize = true
        Me.LblDeInit12.Location = New System.Drawing.Point(28, 371)
        Me.LblDeInit12.Name = "LblDeInit12"
        Me.LblDeInit12.Size = New System.Drawing.Size(29, 20)
        Me.LblDeInit12.TabIndex = 111
        Me.LblDeInit12.Text = "12"
        '
        'LblDeInit11
        '
        Me.LblDeInit11.AutoSize = true
        Me.LblDeInit11.Location = New System.Drawing.Point(28, 341)
        Me.LblDeInit11.Name = "LblDeInit11"
        Me.LblDeInit11.Size = New System.Drawing.Size(29, 20)
        Me.LblDeInit11.TabIndex = 110
        Me.LblDeInit11.Text = "11"
        '
        'LblDeInit10
        '
        Me.LblDeInit10.AutoSize = true
        Me.LblDeInit10.Location = New System.Drawing.Point(29, 312)
        Me.LblDeInit10.Name = "LblDeInit10"
        Me.LblDeInit10.Size = New System.Drawing.Size(29, 20)
        Me.LblDeInit10.TabIndex = 109
        Me.LblDeInit10.Text = "10"
        '
        'LblDeInit9
        '
        Me.LblDeInit9.AutoSize = true
        Me.LblDeInit9.Location = New System.Drawing.Point(28, 281)
        Me.LblDeInit9.Name = "LblDeInit9"
        Me.LblDeInit9.Size = New System.Drawing.Size(19, 20)
        Me.LblDeInit9.TabIndex = 108
        Me.LblDeInit9.Text = "9"
        '
        'LblDeInit8
        '
        Me.LblDeInit8.AutoSize = true
        Me.LblDeInit8.Location = New System.Drawing.Point(28, 250)
        Me.LblDeInit8.Name = "LblDeInit8"
        Me.LblDeInit8.Size = New System.Drawing.Size(19, 20)
        Me.LblDeInit8.TabIndex = 107
        Me.LblDeInit8.Text = "8"
        '
        'LblDeInit7
        '
        Me.LblDeInit7.AutoSize = true
        Me.LblDeInit7.Location = New System.Drawing.Point(28, 221)
        Me.LblDeInit7.Name = "LblDeInit7"
        Me.LblDeInit7.Size = New System.Drawing.Size(19, 20)
        Me.LblDeInit7.TabIndex = 105
        Me.LblDeInit7.Text = "7"
        '
        'LblDeInit6
        '
        Me.LblDeInit6.AutoSize = true
        Me.LblDeInit6.Location = New System.Drawing.Point(28, 192)
        Me.LblDeInit6.Name = "LblDeInit6"
        Me.LblDeInit6.Size = New System.Drawing.Size(19, 20)
        Me.LblDeInit6.TabIndex = 103
        Me.LblDeInit6.Text = "6"
        '
        'LblDeInit5
        '
        Me.LblDeInit5.AutoSize = true
        Me.LblDeInit5.Location = New System.Drawing.Point(28, 161)
        Me.LblDeInit5.Name = "LblDeInit5"
        Me.LblDeInit5.Size = New System.Drawing.Size(19, 20)
        Me.LblDeInit5.TabIndex = 101
        Me.LblDeInit5.Text = "5"
        '
        'LblDeInit4
        '
        Me.LblDeInit4.AutoSize = true
        Me.LblDeInit4.Location = New System.Drawing.Point(28, 130)
        Me.LblDeInit4.Name = "LblDeInit4"
        Me.LblDeInit4.Size = New System.Drawing.Size(19, 20)
        Me.LblDeInit4.TabIndex = 100
        Me.LblDeInit4.Text = "4"
        '
        'LblDeInit3
        '
        Me.LblDeInit3.AutoSize = true
        Me.LblDeInit3.Location = New System.Drawing.Point(29, 101)
        Me.LblDeInit3.Name = "LblDeInit3"
        Me.LblDeInit3.Size = New System.Drawing.Size(19, 20)
        Me.LblDeInit3.TabIndex = 98
        Me.LblDeInit3.Text = "3"
        '
        'LblDeInit2
        '
        Me.LblDeInit2.AutoSize = true
        Me.LblDeInit2.Location = New System.Drawing.Point(29, 73)
        Me.LblDeInit2.Name = "LblDeInit2"
        Me.LblDeInit2.Size = New System.Drawing.Size(19, 20)
        Me.LblDeInit2.TabIndex = 96
        Me.LblDeInit2.Text = "2"
        '
        'LblDeInit1
        '
        Me.LblDeInit1.AutoSize = true
        Me.LblDeInit1.Location = New System.Drawing.Point(29, 42)
        Me.LblDeInit1.Name = "LblDeInit1"
        Me.LblDeInit1.Size = New System.Drawing.Size(19, 20)
        Me.LblDeInit1.TabIndex = 93
        Me.LblDeInit1.Text = "1"
        '
        'LblKanalDeInit
        '
        Me.LblKanalDeInit.AutoSize = true
        Me.LblKanalDeInit.Location = New System.Drawing.Point(29, 12)
        Me.LblKanalDeInit.Name = "LblKanalDeInit"
        Me.LblKanalDeInit.Size = New System.Drawing.Size(54, 20)
        Me.LblKanalDeInit.TabIndex = 91
        Me.LblKanalDeInit.Text = "Kanal"
        '
        'GroupBoxTest
        '
        Me.GroupBoxTest.Controls.Add(Me.TxtMessstr)
        Me.GroupBoxTest.Controls.Add(Me.LblMessstr)
        Me.GroupBoxTest.Controls.Add(Me.CmdSend)
        Me.GroupBoxTest.Controls.Add(Me.LblReciveString)
        Me.GroupBoxTest.Controls.Add(Me.TxtReciveString)
        Me.GroupBoxTest.Controls.Add(Me.LblSendString)
        Me.GroupBoxTest.Controls.Add(Me.TxtSendString)
        Me.GroupBoxTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBoxTest.Location = New System.Drawing.Point(17, 368)
        Me.GroupBoxTest.Name = "GroupBoxTest"
        Me.GroupBoxTest.Size = New System.Drawing.Size(323, 270)
        Me.GroupBoxTest.TabIndex = 21
        Me.GroupBoxTest.TabStop = false
        Me.GroupBoxTest.Text = "Funktionstest"
        '
        'TxtMessstr
        '
        Me.TxtMessstr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtMessstr.Location = New System.Drawing.Point(5, 230)
        Me.TxtMessstr.Name = "TxtMessstr"
        Me.TxtMessstr.Size = New System.Drawing.Size(288, 26)
        Me.TxtMessstr.TabIndex = 77
        '
        'LblMessstr
        '
        Me.LblMessstr.AutoSize = true
        Me.LblMessstr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblMessstr.Location = New System.Drawing.Point(2, 207)
        Me.LblMessstr.Name = "LblMessstr"
        Me.LblMessstr.Size = New System.Drawing.Size(80, 20)
        Me.LblMessstr.TabIndex = 26
        Me.LblMessstr.Text = "Ergebnis"
        '
        'CmdSend
        '
        Me.CmdSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CmdSend.Location = New System.Drawing.Point(6, 90)
        Me.CmdSend.Name = "CmdSend"
        Me.CmdSend.Size = New System.Drawing.Size(280, 43)
        Me.CmdSend.TabIndex = 75
        Me.CmdSend.Text = "Senden"
        Me.CmdSend.UseVisualStyleBackColor = true
        '
        'LblReciveString
        '
        Me.LblReciveString.AutoSize = true
        Me.LblReciveString.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblReciveString.Location = New System.Drawing.Point(2, 148)
        Me.LblReciveString.Name = "LblReciveString"
        Me.LblReciveString.Size = New System.Drawing.Size(135, 20)
        Me.LblReciveString.TabIndex = 24
        Me.LblReciveString.Text = "Empfangsstring"
        '
        'TxtReciveString
        '
        Me.TxtReciveString.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtReciveString.Location = New System.Drawing.Point(5, 171)
        Me.TxtReciveString.Name = "TxtReciveString"
        Me.TxtReciveString.Size = New System.Drawing.Size(281, 26)
        Me.TxtReciveString.TabIndex = 76
        '
        'LblSendString
        '
        Me.LblSendString.AutoSize = true
        Me.LblSendString.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblSendString.Location = New System.Drawing.Point(2, 32)
        Me.LblSendString.Name = "LblSendString"
        Me.LblSendString.Size = New System.Drawing.Size(106, 20)
        Me.LblSendString.TabIndex = 22
        Me.LblSendString.Text = "Sendestring"
        '
        'TxtSendString
        '
        Me.TxtSendString.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtSendString.Location = New System.Drawing.Point(5, 58)
        Me.TxtSendString.Name = "TxtSendString"
        Me.TxtSendString.Size = New System.Drawing.Size(281, 26)
        Me.TxtSendString.TabIndex = 74
        '
        'LblArtikelNr
        '
        Me.LblArtikelNr.AutoSize = true
        Me.LblArtikelNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblArtikelNr.Location = New System.Drawing.Point(18, 200)
        Me.LblArtikelNr.Name = "LblArtikelNr"
        Me.LblArtikelNr.Size = New System.Drawing.Size(124, 20)
        Me.LblArtikelNr.TabIndex = 22
        Me.LblArtikelNr.Text = "Artikelnummer"
        '
        'CmdNeu
        '
        Me.CmdNeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CmdNeu.Location = New System.Drawing.Point(18, 655)
        Me.CmdNeu.Name = "CmdNeu"
        Me.CmdNeu.Size = New System.Drawing.Size(285, 49)
        Me.CmdNeu.TabIndex = 78
        Me.CmdNeu.Text = "Descriptor anlegen"
        Me.CmdNeu.UseVisualStyleBackColor = true
        '
        'LblInfo
        '
        Me.LblInfo.AutoSize = true
        Me.LblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblInfo.Location = New System.Drawing.Point(18, 263)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(41, 20)
        Me.LblInfo.TabIndex = 24
        Me.LblInfo.Text = "Info"
        '
        'TxtBoxInfo
        '
        Me.TxtBoxInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtBoxInfo.Location = New System.Drawing.Point(18, 286)
        Me.TxtBoxInfo.Multiline = true
        Me.TxtBoxInfo.Name = "TxtBoxInfo"
        Me.TxtBoxInfo.ReadOnly = true
        Me.TxtBoxInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtBoxInfo.Size = New System.Drawing.Size(285, 69)
        Me.TxtBoxInfo.TabIndex = 4
        '
        'CmdSelect
        '
        Me.CmdSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CmdSelect.Location = New System.Drawing.Point(17, 12)
        Me.CmdSelect.Name = "CmdSelect"
        Me.CmdSelect.Size = New System.Drawing.Size(286, 43)
        Me.CmdSelect.TabIndex = 0
        Me.CmdSelect.Text = "Descriptor Auswahl"
        Me.CmdSelect.UseVisualStyleBackColor = true
        '
        'LblAktDisc
        '
        Me.LblAktDisc.AutoSize = true
        Me.LblAktDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblAktDisc.Location = New System.Drawing.Point(18, 73)
        Me.LblAktDisc.Name = "LblAktDisc"
        Me.LblAktDisc.Size = New System.Drawing.Size(160, 20)
        Me.LblAktDisc.TabIndex = 82
        Me.LblAktDisc.Text = "aktueller Discriptor"
        '
        'TxtAktDiscName
        '
        Me.TxtAktDiscName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtAktDiscName.Location = New System.Drawing.Point(18, 96)
        Me.TxtAktDiscName.Name = "TxtAktDiscName"
        Me.TxtAktDiscName.ReadOnly = true
        Me.TxtAktDiscName.Size = New System.Drawing.Size(288, 26)
        Me.TxtAktDiscName.TabIndex = 1
        '
        'ComboBoxInterfaceliste
        '
        Me.ComboBoxInterfaceliste.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBoxInterfaceliste.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ComboBoxInterfaceliste.FormattingEnabled = true
        Me.ComboBoxInterfaceliste.Location = New System.Drawing.Point(18, 158)
        Me.ComboBoxInterfaceliste.Name = "ComboBoxInterfaceliste"
        Me.ComboBoxInterfaceliste.Size = New System.Drawing.Size(288, 28)
        Me.ComboBoxInterfaceliste.TabIndex = 2
        '
        'ComboBoxArtikelNrListe
        '
        Me.ComboBoxArtikelNrListe.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBoxArtikelNrListe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ComboBoxArtikelNrListe.FormattingEnabled = true
        Me.ComboBoxArtikelNrListe.Location = New System.Drawing.Point(18, 223)
        Me.ComboBoxArtikelNrListe.Name = "ComboBoxArtikelNrListe"
        Me.ComboBoxArtikelNrListe.Size = New System.Drawing.Size(288, 28)
        Me.ComboBoxArtikelNrListe.TabIndex = 3
        '
        'TimerAktWerte
        '
        '
        'TimerDTRAnforderung
        '
        '
        'TextBoxTastatur
        '
        Me.TextBoxTastatur.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TextBoxTastatur.Location = New System.Drawing.Point(355, 654)
        Me.TextBoxTastatur.Multiline = true
        Me.TextBoxTastatur.Name = "TextBoxTastatur"
        Me.TextBoxTastatur.Size = New System.Drawing.Size(181, 50)
        Me.TextBoxTastatur.TabIndex = 83
        '
        'FormMessinterfaceSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdEnd
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.ControlBox = false
        Me.Controls.Add(Me.TextBoxTastatur)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ComboBoxArtikelNrListe)
        Me.Controls.Add(Me.ComboBoxInterfaceliste)
        Me.Controls.Add(Me.TxtAktDiscName)
        Me.Controls.Add(Me.LblAktDisc)
        Me.Controls.Add(Me.CmdSelect)
        Me.Controls.Add(Me.TxtBoxInfo)
        Me.Controls.Add(Me.LblInfo)
        Me.Controls.Add(Me.CmdNeu)
        Me.Controls.Add(Me.LblArtikelNr)
        Me.Controls.Add(Me.GroupBoxTest)
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.LblInterfaceListe)
        Me.Name = "FormMessinterfaceSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormMessinterfaceSelect"
        Me.TabControl1.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.TabPage1.PerformLayout
        Me.GroupBoxEnable.ResumeLayout(false)
        Me.GroupBoxHDS.ResumeLayout(false)
        Me.GroupBoxHDS.PerformLayout
        Me.TabPage2.ResumeLayout(false)
        Me.TabPage2.PerformLayout
        Me.TabPage3.ResumeLayout(false)
        Me.TabPage3.PerformLayout
        Me.TabPage4.ResumeLayout(false)
        Me.TabPage4.PerformLayout
        Me.TabPage5.ResumeLayout(false)
        Me.TabPage5.PerformLayout
        Me.TabPage6.ResumeLayout(false)
        Me.TabPage6.PerformLayout
        Me.GroupBoxTest.ResumeLayout(false)
        Me.GroupBoxTest.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
