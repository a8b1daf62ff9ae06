Partial Class FormMessen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMessen))
        Me.TimerGlobal = New System.Windows.Forms.Timer(Me.components)
        Me.CmdStart = New System.Windows.Forms.Button
        Me.CmdEnd = New System.Windows.Forms.Button
        Me.GroupBoxMessen = New System.Windows.Forms.GroupBox
        Me.DataGridViewMW = New System.Windows.Forms.DataGridView
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.CmdMultiAnzeige = New System.Windows.Forms.Button
        Me.LblBedienertext = New System.Windows.Forms.Label
        Me.PBox6 = New System.Windows.Forms.PictureBox
        Me.PBox5 = New System.Windows.Forms.PictureBox
        Me.PBox4 = New System.Windows.Forms.PictureBox
        Me.PBox3 = New System.Windows.Forms.PictureBox
        Me.PBox2 = New System.Windows.Forms.PictureBox
        Me.PBox1 = New System.Windows.Forms.PictureBox
        Me.CmdTB = New System.Windows.Forms.Button
        Me.CmdSaeuleAnzeige = New System.Windows.Forms.Button
        Me.CmdGesStatistik = New System.Windows.Forms.Button
        Me.CmdHisAnzeige = New System.Windows.Forms.Button
        Me.CmdRKAnzeige = New System.Windows.Forms.Button
        Me.CmdEWAnzeige = New System.Windows.Forms.Button
        Me.TxtInfoAktDaten = New System.Windows.Forms.TextBox
        Me.PBoxBig = New System.Windows.Forms.PictureBox
        Me.CmdNMinusEins = New System.Windows.Forms.Button
        Me.CmdAktSTPdelete = New System.Windows.Forms.Button
        Me.CmdNeueSTP = New System.Windows.Forms.Button
        Me.CmdGarant = New System.Windows.Forms.Button
        Me.TimerMessungBeendet = New System.Windows.Forms.Timer(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TimerMesswert = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDTRAnforderung = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.DruckenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.GroupBoxMessen.SuspendLayout()
        CType(Me.DataGridViewMW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBoxBig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerGlobal
        '
        Me.TimerGlobal.Enabled = True
        Me.TimerGlobal.Interval = 500
        '
        'CmdStart
        '
        Me.CmdStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStart.Location = New System.Drawing.Point(9, 658)
        Me.CmdStart.Name = "CmdStart"
        Me.CmdStart.Size = New System.Drawing.Size(147, 48)
        Me.CmdStart.TabIndex = 0
        Me.CmdStart.Text = "F3  Start"
        Me.CmdStart.UseVisualStyleBackColor = True
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEnd.Location = New System.Drawing.Point(849, 658)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(149, 48)
        Me.CmdEnd.TabIndex = 11
        Me.CmdEnd.Text = "Messen beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'GroupBoxMessen
        '
        Me.GroupBoxMessen.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxMessen.Controls.Add(Me.DataGridViewMW)
        Me.GroupBoxMessen.Controls.Add(Me.WebBrowser1)
        Me.GroupBoxMessen.Controls.Add(Me.CmdMultiAnzeige)
        Me.GroupBoxMessen.Controls.Add(Me.LblBedienertext)
        Me.GroupBoxMessen.Controls.Add(Me.PBox6)
        Me.GroupBoxMessen.Controls.Add(Me.PBox5)
        Me.GroupBoxMessen.Controls.Add(Me.PBox4)
        Me.GroupBoxMessen.Controls.Add(Me.PBox3)
        Me.GroupBoxMessen.Controls.Add(Me.PBox2)
        Me.GroupBoxMessen.Controls.Add(Me.PBox1)
        Me.GroupBoxMessen.Controls.Add(Me.CmdTB)
        Me.GroupBoxMessen.Controls.Add(Me.CmdSaeuleAnzeige)
        Me.GroupBoxMessen.Controls.Add(Me.CmdGesStatistik)
        Me.GroupBoxMessen.Controls.Add(Me.CmdHisAnzeige)
        Me.GroupBoxMessen.Controls.Add(Me.CmdRKAnzeige)
        Me.GroupBoxMessen.Controls.Add(Me.CmdEWAnzeige)
        Me.GroupBoxMessen.Controls.Add(Me.TxtInfoAktDaten)
        Me.GroupBoxMessen.Controls.Add(Me.PBoxBig)
        Me.GroupBoxMessen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxMessen.Location = New System.Drawing.Point(9, 22)
        Me.GroupBoxMessen.Name = "GroupBoxMessen"
        Me.GroupBoxMessen.Size = New System.Drawing.Size(995, 630)
        Me.GroupBoxMessen.TabIndex = 3
        Me.GroupBoxMessen.TabStop = False
        Me.GroupBoxMessen.Text = "Messen"
        '
        'DataGridViewMW
        '
        Me.DataGridViewMW.AllowUserToResizeColumns = False
        Me.DataGridViewMW.AllowUserToResizeRows = False
        Me.DataGridViewMW.BackgroundColor = System.Drawing.SystemColors.HighlightText
        Me.DataGridViewMW.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMW.Location = New System.Drawing.Point(7, 25)
        Me.DataGridViewMW.MaximumSize = New System.Drawing.Size(982, 245)
        Me.DataGridViewMW.Name = "DataGridViewMW"
        Me.DataGridViewMW.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridViewMW.Size = New System.Drawing.Size(982, 245)
        Me.DataGridViewMW.TabIndex = 1
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(29, 553)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(116, 41)
        Me.WebBrowser1.TabIndex = 18
        Me.WebBrowser1.Visible = False
        '
        'CmdMultiAnzeige
        '
        Me.CmdMultiAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdMultiAnzeige.Location = New System.Drawing.Point(840, 576)
        Me.CmdMultiAnzeige.Name = "CmdMultiAnzeige"
        Me.CmdMultiAnzeige.Size = New System.Drawing.Size(149, 48)
        Me.CmdMultiAnzeige.TabIndex = 7
        Me.CmdMultiAnzeige.Text = "Multianzeige"
        Me.CmdMultiAnzeige.UseVisualStyleBackColor = True
        '
        'LblBedienertext
        '
        Me.LblBedienertext.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBedienertext.Location = New System.Drawing.Point(6, 590)
        Me.LblBedienertext.Name = "LblBedienertext"
        Me.LblBedienertext.Size = New System.Drawing.Size(828, 30)
        Me.LblBedienertext.TabIndex = 17
        Me.LblBedienertext.Text = "Bedienertext"
        Me.LblBedienertext.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PBox6
        '
        Me.PBox6.AccessibleDescription = """Hallo"""
        Me.PBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBox6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PBox6.Location = New System.Drawing.Point(516, 397)
        Me.PBox6.Name = "PBox6"
        Me.PBox6.Size = New System.Drawing.Size(138, 102)
        Me.PBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBox6.TabIndex = 16
        Me.PBox6.TabStop = False
        '
        'PBox5
        '
        Me.PBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBox5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PBox5.Location = New System.Drawing.Point(340, 397)
        Me.PBox5.Name = "PBox5"
        Me.PBox5.Size = New System.Drawing.Size(138, 102)
        Me.PBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBox5.TabIndex = 15
        Me.PBox5.TabStop = False
        '
        'PBox4
        '
        Me.PBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PBox4.Location = New System.Drawing.Point(169, 397)
        Me.PBox4.Name = "PBox4"
        Me.PBox4.Size = New System.Drawing.Size(138, 102)
        Me.PBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBox4.TabIndex = 14
        Me.PBox4.TabStop = False
        '
        'PBox3
        '
        Me.PBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PBox3.Location = New System.Drawing.Point(516, 276)
        Me.PBox3.Name = "PBox3"
        Me.PBox3.Size = New System.Drawing.Size(138, 102)
        Me.PBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBox3.TabIndex = 13
        Me.PBox3.TabStop = False
        '
        'PBox2
        '
        Me.PBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PBox2.Location = New System.Drawing.Point(340, 276)
        Me.PBox2.Name = "PBox2"
        Me.PBox2.Size = New System.Drawing.Size(138, 102)
        Me.PBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBox2.TabIndex = 12
        Me.PBox2.TabStop = False
        '
        'PBox1
        '
        Me.PBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PBox1.Location = New System.Drawing.Point(169, 276)
        Me.PBox1.Name = "PBox1"
        Me.PBox1.Size = New System.Drawing.Size(138, 102)
        Me.PBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBox1.TabIndex = 11
        Me.PBox1.TabStop = False
        '
        'CmdTB
        '
        Me.CmdTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdTB.Location = New System.Drawing.Point(840, 526)
        Me.CmdTB.Name = "CmdTB"
        Me.CmdTB.Size = New System.Drawing.Size(149, 48)
        Me.CmdTB.TabIndex = 6
        Me.CmdTB.Text = "Anzeige Teilebild"
        Me.CmdTB.UseVisualStyleBackColor = True
        '
        'CmdSaeuleAnzeige
        '
        Me.CmdSaeuleAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSaeuleAnzeige.Location = New System.Drawing.Point(840, 476)
        Me.CmdSaeuleAnzeige.Name = "CmdSaeuleAnzeige"
        Me.CmdSaeuleAnzeige.Size = New System.Drawing.Size(149, 48)
        Me.CmdSaeuleAnzeige.TabIndex = 5
        Me.CmdSaeuleAnzeige.Text = "Anzeige Säule"
        Me.CmdSaeuleAnzeige.UseVisualStyleBackColor = True
        '
        'CmdGesStatistik
        '
        Me.CmdGesStatistik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdGesStatistik.Location = New System.Drawing.Point(840, 426)
        Me.CmdGesStatistik.Name = "CmdGesStatistik"
        Me.CmdGesStatistik.Size = New System.Drawing.Size(149, 48)
        Me.CmdGesStatistik.TabIndex = 4
        Me.CmdGesStatistik.Text = "Anzeige Teilestatistik"
        Me.CmdGesStatistik.UseVisualStyleBackColor = True
        '
        'CmdHisAnzeige
        '
        Me.CmdHisAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdHisAnzeige.Location = New System.Drawing.Point(840, 376)
        Me.CmdHisAnzeige.Name = "CmdHisAnzeige"
        Me.CmdHisAnzeige.Size = New System.Drawing.Size(149, 48)
        Me.CmdHisAnzeige.TabIndex = 3
        Me.CmdHisAnzeige.Text = "Anzeige Histogramm"
        Me.CmdHisAnzeige.UseVisualStyleBackColor = True
        '
        'CmdRKAnzeige
        '
        Me.CmdRKAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRKAnzeige.Location = New System.Drawing.Point(840, 326)
        Me.CmdRKAnzeige.Name = "CmdRKAnzeige"
        Me.CmdRKAnzeige.Size = New System.Drawing.Size(149, 48)
        Me.CmdRKAnzeige.TabIndex = 2
        Me.CmdRKAnzeige.Text = "Anzeige Regelkarte"
        Me.CmdRKAnzeige.UseVisualStyleBackColor = True
        '
        'CmdEWAnzeige
        '
        Me.CmdEWAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEWAnzeige.Location = New System.Drawing.Point(840, 276)
        Me.CmdEWAnzeige.Name = "CmdEWAnzeige"
        Me.CmdEWAnzeige.Size = New System.Drawing.Size(149, 48)
        Me.CmdEWAnzeige.TabIndex = 1
        Me.CmdEWAnzeige.Text = "Anzeige Einzelwerte"
        Me.CmdEWAnzeige.UseVisualStyleBackColor = True
        '
        'TxtInfoAktDaten
        '
        Me.TxtInfoAktDaten.BackColor = System.Drawing.SystemColors.Control
        Me.TxtInfoAktDaten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtInfoAktDaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInfoAktDaten.Location = New System.Drawing.Point(613, 276)
        Me.TxtInfoAktDaten.Multiline = True
        Me.TxtInfoAktDaten.Name = "TxtInfoAktDaten"
        Me.TxtInfoAktDaten.Size = New System.Drawing.Size(221, 318)
        Me.TxtInfoAktDaten.TabIndex = 3
        Me.TxtInfoAktDaten.Visible = False
        '
        'PBoxBig
        '
        Me.PBoxBig.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBoxBig.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PBoxBig.Location = New System.Drawing.Point(7, 276)
        Me.PBoxBig.Name = "PBoxBig"
        Me.PBoxBig.Size = New System.Drawing.Size(138, 102)
        Me.PBoxBig.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBoxBig.TabIndex = 2
        Me.PBoxBig.TabStop = False
        '
        'CmdNMinusEins
        '
        Me.CmdNMinusEins.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNMinusEins.Location = New System.Drawing.Point(169, 658)
        Me.CmdNMinusEins.Name = "CmdNMinusEins"
        Me.CmdNMinusEins.Size = New System.Drawing.Size(147, 48)
        Me.CmdNMinusEins.TabIndex = 8
        Me.CmdNMinusEins.Text = "N - 1"
        Me.CmdNMinusEins.UseVisualStyleBackColor = True
        '
        'CmdAktSTPdelete
        '
        Me.CmdAktSTPdelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAktSTPdelete.Location = New System.Drawing.Point(539, 658)
        Me.CmdAktSTPdelete.Name = "CmdAktSTPdelete"
        Me.CmdAktSTPdelete.Size = New System.Drawing.Size(149, 48)
        Me.CmdAktSTPdelete.TabIndex = 9
        Me.CmdAktSTPdelete.Text = "akt. Stichprobe löschen"
        Me.CmdAktSTPdelete.UseVisualStyleBackColor = True
        '
        'CmdNeueSTP
        '
        Me.CmdNeueSTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNeueSTP.Location = New System.Drawing.Point(694, 658)
        Me.CmdNeueSTP.Name = "CmdNeueSTP"
        Me.CmdNeueSTP.Size = New System.Drawing.Size(149, 48)
        Me.CmdNeueSTP.TabIndex = 10
        Me.CmdNeueSTP.Text = "neue Stichprobe starten"
        Me.CmdNeueSTP.UseVisualStyleBackColor = True
        '
        'CmdGarant
        '
        Me.CmdGarant.BackColor = System.Drawing.Color.White
        Me.CmdGarant.BackgroundImage = My.Resources.Resources.DRADELIX_lormenia_logo_2009_4c
        Me.CmdGarant.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CmdGarant.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdGarant.Location = New System.Drawing.Point(349, 658)
        Me.CmdGarant.Name = "CmdGarant"
        Me.CmdGarant.Size = New System.Drawing.Size(149, 48)
        Me.CmdGarant.TabIndex = 12
        Me.CmdGarant.UseVisualStyleBackColor = False
        '
        'TimerMessungBeendet
        '
        Me.TimerMessungBeendet.Interval = 1000
        '
        'StatusBar1
        '
        Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 719)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(1016, 22)
        Me.StatusBar1.TabIndex = 8
        Me.StatusBar1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(150, 17)
        Me.ToolStripStatusLabel1.Text = "Zeit"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(600, 17)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolStripStatusLabel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(250, 17)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckenToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip1.TabIndex = STPTabMaxZ
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'DruckenToolStripButton
        '
        Me.DruckenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DruckenToolStripButton.Image = CType(resources.GetObject("DruckenToolStripButton.Image"), System.Drawing.Image)
        Me.DruckenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DruckenToolStripButton.Name = "DruckenToolStripButton"
        Me.DruckenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.DruckenToolStripButton.Text = "&Drucken"
        '
        'FormMessen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdEnd
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.CmdNeueSTP)
        Me.Controls.Add(Me.CmdAktSTPdelete)
        Me.Controls.Add(Me.CmdNMinusEins)
        Me.Controls.Add(Me.CmdGarant)
        Me.Controls.Add(Me.GroupBoxMessen)
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.CmdStart)
        Me.KeyPreview = True
        Me.Name = "FormMessen"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Messen"
        Me.GroupBoxMessen.ResumeLayout(False)
        Me.GroupBoxMessen.PerformLayout()
        CType(Me.DataGridViewMW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBoxBig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar1.ResumeLayout(False)
        Me.StatusBar1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimerGlobal As System.Windows.Forms.Timer
    Friend WithEvents CmdStart As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
End Class
