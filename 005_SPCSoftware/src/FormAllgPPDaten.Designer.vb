<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAllgPPDaten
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAllgPPDaten))
        Me.CmdUebernahme = New System.Windows.Forms.Button()
        Me.CmdEnd = New System.Windows.Forms.Button()
        Me.GroupBoxProjektdaten = New System.Windows.Forms.GroupBox()
        Me.CheckBoxKWahl = New System.Windows.Forms.CheckBox()
        Me.PictureBoxTB = New System.Windows.Forms.PictureBox()
        Me.LblProzent = New System.Windows.Forms.Label()
        Me.TxtEGVoreinstellung = New System.Windows.Forms.TextBox()
        Me.LblEGVoreinstellung = New System.Windows.Forms.Label()
        Me.TxtPPKurzBez = New System.Windows.Forms.TextBox()
        Me.LblPPKurzBerz = New System.Windows.Forms.Label()
        Me.ComboBoxNachkomma = New System.Windows.Forms.ComboBox()
        Me.LblNachKomma = New System.Windows.Forms.Label()
        Me.CmdTBPfad = New System.Windows.Forms.Button()
        Me.TxtAnzMerkmale = New System.Windows.Forms.TextBox()
        Me.TxtSTPAnz = New System.Windows.Forms.TextBox()
        Me.TxtTBPfad = New System.Windows.Forms.TextBox()
        Me.LblTBPfad = New System.Windows.Forms.Label()
        Me.RadioButtonMehrstellenMVR = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMerkNichtWechseln = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMerkWechseln = New System.Windows.Forms.RadioButton()
        Me.LblAnzMerkmale = New System.Windows.Forms.Label()
        Me.LblSTPAnz = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBoxAnzeige = New System.Windows.Forms.GroupBox()
        Me.RadioButtonMulti = New System.Windows.Forms.RadioButton()
        Me.RadioButtonGesStat = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRK = New System.Windows.Forms.RadioButton()
        Me.RadioButtonHis = New System.Windows.Forms.RadioButton()
        Me.RadioButtonGrafik = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSaeule = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEW = New System.Windows.Forms.RadioButton()
        Me.GroupBoxDatenablage = New System.Windows.Forms.GroupBox()
        Me.CmdDatenablagePfad = New System.Windows.Forms.Button()
        Me.TxtPfadDatenablage = New System.Windows.Forms.TextBox()
        Me.LblPfadDatenablage = New System.Windows.Forms.Label()
        Me.RadioButtonCSV = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQsStatDFQ = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQsStatDFD = New System.Windows.Forms.RadioButton()
        Me.RadioButtonASCII = New System.Windows.Forms.RadioButton()
        Me.RadioButtonNoDaten = New System.Windows.Forms.RadioButton()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBoxReferenz = New System.Windows.Forms.GroupBox()
        Me.TxtRefZeit = New System.Windows.Forms.TextBox()
        Me.TxtRefStueck = New System.Windows.Forms.TextBox()
        Me.LblRefZeit = New System.Windows.Forms.Label()
        Me.LblRefStueck = New System.Windows.Forms.Label()
        Me.CheckBoxRefErzwingen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRefNachStart = New System.Windows.Forms.CheckBox()
        Me.GroupBoxDescriptor = New System.Windows.Forms.GroupBox()
        Me.ComboBoxCOM = New System.Windows.Forms.ComboBox()
        Me.LblCOM = New System.Windows.Forms.Label()
        Me.LblDiscName = New System.Windows.Forms.Label()
        Me.ComboBoxDiscriptorwahl = New System.Windows.Forms.ComboBox()
        Me.GroupBoxProjektdaten.SuspendLayout()
        CType(Me.PictureBoxTB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAnzeige.SuspendLayout()
        Me.GroupBoxDatenablage.SuspendLayout()
        Me.GroupBoxReferenz.SuspendLayout()
        Me.GroupBoxDescriptor.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdUebernahme
        '
        Me.CmdUebernahme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdUebernahme.Location = New System.Drawing.Point(639, 655)
        Me.CmdUebernahme.Name = "CmdUebernahme"
        Me.CmdUebernahme.Size = New System.Drawing.Size(174, 49)
        Me.CmdUebernahme.TabIndex = 25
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
        Me.CmdEnd.TabIndex = 26
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'GroupBoxProjektdaten
        '
        Me.GroupBoxProjektdaten.Controls.Add(Me.CheckBoxKWahl)
        Me.GroupBoxProjektdaten.Controls.Add(Me.PictureBoxTB)
        Me.GroupBoxProjektdaten.Controls.Add(Me.LblProzent)
        Me.GroupBoxProjektdaten.Controls.Add(Me.TxtEGVoreinstellung)
        Me.GroupBoxProjektdaten.Controls.Add(Me.LblEGVoreinstellung)
        Me.GroupBoxProjektdaten.Controls.Add(Me.TxtPPKurzBez)
        Me.GroupBoxProjektdaten.Controls.Add(Me.LblPPKurzBerz)
        Me.GroupBoxProjektdaten.Controls.Add(Me.ComboBoxNachkomma)
        Me.GroupBoxProjektdaten.Controls.Add(Me.LblNachKomma)
        Me.GroupBoxProjektdaten.Controls.Add(Me.CmdTBPfad)
        Me.GroupBoxProjektdaten.Controls.Add(Me.TxtAnzMerkmale)
        Me.GroupBoxProjektdaten.Controls.Add(Me.TxtSTPAnz)
        Me.GroupBoxProjektdaten.Controls.Add(Me.TxtTBPfad)
        Me.GroupBoxProjektdaten.Controls.Add(Me.LblTBPfad)
        Me.GroupBoxProjektdaten.Controls.Add(Me.RadioButtonMehrstellenMVR)
        Me.GroupBoxProjektdaten.Controls.Add(Me.RadioButtonMerkNichtWechseln)
        Me.GroupBoxProjektdaten.Controls.Add(Me.RadioButtonMerkWechseln)
        Me.GroupBoxProjektdaten.Controls.Add(Me.LblAnzMerkmale)
        Me.GroupBoxProjektdaten.Controls.Add(Me.LblSTPAnz)
        Me.GroupBoxProjektdaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxProjektdaten.Location = New System.Drawing.Point(18, 24)
        Me.GroupBoxProjektdaten.Name = "GroupBoxProjektdaten"
        Me.GroupBoxProjektdaten.Size = New System.Drawing.Size(415, 625)
        Me.GroupBoxProjektdaten.TabIndex = 14
        Me.GroupBoxProjektdaten.TabStop = False
        Me.GroupBoxProjektdaten.Text = "Projektdaten"
        '
        'CheckBoxKWahl
        '
        Me.CheckBoxKWahl.AutoSize = True
        Me.CheckBoxKWahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxKWahl.Location = New System.Drawing.Point(20, 105)
        Me.CheckBoxKWahl.Name = "CheckBoxKWahl"
        Me.CheckBoxKWahl.Size = New System.Drawing.Size(100, 24)
        Me.CheckBoxKWahl.TabIndex = 18
        Me.CheckBoxKWahl.Text = "Kurzwahl"
        Me.CheckBoxKWahl.UseVisualStyleBackColor = True
        '
        'PictureBoxTB
        '
        Me.PictureBoxTB.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PictureBoxTB.Location = New System.Drawing.Point(19, 468)
        Me.PictureBoxTB.Name = "PictureBoxTB"
        Me.PictureBoxTB.Size = New System.Drawing.Size(269, 125)
        Me.PictureBoxTB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTB.TabIndex = 17
        Me.PictureBoxTB.TabStop = False
        '
        'LblProzent
        '
        Me.LblProzent.AutoSize = True
        Me.LblProzent.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProzent.Location = New System.Drawing.Point(99, 371)
        Me.LblProzent.Name = "LblProzent"
        Me.LblProzent.Size = New System.Drawing.Size(220, 20)
        Me.LblProzent.TabIndex = 16
        Me.LblProzent.Text = "% der gewählten Tolleranz"
        '
        'TxtEGVoreinstellung
        '
        Me.TxtEGVoreinstellung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEGVoreinstellung.Location = New System.Drawing.Point(20, 368)
        Me.TxtEGVoreinstellung.Name = "TxtEGVoreinstellung"
        Me.TxtEGVoreinstellung.Size = New System.Drawing.Size(73, 26)
        Me.TxtEGVoreinstellung.TabIndex = 8
        Me.TxtEGVoreinstellung.Text = "70"
        Me.TxtEGVoreinstellung.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEGVoreinstellung
        '
        Me.LblEGVoreinstellung.AutoSize = True
        Me.LblEGVoreinstellung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEGVoreinstellung.Location = New System.Drawing.Point(16, 345)
        Me.LblEGVoreinstellung.Name = "LblEGVoreinstellung"
        Me.LblEGVoreinstellung.Size = New System.Drawing.Size(252, 20)
        Me.LblEGVoreinstellung.TabIndex = 14
        Me.LblEGVoreinstellung.Text = "Eingriffsgrenzenvoreinstellung"
        '
        'TxtPPKurzBez
        '
        Me.TxtPPKurzBez.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPPKurzBez.Location = New System.Drawing.Point(20, 69)
        Me.TxtPPKurzBez.MaxLength = 14
        Me.TxtPPKurzBez.Name = "TxtPPKurzBez"
        Me.TxtPPKurzBez.Size = New System.Drawing.Size(156, 26)
        Me.TxtPPKurzBez.TabIndex = 0
        Me.TxtPPKurzBez.Text = "99999999999999"
        Me.TxtPPKurzBez.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblPPKurzBerz
        '
        Me.LblPPKurzBerz.AutoSize = True
        Me.LblPPKurzBerz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPPKurzBerz.Location = New System.Drawing.Point(16, 46)
        Me.LblPPKurzBerz.Name = "LblPPKurzBerz"
        Me.LblPPKurzBerz.Size = New System.Drawing.Size(283, 20)
        Me.LblPPKurzBerz.TabIndex = 12
        Me.LblPPKurzBerz.Text = "Kurzbezeichnung max. 14 Zeichen"
        '
        'ComboBoxNachkomma
        '
        Me.ComboBoxNachkomma.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxNachkomma.FormattingEnabled = True
        Me.ComboBoxNachkomma.Location = New System.Drawing.Point(310, 309)
        Me.ComboBoxNachkomma.Name = "ComboBoxNachkomma"
        Me.ComboBoxNachkomma.Size = New System.Drawing.Size(53, 28)
        Me.ComboBoxNachkomma.TabIndex = 7
        Me.ComboBoxNachkomma.Text = "3"
        '
        'LblNachKomma
        '
        Me.LblNachKomma.AutoSize = True
        Me.LblNachKomma.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNachKomma.Location = New System.Drawing.Point(15, 318)
        Me.LblNachKomma.Name = "LblNachKomma"
        Me.LblNachKomma.Size = New System.Drawing.Size(160, 20)
        Me.LblNachKomma.TabIndex = 10
        Me.LblNachKomma.Text = "Nachkommastellen"
        '
        'CmdTBPfad
        '
        Me.CmdTBPfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdTBPfad.Image = CType(resources.GetObject("CmdTBPfad.Image"), System.Drawing.Image)
        Me.CmdTBPfad.Location = New System.Drawing.Point(369, 435)
        Me.CmdTBPfad.Name = "CmdTBPfad"
        Me.CmdTBPfad.Size = New System.Drawing.Size(34, 25)
        Me.CmdTBPfad.TabIndex = 10
        Me.CmdTBPfad.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdTBPfad.UseVisualStyleBackColor = True
        '
        'TxtAnzMerkmale
        '
        Me.TxtAnzMerkmale.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnzMerkmale.Location = New System.Drawing.Point(310, 177)
        Me.TxtAnzMerkmale.Name = "TxtAnzMerkmale"
        Me.TxtAnzMerkmale.Size = New System.Drawing.Size(50, 26)
        Me.TxtAnzMerkmale.TabIndex = 3
        Me.TxtAnzMerkmale.Text = "5"
        Me.TxtAnzMerkmale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSTPAnz
        '
        Me.TxtSTPAnz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSTPAnz.Location = New System.Drawing.Point(310, 148)
        Me.TxtSTPAnz.Name = "TxtSTPAnz"
        Me.TxtSTPAnz.Size = New System.Drawing.Size(50, 26)
        Me.TxtSTPAnz.TabIndex = 2
        Me.TxtSTPAnz.Text = "5"
        Me.TxtSTPAnz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTBPfad
        '
        Me.TxtTBPfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTBPfad.Location = New System.Drawing.Point(19, 436)
        Me.TxtTBPfad.Name = "TxtTBPfad"
        Me.TxtTBPfad.Size = New System.Drawing.Size(344, 26)
        Me.TxtTBPfad.TabIndex = 9
        '
        'LblTBPfad
        '
        Me.LblTBPfad.AutoSize = True
        Me.LblTBPfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTBPfad.Location = New System.Drawing.Point(15, 403)
        Me.LblTBPfad.Name = "LblTBPfad"
        Me.LblTBPfad.Size = New System.Drawing.Size(144, 20)
        Me.LblTBPfad.TabIndex = 5
        Me.LblTBPfad.Text = "Pfad für Teilebild"
        '
        'RadioButtonMehrstellenMVR
        '
        Me.RadioButtonMehrstellenMVR.AutoSize = True
        Me.RadioButtonMehrstellenMVR.Enabled = False
        Me.RadioButtonMehrstellenMVR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonMehrstellenMVR.Location = New System.Drawing.Point(19, 274)
        Me.RadioButtonMehrstellenMVR.Name = "RadioButtonMehrstellenMVR"
        Me.RadioButtonMehrstellenMVR.Size = New System.Drawing.Size(251, 24)
        Me.RadioButtonMehrstellenMVR.TabIndex = 6
        Me.RadioButtonMehrstellenMVR.TabStop = True
        Me.RadioButtonMehrstellenMVR.Text = "Mehrstellenmessvorrichtung"
        Me.RadioButtonMehrstellenMVR.UseVisualStyleBackColor = True
        Me.RadioButtonMehrstellenMVR.Visible = False
        '
        'RadioButtonMerkNichtWechseln
        '
        Me.RadioButtonMerkNichtWechseln.AutoSize = True
        Me.RadioButtonMerkNichtWechseln.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonMerkNichtWechseln.Location = New System.Drawing.Point(19, 244)
        Me.RadioButtonMerkNichtWechseln.Name = "RadioButtonMerkNichtWechseln"
        Me.RadioButtonMerkNichtWechseln.Size = New System.Drawing.Size(217, 24)
        Me.RadioButtonMerkNichtWechseln.TabIndex = 5
        Me.RadioButtonMerkNichtWechseln.TabStop = True
        Me.RadioButtonMerkNichtWechseln.Text = "Merkmal nicht wechseln"
        Me.RadioButtonMerkNichtWechseln.UseVisualStyleBackColor = True
        '
        'RadioButtonMerkWechseln
        '
        Me.RadioButtonMerkWechseln.AutoSize = True
        Me.RadioButtonMerkWechseln.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonMerkWechseln.Location = New System.Drawing.Point(19, 214)
        Me.RadioButtonMerkWechseln.Name = "RadioButtonMerkWechseln"
        Me.RadioButtonMerkWechseln.Size = New System.Drawing.Size(173, 24)
        Me.RadioButtonMerkWechseln.TabIndex = 4
        Me.RadioButtonMerkWechseln.TabStop = True
        Me.RadioButtonMerkWechseln.Text = "Merkmal wechseln"
        Me.RadioButtonMerkWechseln.UseVisualStyleBackColor = True
        '
        'LblAnzMerkmale
        '
        Me.LblAnzMerkmale.AutoSize = True
        Me.LblAnzMerkmale.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnzMerkmale.Location = New System.Drawing.Point(15, 180)
        Me.LblAnzMerkmale.Name = "LblAnzMerkmale"
        Me.LblAnzMerkmale.Size = New System.Drawing.Size(146, 20)
        Me.LblAnzMerkmale.TabIndex = 1
        Me.LblAnzMerkmale.Text = "Anzahl Merkmale"
        '
        'LblSTPAnz
        '
        Me.LblSTPAnz.AutoSize = True
        Me.LblSTPAnz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTPAnz.Location = New System.Drawing.Point(15, 151)
        Me.LblSTPAnz.Name = "LblSTPAnz"
        Me.LblSTPAnz.Size = New System.Drawing.Size(153, 20)
        Me.LblSTPAnz.TabIndex = 0
        Me.LblSTPAnz.Text = "Stichprobengröße"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBoxAnzeige
        '
        Me.GroupBoxAnzeige.Controls.Add(Me.RadioButtonMulti)
        Me.GroupBoxAnzeige.Controls.Add(Me.RadioButtonGesStat)
        Me.GroupBoxAnzeige.Controls.Add(Me.RadioButtonRK)
        Me.GroupBoxAnzeige.Controls.Add(Me.RadioButtonHis)
        Me.GroupBoxAnzeige.Controls.Add(Me.RadioButtonGrafik)
        Me.GroupBoxAnzeige.Controls.Add(Me.RadioButtonSaeule)
        Me.GroupBoxAnzeige.Controls.Add(Me.RadioButtonEW)
        Me.GroupBoxAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAnzeige.Location = New System.Drawing.Point(459, 534)
        Me.GroupBoxAnzeige.Name = "GroupBoxAnzeige"
        Me.GroupBoxAnzeige.Size = New System.Drawing.Size(545, 115)
        Me.GroupBoxAnzeige.TabIndex = 15
        Me.GroupBoxAnzeige.TabStop = False
        Me.GroupBoxAnzeige.Text = "Messdatenanzeige"
        '
        'RadioButtonMulti
        '
        Me.RadioButtonMulti.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonMulti.Location = New System.Drawing.Point(19, 85)
        Me.RadioButtonMulti.Name = "RadioButtonMulti"
        Me.RadioButtonMulti.Size = New System.Drawing.Size(198, 24)
        Me.RadioButtonMulti.TabIndex = 2227
        Me.RadioButtonMulti.TabStop = True
        Me.RadioButtonMulti.Text = "Multianzeige"
        Me.RadioButtonMulti.UseVisualStyleBackColor = True
        '
        'RadioButtonGesStat
        '
        Me.RadioButtonGesStat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonGesStat.Location = New System.Drawing.Point(307, 65)
        Me.RadioButtonGesStat.Name = "RadioButtonGesStat"
        Me.RadioButtonGesStat.Size = New System.Drawing.Size(198, 24)
        Me.RadioButtonGesStat.TabIndex = 2226
        Me.RadioButtonGesStat.TabStop = True
        Me.RadioButtonGesStat.Text = "Gesamtstatistik"
        Me.RadioButtonGesStat.UseVisualStyleBackColor = True
        '
        'RadioButtonRK
        '
        Me.RadioButtonRK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonRK.Location = New System.Drawing.Point(307, 45)
        Me.RadioButtonRK.Name = "RadioButtonRK"
        Me.RadioButtonRK.Size = New System.Drawing.Size(198, 24)
        Me.RadioButtonRK.TabIndex = 2225
        Me.RadioButtonRK.TabStop = True
        Me.RadioButtonRK.Text = "Regelkarte"
        Me.RadioButtonRK.UseVisualStyleBackColor = True
        '
        'RadioButtonHis
        '
        Me.RadioButtonHis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonHis.Location = New System.Drawing.Point(307, 25)
        Me.RadioButtonHis.Name = "RadioButtonHis"
        Me.RadioButtonHis.Size = New System.Drawing.Size(198, 24)
        Me.RadioButtonHis.TabIndex = 2224
        Me.RadioButtonHis.TabStop = True
        Me.RadioButtonHis.Text = "Histogramm"
        Me.RadioButtonHis.UseVisualStyleBackColor = True
        '
        'RadioButtonGrafik
        '
        Me.RadioButtonGrafik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonGrafik.Location = New System.Drawing.Point(19, 65)
        Me.RadioButtonGrafik.Name = "RadioButtonGrafik"
        Me.RadioButtonGrafik.Size = New System.Drawing.Size(198, 24)
        Me.RadioButtonGrafik.TabIndex = 24
        Me.RadioButtonGrafik.TabStop = True
        Me.RadioButtonGrafik.Text = "Teilebild"
        Me.RadioButtonGrafik.UseVisualStyleBackColor = True
        '
        'RadioButtonSaeule
        '
        Me.RadioButtonSaeule.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonSaeule.Location = New System.Drawing.Point(19, 45)
        Me.RadioButtonSaeule.Name = "RadioButtonSaeule"
        Me.RadioButtonSaeule.Size = New System.Drawing.Size(198, 24)
        Me.RadioButtonSaeule.TabIndex = 2223
        Me.RadioButtonSaeule.TabStop = True
        Me.RadioButtonSaeule.Text = "Säule"
        Me.RadioButtonSaeule.UseVisualStyleBackColor = True
        '
        'RadioButtonEW
        '
        Me.RadioButtonEW.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonEW.Location = New System.Drawing.Point(19, 25)
        Me.RadioButtonEW.Name = "RadioButtonEW"
        Me.RadioButtonEW.Size = New System.Drawing.Size(198, 24)
        Me.RadioButtonEW.TabIndex = 0
        Me.RadioButtonEW.TabStop = True
        Me.RadioButtonEW.Text = "Einzelwerte"
        Me.RadioButtonEW.UseVisualStyleBackColor = True
        '
        'GroupBoxDatenablage
        '
        Me.GroupBoxDatenablage.Controls.Add(Me.CmdDatenablagePfad)
        Me.GroupBoxDatenablage.Controls.Add(Me.TxtPfadDatenablage)
        Me.GroupBoxDatenablage.Controls.Add(Me.LblPfadDatenablage)
        Me.GroupBoxDatenablage.Controls.Add(Me.RadioButtonCSV)
        Me.GroupBoxDatenablage.Controls.Add(Me.RadioButtonQsStatDFQ)
        Me.GroupBoxDatenablage.Controls.Add(Me.RadioButtonQsStatDFD)
        Me.GroupBoxDatenablage.Controls.Add(Me.RadioButtonASCII)
        Me.GroupBoxDatenablage.Controls.Add(Me.RadioButtonNoDaten)
        Me.GroupBoxDatenablage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDatenablage.Location = New System.Drawing.Point(459, 24)
        Me.GroupBoxDatenablage.Name = "GroupBoxDatenablage"
        Me.GroupBoxDatenablage.Size = New System.Drawing.Size(545, 248)
        Me.GroupBoxDatenablage.TabIndex = 16
        Me.GroupBoxDatenablage.TabStop = False
        Me.GroupBoxDatenablage.Text = "Datenablage"
        '
        'CmdDatenablagePfad
        '
        Me.CmdDatenablagePfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDatenablagePfad.Image = CType(resources.GetObject("CmdDatenablagePfad.Image"), System.Drawing.Image)
        Me.CmdDatenablagePfad.Location = New System.Drawing.Point(489, 206)
        Me.CmdDatenablagePfad.Name = "CmdDatenablagePfad"
        Me.CmdDatenablagePfad.Size = New System.Drawing.Size(34, 25)
        Me.CmdDatenablagePfad.TabIndex = 17
        Me.CmdDatenablagePfad.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdDatenablagePfad.UseVisualStyleBackColor = True
        '
        'TxtPfadDatenablage
        '
        Me.TxtPfadDatenablage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPfadDatenablage.Location = New System.Drawing.Point(24, 206)
        Me.TxtPfadDatenablage.Name = "TxtPfadDatenablage"
        Me.TxtPfadDatenablage.Size = New System.Drawing.Size(459, 26)
        Me.TxtPfadDatenablage.TabIndex = 16
        '
        'LblPfadDatenablage
        '
        Me.LblPfadDatenablage.AutoSize = True
        Me.LblPfadDatenablage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPfadDatenablage.Location = New System.Drawing.Point(21, 183)
        Me.LblPfadDatenablage.Name = "LblPfadDatenablage"
        Me.LblPfadDatenablage.Size = New System.Drawing.Size(154, 20)
        Me.LblPfadDatenablage.TabIndex = 8
        Me.LblPfadDatenablage.Text = "Pfad Datenablage"
        '
        'RadioButtonCSV
        '
        Me.RadioButtonCSV.AutoSize = True
        Me.RadioButtonCSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonCSV.Location = New System.Drawing.Point(24, 87)
        Me.RadioButtonCSV.Name = "RadioButtonCSV"
        Me.RadioButtonCSV.Size = New System.Drawing.Size(254, 24)
        Me.RadioButtonCSV.TabIndex = 13
        Me.RadioButtonCSV.TabStop = True
        Me.RadioButtonCSV.Text = "Excell Tabellenformat (*.csv)"
        Me.RadioButtonCSV.UseVisualStyleBackColor = True
        '
        'RadioButtonQsStatDFQ
        '
        Me.RadioButtonQsStatDFQ.AutoSize = True
        Me.RadioButtonQsStatDFQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonQsStatDFQ.Location = New System.Drawing.Point(24, 151)
        Me.RadioButtonQsStatDFQ.Name = "RadioButtonQsStatDFQ"
        Me.RadioButtonQsStatDFQ.Size = New System.Drawing.Size(209, 24)
        Me.RadioButtonQsStatDFQ.TabIndex = 15
        Me.RadioButtonQsStatDFQ.TabStop = True
        Me.RadioButtonQsStatDFQ.Text = "QS-Stat Format (*.dfq)"
        Me.RadioButtonQsStatDFQ.UseVisualStyleBackColor = True
        '
        'RadioButtonQsStatDFD
        '
        Me.RadioButtonQsStatDFD.AutoSize = True
        Me.RadioButtonQsStatDFD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonQsStatDFD.Location = New System.Drawing.Point(23, 118)
        Me.RadioButtonQsStatDFD.Name = "RadioButtonQsStatDFD"
        Me.RadioButtonQsStatDFD.Size = New System.Drawing.Size(255, 24)
        Me.RadioButtonQsStatDFD.TabIndex = 14
        Me.RadioButtonQsStatDFD.TabStop = True
        Me.RadioButtonQsStatDFD.Text = "QS-Stat Format (*.dfd, *.dfx)"
        Me.RadioButtonQsStatDFD.UseVisualStyleBackColor = True
        '
        'RadioButtonASCII
        '
        Me.RadioButtonASCII.AutoSize = True
        Me.RadioButtonASCII.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonASCII.Location = New System.Drawing.Point(24, 59)
        Me.RadioButtonASCII.Name = "RadioButtonASCII"
        Me.RadioButtonASCII.Size = New System.Drawing.Size(186, 24)
        Me.RadioButtonASCII.TabIndex = 12
        Me.RadioButtonASCII.TabStop = True
        Me.RadioButtonASCII.Text = "ASCII Format (*.txt)"
        Me.RadioButtonASCII.UseVisualStyleBackColor = True
        '
        'RadioButtonNoDaten
        '
        Me.RadioButtonNoDaten.AutoSize = True
        Me.RadioButtonNoDaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonNoDaten.Location = New System.Drawing.Point(24, 29)
        Me.RadioButtonNoDaten.Name = "RadioButtonNoDaten"
        Me.RadioButtonNoDaten.Size = New System.Drawing.Size(178, 24)
        Me.RadioButtonNoDaten.TabIndex = 11
        Me.RadioButtonNoDaten.TabStop = True
        Me.RadioButtonNoDaten.Text = "keine Datenablage"
        Me.RadioButtonNoDaten.UseVisualStyleBackColor = True
        '
        'GroupBoxReferenz
        '
        Me.GroupBoxReferenz.Controls.Add(Me.TxtRefZeit)
        Me.GroupBoxReferenz.Controls.Add(Me.TxtRefStueck)
        Me.GroupBoxReferenz.Controls.Add(Me.LblRefZeit)
        Me.GroupBoxReferenz.Controls.Add(Me.LblRefStueck)
        Me.GroupBoxReferenz.Controls.Add(Me.CheckBoxRefErzwingen)
        Me.GroupBoxReferenz.Controls.Add(Me.CheckBoxRefNachStart)
        Me.GroupBoxReferenz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxReferenz.Location = New System.Drawing.Point(459, 278)
        Me.GroupBoxReferenz.Name = "GroupBoxReferenz"
        Me.GroupBoxReferenz.Size = New System.Drawing.Size(545, 147)
        Me.GroupBoxReferenz.TabIndex = 17
        Me.GroupBoxReferenz.TabStop = False
        Me.GroupBoxReferenz.Text = "Referenzmessung"
        '
        'TxtRefZeit
        '
        Me.TxtRefZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRefZeit.Location = New System.Drawing.Point(453, 106)
        Me.TxtRefZeit.Name = "TxtRefZeit"
        Me.TxtRefZeit.Size = New System.Drawing.Size(70, 26)
        Me.TxtRefZeit.TabIndex = 21
        Me.TxtRefZeit.Text = "60"
        Me.TxtRefZeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRefStueck
        '
        Me.TxtRefStueck.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRefStueck.Location = New System.Drawing.Point(453, 78)
        Me.TxtRefStueck.Name = "TxtRefStueck"
        Me.TxtRefStueck.Size = New System.Drawing.Size(70, 26)
        Me.TxtRefStueck.TabIndex = 20
        Me.TxtRefStueck.Text = "100"
        Me.TxtRefStueck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblRefZeit
        '
        Me.LblRefZeit.AutoSize = True
        Me.LblRefZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRefZeit.Location = New System.Drawing.Point(26, 112)
        Me.LblRefZeit.Name = "LblRefZeit"
        Me.LblRefZeit.Size = New System.Drawing.Size(269, 20)
        Me.LblRefZeit.TabIndex = 3
        Me.LblRefZeit.Text = "Referenmessung nach Zeit [Min]"
        '
        'LblRefStueck
        '
        Me.LblRefStueck.AutoSize = True
        Me.LblRefStueck.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRefStueck.Location = New System.Drawing.Point(26, 84)
        Me.LblRefStueck.Name = "LblRefStueck"
        Me.LblRefStueck.Size = New System.Drawing.Size(274, 20)
        Me.LblRefStueck.TabIndex = 2
        Me.LblRefStueck.Text = "Referenmessung nach Stückzahl"
        '
        'CheckBoxRefErzwingen
        '
        Me.CheckBoxRefErzwingen.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxRefErzwingen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxRefErzwingen.Location = New System.Drawing.Point(23, 51)
        Me.CheckBoxRefErzwingen.Name = "CheckBoxRefErzwingen"
        Me.CheckBoxRefErzwingen.Size = New System.Drawing.Size(500, 27)
        Me.CheckBoxRefErzwingen.TabIndex = 19
        Me.CheckBoxRefErzwingen.Text = "Referenzmessung erzwingen"
        Me.CheckBoxRefErzwingen.UseVisualStyleBackColor = True
        '
        'CheckBoxRefNachStart
        '
        Me.CheckBoxRefNachStart.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxRefNachStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxRefNachStart.Location = New System.Drawing.Point(23, 25)
        Me.CheckBoxRefNachStart.Name = "CheckBoxRefNachStart"
        Me.CheckBoxRefNachStart.Size = New System.Drawing.Size(500, 27)
        Me.CheckBoxRefNachStart.TabIndex = 18
        Me.CheckBoxRefNachStart.Text = "Referenzmessung nach Programmstart"
        Me.CheckBoxRefNachStart.UseVisualStyleBackColor = True
        '
        'GroupBoxDescriptor
        '
        Me.GroupBoxDescriptor.Controls.Add(Me.ComboBoxCOM)
        Me.GroupBoxDescriptor.Controls.Add(Me.LblCOM)
        Me.GroupBoxDescriptor.Controls.Add(Me.LblDiscName)
        Me.GroupBoxDescriptor.Controls.Add(Me.ComboBoxDiscriptorwahl)
        Me.GroupBoxDescriptor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDescriptor.Location = New System.Drawing.Point(459, 431)
        Me.GroupBoxDescriptor.Name = "GroupBoxDescriptor"
        Me.GroupBoxDescriptor.Size = New System.Drawing.Size(545, 97)
        Me.GroupBoxDescriptor.TabIndex = 27
        Me.GroupBoxDescriptor.TabStop = False
        Me.GroupBoxDescriptor.Text = "Descriptorwahl"
        '
        'ComboBoxCOM
        '
        Me.ComboBoxCOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCOM.FormattingEnabled = True
        Me.ComboBoxCOM.Location = New System.Drawing.Point(453, 61)
        Me.ComboBoxCOM.Name = "ComboBoxCOM"
        Me.ComboBoxCOM.Size = New System.Drawing.Size(70, 28)
        Me.ComboBoxCOM.TabIndex = 3
        '
        'LblCOM
        '
        Me.LblCOM.AutoSize = True
        Me.LblCOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCOM.Location = New System.Drawing.Point(449, 25)
        Me.LblCOM.Name = "LblCOM"
        Me.LblCOM.Size = New System.Drawing.Size(63, 20)
        Me.LblCOM.TabIndex = 2
        Me.LblCOM.Text = "Label1"
        '
        'LblDiscName
        '
        Me.LblDiscName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDiscName.Location = New System.Drawing.Point(25, 25)
        Me.LblDiscName.Name = "LblDiscName"
        Me.LblDiscName.Size = New System.Drawing.Size(226, 29)
        Me.LblDiscName.TabIndex = 1
        Me.LblDiscName.Text = "Name"
        '
        'ComboBoxDiscriptorwahl
        '
        Me.ComboBoxDiscriptorwahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDiscriptorwahl.FormattingEnabled = True
        Me.ComboBoxDiscriptorwahl.Location = New System.Drawing.Point(25, 61)
        Me.ComboBoxDiscriptorwahl.Name = "ComboBoxDiscriptorwahl"
        Me.ComboBoxDiscriptorwahl.Size = New System.Drawing.Size(343, 28)
        Me.ComboBoxDiscriptorwahl.TabIndex = 0
        '
        'FormAllgPPDaten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdEnd
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBoxDescriptor)
        Me.Controls.Add(Me.GroupBoxReferenz)
        Me.Controls.Add(Me.GroupBoxDatenablage)
        Me.Controls.Add(Me.GroupBoxAnzeige)
        Me.Controls.Add(Me.GroupBoxProjektdaten)
        Me.Controls.Add(Me.CmdUebernahme)
        Me.Controls.Add(Me.CmdEnd)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FormAllgPPDaten"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormAllgPPDaten"
        Me.GroupBoxProjektdaten.ResumeLayout(False)
        Me.GroupBoxProjektdaten.PerformLayout()
        CType(Me.PictureBoxTB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAnzeige.ResumeLayout(False)
        Me.GroupBoxDatenablage.ResumeLayout(False)
        Me.GroupBoxDatenablage.PerformLayout()
        Me.GroupBoxReferenz.ResumeLayout(False)
        Me.GroupBoxReferenz.PerformLayout()
        Me.GroupBoxDescriptor.ResumeLayout(False)
        Me.GroupBoxDescriptor.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdUebernahme As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
    Friend WithEvents GroupBoxProjektdaten As System.Windows.Forms.GroupBox
    Friend WithEvents LblSTPAnz As System.Windows.Forms.Label
    Friend WithEvents LblTBPfad As System.Windows.Forms.Label
    Friend WithEvents RadioButtonMerkNichtWechseln As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMerkWechseln As System.Windows.Forms.RadioButton
    Friend WithEvents LblAnzMerkmale As System.Windows.Forms.Label
    Friend WithEvents TxtAnzMerkmale As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTPAnz As System.Windows.Forms.TextBox
    Friend WithEvents TxtTBPfad As System.Windows.Forms.TextBox
    Friend WithEvents CmdTBPfad As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBoxAnzeige As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonEW As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonGrafik As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSaeule As System.Windows.Forms.RadioButton
    Friend WithEvents LblNachKomma As System.Windows.Forms.Label
    Friend WithEvents ComboBoxNachkomma As System.Windows.Forms.ComboBox
    Friend WithEvents TxtPPKurzBez As System.Windows.Forms.TextBox
    Friend WithEvents LblPPKurzBerz As System.Windows.Forms.Label
    Friend WithEvents LblProzent As System.Windows.Forms.Label
    Friend WithEvents TxtEGVoreinstellung As System.Windows.Forms.TextBox
    Friend WithEvents LblEGVoreinstellung As System.Windows.Forms.Label
    Friend WithEvents GroupBoxDatenablage As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonNoDaten As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCSV As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonQsStatDFQ As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonQsStatDFD As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonASCII As System.Windows.Forms.RadioButton
    Friend WithEvents CmdDatenablagePfad As System.Windows.Forms.Button
    Friend WithEvents TxtPfadDatenablage As System.Windows.Forms.TextBox
    Friend WithEvents LblPfadDatenablage As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBoxReferenz As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxRefErzwingen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxRefNachStart As System.Windows.Forms.CheckBox
    Friend WithEvents TxtRefStueck As System.Windows.Forms.TextBox
    Friend WithEvents LblRefZeit As System.Windows.Forms.Label
    Friend WithEvents LblRefStueck As System.Windows.Forms.Label
    Friend WithEvents PictureBoxTB As System.Windows.Forms.PictureBox
    Friend WithEvents TxtRefZeit As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonGesStat As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRK As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonHis As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxKWahl As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonMulti As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMehrstellenMVR As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxDescriptor As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxDiscriptorwahl As System.Windows.Forms.ComboBox
    Friend WithEvents LblDiscName As System.Windows.Forms.Label
    Friend WithEvents LblCOM As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCOM As System.Windows.Forms.ComboBox
End Class
