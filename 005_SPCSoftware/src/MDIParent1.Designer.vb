Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.mnuSpracheITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeutschITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEnglischITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFranzITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpanischITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuItaliITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPolnischITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNiederlITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDänischITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTschechischITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlovakischITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlovenischITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAllgDatenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKundendatenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuMessinterfaceITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAdminCodewortITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUserCodewortITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPPITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPPneuITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPPbearbeitenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStandardmodusITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAllgPPDatenanzeigenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAllgStatDatenanzeigenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFormulardatenanzeigenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMerkmalanzeigenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpertenmodusITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAllgPPDatenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAllgStatDatenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFormulardatenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMerkmalITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerknITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLoeStat = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPPverwaltenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPPwaehlenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPPExportITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPPImportITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMessenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAuswertenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEinzelwerteITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegelkarte = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHistogramm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGesamtstatistik = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptionenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCpCmAusblendenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpMenuITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.HanduchItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.KontaktMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.VersionMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SGLock = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTestITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.WakeupScreen = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.TimerLizenz = New System.Windows.Forms.Timer(Me.components)
        Me.LblDatenLaden = New System.Windows.Forms.Label()
        Me.TimerHasp = New System.Windows.Forms.Timer(Me.components)
        Me.LblDemoMT = New System.Windows.Forms.Label()
        Me.mnuPPAuswaehlenITEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip.SuspendLayout()
        Me.WakeupScreen.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpracheITEM, Me.mnuAllgDatenITEM, Me.mnuPPITEM, Me.mnuMessenITEM, Me.mnuAuswertenITEM, Me.mnuPPAuswaehlenITEM, Me.mnuOptionenITEM, Me.mnuHelpMenuITEM, Me.mnuTestITEM})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'mnuSpracheITEM
        '
        Me.mnuSpracheITEM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeutschITEM, Me.mnuEnglischITEM, Me.mnuFranzITEM, Me.mnuSpanischITEM, Me.mnuItaliITEM, Me.mnuPolnischITEM, Me.mnuNiederlITEM, Me.mnuDänischITEM, Me.mnuTschechischITEM, Me.mnuSlovakischITEM, Me.mnuSlovenischITEM})
        Me.mnuSpracheITEM.Name = "mnuSpracheITEM"
        Me.mnuSpracheITEM.Size = New System.Drawing.Size(59, 20)
        Me.mnuSpracheITEM.Text = "&Sprache"
        '
        'mnuDeutschITEM
        '
        Me.mnuDeutschITEM.Checked = True
        Me.mnuDeutschITEM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDeutschITEM.Image = CType(resources.GetObject("mnuDeutschITEM.Image"), System.Drawing.Image)
        Me.mnuDeutschITEM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuDeutschITEM.Name = "mnuDeutschITEM"
        Me.mnuDeutschITEM.Size = New System.Drawing.Size(163, 26)
        Me.mnuDeutschITEM.Text = "Deutsch"
        '
        'mnuEnglischITEM
        '
        Me.mnuEnglischITEM.Image = CType(resources.GetObject("mnuEnglischITEM.Image"), System.Drawing.Image)
        Me.mnuEnglischITEM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuEnglischITEM.Name = "mnuEnglischITEM"
        Me.mnuEnglischITEM.Size = New System.Drawing.Size(163, 26)
        Me.mnuEnglischITEM.Text = "Englisch"
        '
        'mnuFranzITEM
        '
        Me.mnuFranzITEM.Image = CType(resources.GetObject("mnuFranzITEM.Image"), System.Drawing.Image)
        Me.mnuFranzITEM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuFranzITEM.Name = "mnuFranzITEM"
        Me.mnuFranzITEM.Size = New System.Drawing.Size(163, 26)
        Me.mnuFranzITEM.Text = "Französisch"
        '
        'mnuSpanischITEM
        '
        Me.mnuSpanischITEM.Image = CType(resources.GetObject("mnuSpanischITEM.Image"), System.Drawing.Image)
        Me.mnuSpanischITEM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuSpanischITEM.Name = "mnuSpanischITEM"
        Me.mnuSpanischITEM.Size = New System.Drawing.Size(163, 26)
        Me.mnuSpanischITEM.Text = "Spanisch"
        '
        'mnuItaliITEM
        '
        Me.mnuItaliITEM.Image = CType(resources.GetObject("mnuItaliITEM.Image"), System.Drawing.Image)
        Me.mnuItaliITEM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuItaliITEM.Name = "mnuItaliITEM"
        Me.mnuItaliITEM.Size = New System.Drawing.Size(163, 26)
        Me.mnuItaliITEM.Text = "Italienisch"
        '
        'mnuPolnischITEM
        '
        Me.mnuPolnischITEM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuPolnischITEM.Name = "mnuPolnischITEM"
        Me.mnuPolnischITEM.Size = New System.Drawing.Size(163, 26)
        Me.mnuPolnischITEM.Text = "Polnisch"
        Me.mnuPolnischITEM.Visible = False
        '
        'mnuNiederlITEM
        '
        Me.mnuNiederlITEM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuNiederlITEM.Name = "mnuNiederlITEM"
        Me.mnuNiederlITEM.Size = New System.Drawing.Size(163, 26)
        Me.mnuNiederlITEM.Text = "Niederländisch"
        Me.mnuNiederlITEM.Visible = False
        '
        'mnuDänischITEM
        '
        Me.mnuDänischITEM.Image = CType(resources.GetObject("mnuDänischITEM.Image"), System.Drawing.Image)
        Me.mnuDänischITEM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuDänischITEM.Name = "mnuDänischITEM"
        Me.mnuDänischITEM.Size = New System.Drawing.Size(163, 26)
        Me.mnuDänischITEM.Text = "Dänisch"
        '
        'mnuTschechischITEM
        '
        Me.mnuTschechischITEM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTschechischITEM.Name = "mnuTschechischITEM"
        Me.mnuTschechischITEM.Size = New System.Drawing.Size(163, 26)
        Me.mnuTschechischITEM.Text = "Tschechisch"
        Me.mnuTschechischITEM.Visible = False
        '
        'mnuSlovakischITEM
        '
        Me.mnuSlovakischITEM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuSlovakischITEM.Name = "mnuSlovakischITEM"
        Me.mnuSlovakischITEM.Size = New System.Drawing.Size(163, 26)
        Me.mnuSlovakischITEM.Text = "Slovakisch"
        Me.mnuSlovakischITEM.Visible = False
        '
        'mnuSlovenischITEM
        '
        Me.mnuSlovenischITEM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuSlovenischITEM.Name = "mnuSlovenischITEM"
        Me.mnuSlovenischITEM.Size = New System.Drawing.Size(163, 26)
        Me.mnuSlovenischITEM.Text = "Slovenisch"
        Me.mnuSlovenischITEM.Visible = False
        '
        'mnuAllgDatenITEM
        '
        Me.mnuAllgDatenITEM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKundendatenITEM, Me.ToolStripSeparator3, Me.mnuMessinterfaceITEM, Me.ToolStripSeparator4, Me.mnuAdminCodewortITEM, Me.mnuUserCodewortITEM})
        Me.mnuAllgDatenITEM.Name = "mnuAllgDatenITEM"
        Me.mnuAllgDatenITEM.Size = New System.Drawing.Size(64, 20)
        Me.mnuAllgDatenITEM.Text = "&Allgemein"
        '
        'mnuKundendatenITEM
        '
        Me.mnuKundendatenITEM.Name = "mnuKundendatenITEM"
        Me.mnuKundendatenITEM.Size = New System.Drawing.Size(185, 22)
        Me.mnuKundendatenITEM.Text = "Kundendaten"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(182, 6)
        '
        'mnuMessinterfaceITEM
        '
        Me.mnuMessinterfaceITEM.Name = "mnuMessinterfaceITEM"
        Me.mnuMessinterfaceITEM.Size = New System.Drawing.Size(185, 22)
        Me.mnuMessinterfaceITEM.Text = "Messinterface wählen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(182, 6)
        '
        'mnuAdminCodewortITEM
        '
        Me.mnuAdminCodewortITEM.Name = "mnuAdminCodewortITEM"
        Me.mnuAdminCodewortITEM.Size = New System.Drawing.Size(185, 22)
        Me.mnuAdminCodewortITEM.Text = "Administrator Codewort"
        '
        'mnuUserCodewortITEM
        '
        Me.mnuUserCodewortITEM.Name = "mnuUserCodewortITEM"
        Me.mnuUserCodewortITEM.Size = New System.Drawing.Size(185, 22)
        Me.mnuUserCodewortITEM.Text = "Benutzer Codewort"
        '
        'mnuPPITEM
        '
        Me.mnuPPITEM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPPneuITEM, Me.mnuPPbearbeitenITEM, Me.ToolStripSeparator5, Me.mnuLoeStat, Me.ToolStripSeparator6, Me.mnuPPverwaltenITEM})
        Me.mnuPPITEM.Name = "mnuPPITEM"
        Me.mnuPPITEM.Size = New System.Drawing.Size(58, 20)
        Me.mnuPPITEM.Text = "Prüfplan"
        '
        'mnuPPneuITEM
        '
        Me.mnuPPneuITEM.Name = "mnuPPneuITEM"
        Me.mnuPPneuITEM.Size = New System.Drawing.Size(181, 22)
        Me.mnuPPneuITEM.Text = "PP neu"
        '
        'mnuPPbearbeitenITEM
        '
        Me.mnuPPbearbeitenITEM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStandardmodusITEM, Me.mnuExpertenmodusITEM})
        Me.mnuPPbearbeitenITEM.Name = "mnuPPbearbeitenITEM"
        Me.mnuPPbearbeitenITEM.Size = New System.Drawing.Size(181, 22)
        Me.mnuPPbearbeitenITEM.Text = "PP bearbeiten"
        '
        'mnuStandardmodusITEM
        '
        Me.mnuStandardmodusITEM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAllgPPDatenanzeigenITEM, Me.mnuAllgStatDatenanzeigenITEM, Me.mnuFormulardatenanzeigenITEM, Me.mnuMerkmalanzeigenITEM})
        Me.mnuStandardmodusITEM.Name = "mnuStandardmodusITEM"
        Me.mnuStandardmodusITEM.Size = New System.Drawing.Size(189, 22)
        Me.mnuStandardmodusITEM.Text = "Prüfplandaten anzeigen"
        '
        'mnuAllgPPDatenanzeigenITEM
        '
        Me.mnuAllgPPDatenanzeigenITEM.Name = "mnuAllgPPDatenanzeigenITEM"
        Me.mnuAllgPPDatenanzeigenITEM.Size = New System.Drawing.Size(231, 22)
        Me.mnuAllgPPDatenanzeigenITEM.Text = "Allgemeine Prüfplandaten"
        '
        'mnuAllgStatDatenanzeigenITEM
        '
        Me.mnuAllgStatDatenanzeigenITEM.Name = "mnuAllgStatDatenanzeigenITEM"
        Me.mnuAllgStatDatenanzeigenITEM.Size = New System.Drawing.Size(231, 22)
        Me.mnuAllgStatDatenanzeigenITEM.Text = "Allgemeine qs-Stat Statistikdaten"
        '
        'mnuFormulardatenanzeigenITEM
        '
        Me.mnuFormulardatenanzeigenITEM.Name = "mnuFormulardatenanzeigenITEM"
        Me.mnuFormulardatenanzeigenITEM.Size = New System.Drawing.Size(231, 22)
        Me.mnuFormulardatenanzeigenITEM.Text = "Formulardaten"
        '
        'mnuMerkmalanzeigenITEM
        '
        Me.mnuMerkmalanzeigenITEM.Name = "mnuMerkmalanzeigenITEM"
        Me.mnuMerkmalanzeigenITEM.Size = New System.Drawing.Size(231, 22)
        Me.mnuMerkmalanzeigenITEM.Text = "Merkmalsdaten"
        '
        'mnuExpertenmodusITEM
        '
        Me.mnuExpertenmodusITEM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAllgPPDatenITEM, Me.mnuAllgStatDatenITEM, Me.mnuFormulardatenITEM, Me.mnuMerkmalITEM, Me.mnuVerknITEM})
        Me.mnuExpertenmodusITEM.Name = "mnuExpertenmodusITEM"
        Me.mnuExpertenmodusITEM.ShowShortcutKeys = False
        Me.mnuExpertenmodusITEM.Size = New System.Drawing.Size(189, 22)
        Me.mnuExpertenmodusITEM.Text = "Prüfplandaten bearbeiten"
        '
        'mnuAllgPPDatenITEM
        '
        Me.mnuAllgPPDatenITEM.Name = "mnuAllgPPDatenITEM"
        Me.mnuAllgPPDatenITEM.Size = New System.Drawing.Size(231, 22)
        Me.mnuAllgPPDatenITEM.Text = "Allgemeine Prüfplandaten"
        '
        'mnuAllgStatDatenITEM
        '
        Me.mnuAllgStatDatenITEM.Name = "mnuAllgStatDatenITEM"
        Me.mnuAllgStatDatenITEM.Size = New System.Drawing.Size(231, 22)
        Me.mnuAllgStatDatenITEM.Text = "Allgemeine qs-Stat Statistikdaten"
        '
        'mnuFormulardatenITEM
        '
        Me.mnuFormulardatenITEM.Name = "mnuFormulardatenITEM"
        Me.mnuFormulardatenITEM.Size = New System.Drawing.Size(231, 22)
        Me.mnuFormulardatenITEM.Text = "Formulardaten"
        '
        'mnuMerkmalITEM
        '
        Me.mnuMerkmalITEM.Name = "mnuMerkmalITEM"
        Me.mnuMerkmalITEM.Size = New System.Drawing.Size(231, 22)
        Me.mnuMerkmalITEM.Text = "Merkmalsdaten"
        '
        'mnuVerknITEM
        '
        Me.mnuVerknITEM.Name = "mnuVerknITEM"
        Me.mnuVerknITEM.Size = New System.Drawing.Size(231, 22)
        Me.mnuVerknITEM.Text = "Verknüpfungen"
        Me.mnuVerknITEM.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(178, 6)
        '
        'mnuLoeStat
        '
        Me.mnuLoeStat.Name = "mnuLoeStat"
        Me.mnuLoeStat.Size = New System.Drawing.Size(181, 22)
        Me.mnuLoeStat.Text = "Statistikdaten löschen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(178, 6)
        '
        'mnuPPverwaltenITEM
        '
        Me.mnuPPverwaltenITEM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPPwaehlenITEM, Me.mnuPPExportITEM, Me.mnuPPImportITEM})
        Me.mnuPPverwaltenITEM.Name = "mnuPPverwaltenITEM"
        Me.mnuPPverwaltenITEM.Size = New System.Drawing.Size(181, 22)
        Me.mnuPPverwaltenITEM.Text = "PP verwalten"
        '
        'mnuPPwaehlenITEM
        '
        Me.mnuPPwaehlenITEM.Name = "mnuPPwaehlenITEM"
        Me.mnuPPwaehlenITEM.Size = New System.Drawing.Size(153, 22)
        Me.mnuPPwaehlenITEM.Text = "Prüfplan wählen"
        '
        'mnuPPExportITEM
        '
        Me.mnuPPExportITEM.Name = "mnuPPExportITEM"
        Me.mnuPPExportITEM.Size = New System.Drawing.Size(153, 22)
        Me.mnuPPExportITEM.Text = "PP exportieren"
        '
        'mnuPPImportITEM
        '
        Me.mnuPPImportITEM.Name = "mnuPPImportITEM"
        Me.mnuPPImportITEM.Size = New System.Drawing.Size(153, 22)
        Me.mnuPPImportITEM.Text = "PP importieren"
        '
        'mnuMessenITEM
        '
        Me.mnuMessenITEM.Name = "mnuMessenITEM"
        Me.mnuMessenITEM.Size = New System.Drawing.Size(56, 20)
        Me.mnuMessenITEM.Text = "&Messen"
        '
        'mnuAuswertenITEM
        '
        Me.mnuAuswertenITEM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEinzelwerteITEM, Me.mnuRegelkarte, Me.mnuHistogramm, Me.mnuGesamtstatistik})
        Me.mnuAuswertenITEM.Name = "mnuAuswertenITEM"
        Me.mnuAuswertenITEM.Size = New System.Drawing.Size(69, 20)
        Me.mnuAuswertenITEM.Text = "Auswerten"
        '
        'mnuEinzelwerteITEM
        '
        Me.mnuEinzelwerteITEM.Name = "mnuEinzelwerteITEM"
        Me.mnuEinzelwerteITEM.Size = New System.Drawing.Size(148, 22)
        Me.mnuEinzelwerteITEM.Text = "Einzelwerte"
        '
        'mnuRegelkarte
        '
        Me.mnuRegelkarte.Name = "mnuRegelkarte"
        Me.mnuRegelkarte.Size = New System.Drawing.Size(148, 22)
        Me.mnuRegelkarte.Text = "Regelkarte"
        '
        'mnuHistogramm
        '
        Me.mnuHistogramm.Name = "mnuHistogramm"
        Me.mnuHistogramm.Size = New System.Drawing.Size(148, 22)
        Me.mnuHistogramm.Text = "Histogramm"
        '
        'mnuGesamtstatistik
        '
        Me.mnuGesamtstatistik.Name = "mnuGesamtstatistik"
        Me.mnuGesamtstatistik.Size = New System.Drawing.Size(148, 22)
        Me.mnuGesamtstatistik.Text = "Gesamtstatistik"
        '
        'mnuOptionenITEM
        '
        Me.mnuOptionenITEM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCpCmAusblendenITEM})
        Me.mnuOptionenITEM.Name = "mnuOptionenITEM"
        Me.mnuOptionenITEM.Size = New System.Drawing.Size(62, 20)
        Me.mnuOptionenITEM.Text = "Optionen"
        '
        'mnuCpCmAusblendenITEM
        '
        Me.mnuCpCmAusblendenITEM.Name = "mnuCpCmAusblendenITEM"
        Me.mnuCpCmAusblendenITEM.Size = New System.Drawing.Size(166, 22)
        Me.mnuCpCmAusblendenITEM.Text = "Cp Cm ausblenden"
        '
        'mnuHelpMenuITEM
        '
        Me.mnuHelpMenuITEM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HanduchItem1, Me.ToolStripSeparator1, Me.KontaktMenuItem1, Me.ToolStripSeparator2, Me.VersionMenuItem1, Me.ToolStripSeparator7, Me.SGLock})
        Me.mnuHelpMenuITEM.Name = "mnuHelpMenuITEM"
        Me.mnuHelpMenuITEM.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelpMenuITEM.Text = "&Hilfe"
        '
        'HanduchItem1
        '
        Me.HanduchItem1.Name = "HanduchItem1"
        Me.HanduchItem1.Size = New System.Drawing.Size(155, 22)
        Me.HanduchItem1.Text = "Handbuch"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(152, 6)
        '
        'KontaktMenuItem1
        '
        Me.KontaktMenuItem1.Name = "KontaktMenuItem1"
        Me.KontaktMenuItem1.Size = New System.Drawing.Size(155, 22)
        Me.KontaktMenuItem1.Text = "Kontakt"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(152, 6)
        '
        'VersionMenuItem1
        '
        Me.VersionMenuItem1.Name = "VersionMenuItem1"
        Me.VersionMenuItem1.Size = New System.Drawing.Size(155, 22)
        Me.VersionMenuItem1.Text = "Version"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(152, 6)
        '
        'SGLock
        '
        Me.SGLock.Name = "SGLock"
        Me.SGLock.Size = New System.Drawing.Size(155, 22)
        Me.SGLock.Text = "Lock Key Status"
        '
        'mnuTestITEM
        '
        Me.mnuTestITEM.Name = "mnuTestITEM"
        Me.mnuTestITEM.Size = New System.Drawing.Size(40, 20)
        Me.mnuTestITEM.Text = "Test"
        Me.mnuTestITEM.Visible = False
        '
        'WakeupScreen
        '
        Me.WakeupScreen.AutoSize = False
        Me.WakeupScreen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripButton11, Me.ToolStripButton12, Me.ToolStripButton13, Me.ToolStripButton14})
        Me.WakeupScreen.Location = New System.Drawing.Point(0, 24)
        Me.WakeupScreen.Name = "WakeupScreen"
        Me.WakeupScreen.Size = New System.Drawing.Size(1016, 40)
        Me.WakeupScreen.TabIndex = 6
        Me.WakeupScreen.Text = "ToolStrip"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.DoubleClickEnabled = True
        Me.ToolStripButton1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AutoSize = False
        Me.ToolStripButton2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.DoubleClickEnabled = True
        Me.ToolStripButton2.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.AutoSize = False
        Me.ToolStripButton3.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.DoubleClickEnabled = True
        Me.ToolStripButton3.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.AutoSize = False
        Me.ToolStripButton4.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton4.DoubleClickEnabled = True
        Me.ToolStripButton4.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.AutoSize = False
        Me.ToolStripButton5.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.DoubleClickEnabled = True
        Me.ToolStripButton5.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.AutoSize = False
        Me.ToolStripButton6.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton6.DoubleClickEnabled = True
        Me.ToolStripButton6.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.AutoSize = False
        Me.ToolStripButton7.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton7.DoubleClickEnabled = True
        Me.ToolStripButton7.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.AutoSize = False
        Me.ToolStripButton8.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton8.DoubleClickEnabled = True
        Me.ToolStripButton8.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.AutoSize = False
        Me.ToolStripButton9.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton9.DoubleClickEnabled = True
        Me.ToolStripButton9.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.AutoSize = False
        Me.ToolStripButton10.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton10.DoubleClickEnabled = True
        Me.ToolStripButton10.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.AutoSize = False
        Me.ToolStripButton11.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton11.DoubleClickEnabled = True
        Me.ToolStripButton11.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.AutoSize = False
        Me.ToolStripButton12.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton12.DoubleClickEnabled = True
        Me.ToolStripButton12.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.AutoSize = False
        Me.ToolStripButton13.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton13.DoubleClickEnabled = True
        Me.ToolStripButton13.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.AutoSize = False
        Me.ToolStripButton14.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton14.DoubleClickEnabled = True
        Me.ToolStripButton14.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(64, 32)
        Me.ToolStripButton14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SerialPort1
        '
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = ""
        '
        'TimerLizenz
        '
        Me.TimerLizenz.Enabled = True
        Me.TimerLizenz.Interval = 5000
        '
        'LblDatenLaden
        '
        Me.LblDatenLaden.AutoSize = True
        Me.LblDatenLaden.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDatenLaden.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDatenLaden.Location = New System.Drawing.Point(372, 139)
        Me.LblDatenLaden.Name = "LblDatenLaden"
        Me.LblDatenLaden.Size = New System.Drawing.Size(83, 25)
        Me.LblDatenLaden.TabIndex = 8
        Me.LblDatenLaden.Text = "Label1"
        Me.LblDatenLaden.Visible = False
        '
        'TimerHasp
        '
        Me.TimerHasp.Interval = 1
        '
        'LblDemoMT
        '
        Me.LblDemoMT.AutoSize = True
        Me.LblDemoMT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDemoMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDemoMT.Location = New System.Drawing.Point(118, 279)
        Me.LblDemoMT.Name = "LblDemoMT"
        Me.LblDemoMT.Size = New System.Drawing.Size(681, 42)
        Me.LblDemoMT.TabIndex = 10
        Me.LblDemoMT.Text = "Demo - Version MT Lormenia - Group"
        Me.LblDemoMT.Visible = False
        '
        'mnuPPAuswaehlenITEM
        '
        Me.mnuPPAuswaehlenITEM.Name = "mnuPPAuswaehlenITEM"
        Me.mnuPPAuswaehlenITEM.Size = New System.Drawing.Size(95, 20)
        Me.mnuPPAuswaehlenITEM.Text = "Prüfplan wählen"
        '
        'MDIParent1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.LblDemoMT)
        Me.Controls.Add(Me.LblDatenLaden)
        Me.Controls.Add(Me.WakeupScreen)
        Me.Controls.Add(Me.MenuStrip)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "Technische Daten.htm")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIParent1"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.WakeupScreen.ResumeLayout(False)
        Me.WakeupScreen.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
