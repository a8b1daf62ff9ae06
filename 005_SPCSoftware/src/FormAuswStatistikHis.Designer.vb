<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAuswStatistikHis
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAuswStatistikHis))
        Me.CmdSortKrit = New System.Windows.Forms.Button
        Me.CmdEnd = New System.Windows.Forms.Button
        Me.CmdMinus = New System.Windows.Forms.Button
        Me.CmdPlus = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LblUTunterWert = New System.Windows.Forms.Label
        Me.LblOTueberWert = New System.Windows.Forms.Label
        Me.LblOTWert = New System.Windows.Forms.Label
        Me.LblUTunter = New System.Windows.Forms.Label
        Me.LblOTueber = New System.Windows.Forms.Label
        Me.LblOT = New System.Windows.Forms.Label
        Me.LblNachWert = New System.Windows.Forms.Label
        Me.LblNachProz = New System.Windows.Forms.Label
        Me.LblNacharbeit = New System.Windows.Forms.Label
        Me.LblAusschussWert = New System.Windows.Forms.Label
        Me.LblAusschussProz = New System.Windows.Forms.Label
        Me.LblAusschuss = New System.Windows.Forms.Label
        Me.LblGutWert = New System.Windows.Forms.Label
        Me.LblGutProz = New System.Windows.Forms.Label
        Me.LblGut = New System.Windows.Forms.Label
        Me.LblGesamtWert = New System.Windows.Forms.Label
        Me.LblsWert = New System.Windows.Forms.Label
        Me.LblMaxWert = New System.Windows.Forms.Label
        Me.LblcmkWert = New System.Windows.Forms.Label
        Me.LblcmWert = New System.Windows.Forms.Label
        Me.LblMinWert = New System.Windows.Forms.Label
        Me.Lbl3sPlusWert = New System.Windows.Forms.Label
        Me.LblZeitVomWert = New System.Windows.Forms.Label
        Me.LblZeitBisWert = New System.Windows.Forms.Label
        Me.LblGesamtProz = New System.Windows.Forms.Label
        Me.Lbl3sMinusWert = New System.Windows.Forms.Label
        Me.LblNennmassWert = New System.Windows.Forms.Label
        Me.LblMittelWert = New System.Windows.Forms.Label
        Me.LblUTWert = New System.Windows.Forms.Label
        Me.Lbls = New System.Windows.Forms.Label
        Me.LblMax = New System.Windows.Forms.Label
        Me.Lblcmk = New System.Windows.Forms.Label
        Me.Lblcm = New System.Windows.Forms.Label
        Me.LblMin = New System.Windows.Forms.Label
        Me.Lbl3sPlus = New System.Windows.Forms.Label
        Me.LblZeitVom = New System.Windows.Forms.Label
        Me.LblZeitBis = New System.Windows.Forms.Label
        Me.LblGesamt = New System.Windows.Forms.Label
        Me.Lbl3sMinus = New System.Windows.Forms.Label
        Me.LblNennmass = New System.Windows.Forms.Label
        Me.LblMittel = New System.Windows.Forms.Label
        Me.LblUT = New System.Windows.Forms.Label
        Me.LblMerkBenenn = New System.Windows.Forms.Label
        Me.LblMerkNr = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.DruckenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PicAuswHis = New System.Windows.Forms.PictureBox
        Me.CmdGarant = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PicAuswHis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdSortKrit
        '
        Me.CmdSortKrit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSortKrit.Location = New System.Drawing.Point(700, 655)
        Me.CmdSortKrit.Name = "CmdSortKrit"
        Me.CmdSortKrit.Size = New System.Drawing.Size(149, 48)
        Me.CmdSortKrit.TabIndex = 48
        Me.CmdSortKrit.Text = "Sortierkriterium wählen"
        Me.CmdSortKrit.UseVisualStyleBackColor = True
        '
        'CmdEnd
        '
        Me.CmdEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEnd.Location = New System.Drawing.Point(855, 655)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(149, 48)
        Me.CmdEnd.TabIndex = 47
        Me.CmdEnd.Text = "Beenden"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'CmdMinus
        '
        Me.CmdMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdMinus.Location = New System.Drawing.Point(123, 655)
        Me.CmdMinus.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdMinus.Name = "CmdMinus"
        Me.CmdMinus.Size = New System.Drawing.Size(91, 48)
        Me.CmdMinus.TabIndex = 46
        Me.CmdMinus.Text = "-"
        Me.CmdMinus.UseVisualStyleBackColor = True
        '
        'CmdPlus
        '
        Me.CmdPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPlus.Location = New System.Drawing.Point(22, 655)
        Me.CmdPlus.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdPlus.Name = "CmdPlus"
        Me.CmdPlus.Size = New System.Drawing.Size(91, 48)
        Me.CmdPlus.TabIndex = 45
        Me.CmdPlus.Text = "+"
        Me.CmdPlus.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblUTunterWert)
        Me.GroupBox1.Controls.Add(Me.LblOTueberWert)
        Me.GroupBox1.Controls.Add(Me.LblOTWert)
        Me.GroupBox1.Controls.Add(Me.LblUTunter)
        Me.GroupBox1.Controls.Add(Me.LblOTueber)
        Me.GroupBox1.Controls.Add(Me.LblOT)
        Me.GroupBox1.Controls.Add(Me.LblNachWert)
        Me.GroupBox1.Controls.Add(Me.LblNachProz)
        Me.GroupBox1.Controls.Add(Me.LblNacharbeit)
        Me.GroupBox1.Controls.Add(Me.LblAusschussWert)
        Me.GroupBox1.Controls.Add(Me.LblAusschussProz)
        Me.GroupBox1.Controls.Add(Me.LblAusschuss)
        Me.GroupBox1.Controls.Add(Me.LblGutWert)
        Me.GroupBox1.Controls.Add(Me.LblGutProz)
        Me.GroupBox1.Controls.Add(Me.LblGut)
        Me.GroupBox1.Controls.Add(Me.LblGesamtWert)
        Me.GroupBox1.Controls.Add(Me.LblsWert)
        Me.GroupBox1.Controls.Add(Me.LblMaxWert)
        Me.GroupBox1.Controls.Add(Me.LblcmkWert)
        Me.GroupBox1.Controls.Add(Me.LblcmWert)
        Me.GroupBox1.Controls.Add(Me.LblMinWert)
        Me.GroupBox1.Controls.Add(Me.Lbl3sPlusWert)
        Me.GroupBox1.Controls.Add(Me.LblZeitVomWert)
        Me.GroupBox1.Controls.Add(Me.LblZeitBisWert)
        Me.GroupBox1.Controls.Add(Me.LblGesamtProz)
        Me.GroupBox1.Controls.Add(Me.Lbl3sMinusWert)
        Me.GroupBox1.Controls.Add(Me.LblNennmassWert)
        Me.GroupBox1.Controls.Add(Me.LblMittelWert)
        Me.GroupBox1.Controls.Add(Me.LblUTWert)
        Me.GroupBox1.Controls.Add(Me.Lbls)
        Me.GroupBox1.Controls.Add(Me.LblMax)
        Me.GroupBox1.Controls.Add(Me.Lblcmk)
        Me.GroupBox1.Controls.Add(Me.Lblcm)
        Me.GroupBox1.Controls.Add(Me.LblMin)
        Me.GroupBox1.Controls.Add(Me.Lbl3sPlus)
        Me.GroupBox1.Controls.Add(Me.LblZeitVom)
        Me.GroupBox1.Controls.Add(Me.LblZeitBis)
        Me.GroupBox1.Controls.Add(Me.LblGesamt)
        Me.GroupBox1.Controls.Add(Me.Lbl3sMinus)
        Me.GroupBox1.Controls.Add(Me.LblNennmass)
        Me.GroupBox1.Controls.Add(Me.LblMittel)
        Me.GroupBox1.Controls.Add(Me.LblUT)
        Me.GroupBox1.Controls.Add(Me.LblMerkBenenn)
        Me.GroupBox1.Controls.Add(Me.LblMerkNr)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(740, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 589)
        Me.GroupBox1.TabIndex = 51
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Daten Histogram"
        '
        'LblUTunterWert
        '
        Me.LblUTunterWert.Location = New System.Drawing.Point(153, 224)
        Me.LblUTunterWert.Name = "LblUTunterWert"
        Me.LblUTunterWert.Size = New System.Drawing.Size(105, 22)
        Me.LblUTunterWert.TabIndex = 45
        Me.LblUTunterWert.Text = "1"
        '
        'LblOTueberWert
        '
        Me.LblOTueberWert.Location = New System.Drawing.Point(153, 246)
        Me.LblOTueberWert.Name = "LblOTueberWert"
        Me.LblOTueberWert.Size = New System.Drawing.Size(105, 22)
        Me.LblOTueberWert.TabIndex = 44
        Me.LblOTueberWert.Text = "1"
        '
        'LblOTWert
        '
        Me.LblOTWert.Location = New System.Drawing.Point(153, 403)
        Me.LblOTWert.Name = "LblOTWert"
        Me.LblOTWert.Size = New System.Drawing.Size(105, 22)
        Me.LblOTWert.TabIndex = 43
        Me.LblOTWert.Text = "1"
        '
        'LblUTunter
        '
        Me.LblUTunter.Location = New System.Drawing.Point(12, 224)
        Me.LblUTunter.Name = "LblUTunter"
        Me.LblUTunter.Size = New System.Drawing.Size(135, 22)
        Me.LblUTunter.TabIndex = 42
        Me.LblUTunter.Text = "<< Au"
        '
        'LblOTueber
        '
        Me.LblOTueber.Location = New System.Drawing.Point(12, 246)
        Me.LblOTueber.Name = "LblOTueber"
        Me.LblOTueber.Size = New System.Drawing.Size(135, 22)
        Me.LblOTueber.TabIndex = 41
        Me.LblOTueber.Text = "Ao >>"
        '
        'LblOT
        '
        Me.LblOT.Location = New System.Drawing.Point(12, 403)
        Me.LblOT.Name = "LblOT"
        Me.LblOT.Size = New System.Drawing.Size(135, 22)
        Me.LblOT.TabIndex = 40
        Me.LblOT.Text = "Ao"
        '
        'LblNachWert
        '
        Me.LblNachWert.Location = New System.Drawing.Point(197, 199)
        Me.LblNachWert.Name = "LblNachWert"
        Me.LblNachWert.Size = New System.Drawing.Size(61, 22)
        Me.LblNachWert.TabIndex = 39
        Me.LblNachWert.Text = "1"
        Me.LblNachWert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNachProz
        '
        Me.LblNachProz.Location = New System.Drawing.Point(115, 199)
        Me.LblNachProz.Name = "LblNachProz"
        Me.LblNachProz.Size = New System.Drawing.Size(66, 22)
        Me.LblNachProz.TabIndex = 38
        Me.LblNachProz.Text = "100,00%"
        Me.LblNachProz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNacharbeit
        '
        Me.LblNacharbeit.Location = New System.Drawing.Point(12, 202)
        Me.LblNacharbeit.Name = "LblNacharbeit"
        Me.LblNacharbeit.Size = New System.Drawing.Size(97, 22)
        Me.LblNacharbeit.TabIndex = 37
        Me.LblNacharbeit.Text = "Nacharbeit"
        '
        'LblAusschussWert
        '
        Me.LblAusschussWert.Location = New System.Drawing.Point(197, 177)
        Me.LblAusschussWert.Name = "LblAusschussWert"
        Me.LblAusschussWert.Size = New System.Drawing.Size(61, 22)
        Me.LblAusschussWert.TabIndex = 36
        Me.LblAusschussWert.Text = "1"
        Me.LblAusschussWert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAusschussProz
        '
        Me.LblAusschussProz.Location = New System.Drawing.Point(115, 177)
        Me.LblAusschussProz.Name = "LblAusschussProz"
        Me.LblAusschussProz.Size = New System.Drawing.Size(66, 22)
        Me.LblAusschussProz.TabIndex = 35
        Me.LblAusschussProz.Text = "100,00%"
        Me.LblAusschussProz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAusschuss
        '
        Me.LblAusschuss.Location = New System.Drawing.Point(12, 180)
        Me.LblAusschuss.Name = "LblAusschuss"
        Me.LblAusschuss.Size = New System.Drawing.Size(97, 22)
        Me.LblAusschuss.TabIndex = 34
        Me.LblAusschuss.Text = "Ausschuss"
        '
        'LblGutWert
        '
        Me.LblGutWert.Location = New System.Drawing.Point(197, 155)
        Me.LblGutWert.Name = "LblGutWert"
        Me.LblGutWert.Size = New System.Drawing.Size(61, 22)
        Me.LblGutWert.TabIndex = 33
        Me.LblGutWert.Text = "1"
        Me.LblGutWert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGutProz
        '
        Me.LblGutProz.Location = New System.Drawing.Point(115, 155)
        Me.LblGutProz.Name = "LblGutProz"
        Me.LblGutProz.Size = New System.Drawing.Size(66, 22)
        Me.LblGutProz.TabIndex = 32
        Me.LblGutProz.Text = "100,00%"
        Me.LblGutProz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGut
        '
        Me.LblGut.Location = New System.Drawing.Point(12, 158)
        Me.LblGut.Name = "LblGut"
        Me.LblGut.Size = New System.Drawing.Size(97, 22)
        Me.LblGut.TabIndex = 31
        Me.LblGut.Text = "Gut"
        '
        'LblGesamtWert
        '
        Me.LblGesamtWert.Location = New System.Drawing.Point(197, 136)
        Me.LblGesamtWert.Name = "LblGesamtWert"
        Me.LblGesamtWert.Size = New System.Drawing.Size(61, 22)
        Me.LblGesamtWert.TabIndex = 30
        Me.LblGesamtWert.Text = "1"
        Me.LblGesamtWert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblsWert
        '
        Me.LblsWert.Location = New System.Drawing.Point(153, 543)
        Me.LblsWert.Name = "LblsWert"
        Me.LblsWert.Size = New System.Drawing.Size(105, 22)
        Me.LblsWert.TabIndex = 29
        Me.LblsWert.Text = "1"
        '
        'LblMaxWert
        '
        Me.LblMaxWert.Location = New System.Drawing.Point(153, 443)
        Me.LblMaxWert.Name = "LblMaxWert"
        Me.LblMaxWert.Size = New System.Drawing.Size(105, 22)
        Me.LblMaxWert.TabIndex = 27
        Me.LblMaxWert.Text = "1"
        '
        'LblcmkWert
        '
        Me.LblcmkWert.Location = New System.Drawing.Point(153, 523)
        Me.LblcmkWert.Name = "LblcmkWert"
        Me.LblcmkWert.Size = New System.Drawing.Size(105, 22)
        Me.LblcmkWert.TabIndex = 26
        Me.LblcmkWert.Text = "1"
        '
        'LblcmWert
        '
        Me.LblcmWert.Location = New System.Drawing.Point(153, 501)
        Me.LblcmWert.Name = "LblcmWert"
        Me.LblcmWert.Size = New System.Drawing.Size(105, 22)
        Me.LblcmWert.TabIndex = 25
        Me.LblcmWert.Text = "1"
        '
        'LblMinWert
        '
        Me.LblMinWert.Location = New System.Drawing.Point(153, 465)
        Me.LblMinWert.Name = "LblMinWert"
        Me.LblMinWert.Size = New System.Drawing.Size(105, 21)
        Me.LblMinWert.TabIndex = 24
        Me.LblMinWert.Text = "1"
        '
        'Lbl3sPlusWert
        '
        Me.Lbl3sPlusWert.Location = New System.Drawing.Point(153, 381)
        Me.Lbl3sPlusWert.Name = "Lbl3sPlusWert"
        Me.Lbl3sPlusWert.Size = New System.Drawing.Size(105, 22)
        Me.Lbl3sPlusWert.TabIndex = 23
        Me.Lbl3sPlusWert.Text = "1"
        '
        'LblZeitVomWert
        '
        Me.LblZeitVomWert.Location = New System.Drawing.Point(77, 83)
        Me.LblZeitVomWert.Name = "LblZeitVomWert"
        Me.LblZeitVomWert.Size = New System.Drawing.Size(181, 22)
        Me.LblZeitVomWert.TabIndex = 22
        Me.LblZeitVomWert.Text = "1"
        '
        'LblZeitBisWert
        '
        Me.LblZeitBisWert.Location = New System.Drawing.Point(77, 105)
        Me.LblZeitBisWert.Name = "LblZeitBisWert"
        Me.LblZeitBisWert.Size = New System.Drawing.Size(181, 22)
        Me.LblZeitBisWert.TabIndex = 21
        Me.LblZeitBisWert.Text = "1"
        '
        'LblGesamtProz
        '
        Me.LblGesamtProz.Location = New System.Drawing.Point(115, 136)
        Me.LblGesamtProz.Name = "LblGesamtProz"
        Me.LblGesamtProz.Size = New System.Drawing.Size(66, 22)
        Me.LblGesamtProz.TabIndex = 20
        Me.LblGesamtProz.Text = "100,00%"
        Me.LblGesamtProz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl3sMinusWert
        '
        Me.Lbl3sMinusWert.Location = New System.Drawing.Point(153, 315)
        Me.Lbl3sMinusWert.Name = "Lbl3sMinusWert"
        Me.Lbl3sMinusWert.Size = New System.Drawing.Size(105, 22)
        Me.Lbl3sMinusWert.TabIndex = 19
        Me.Lbl3sMinusWert.Text = "1"
        '
        'LblNennmassWert
        '
        Me.LblNennmassWert.Location = New System.Drawing.Point(153, 337)
        Me.LblNennmassWert.Name = "LblNennmassWert"
        Me.LblNennmassWert.Size = New System.Drawing.Size(105, 22)
        Me.LblNennmassWert.TabIndex = 18
        Me.LblNennmassWert.Text = "1"
        '
        'LblMittelWert
        '
        Me.LblMittelWert.Location = New System.Drawing.Point(153, 359)
        Me.LblMittelWert.Name = "LblMittelWert"
        Me.LblMittelWert.Size = New System.Drawing.Size(105, 22)
        Me.LblMittelWert.TabIndex = 17
        Me.LblMittelWert.Text = "1"
        '
        'LblUTWert
        '
        Me.LblUTWert.Location = New System.Drawing.Point(153, 291)
        Me.LblUTWert.Name = "LblUTWert"
        Me.LblUTWert.Size = New System.Drawing.Size(105, 22)
        Me.LblUTWert.TabIndex = 16
        Me.LblUTWert.Text = "1"
        '
        'Lbls
        '
        Me.Lbls.Location = New System.Drawing.Point(12, 543)
        Me.Lbls.Name = "Lbls"
        Me.Lbls.Size = New System.Drawing.Size(135, 22)
        Me.Lbls.TabIndex = 15
        Me.Lbls.Text = "s"
        '
        'LblMax
        '
        Me.LblMax.Location = New System.Drawing.Point(12, 443)
        Me.LblMax.Name = "LblMax"
        Me.LblMax.Size = New System.Drawing.Size(135, 22)
        Me.LblMax.TabIndex = 13
        Me.LblMax.Text = "Maxwert"
        '
        'Lblcmk
        '
        Me.Lblcmk.Location = New System.Drawing.Point(12, 523)
        Me.Lblcmk.Name = "Lblcmk"
        Me.Lblcmk.Size = New System.Drawing.Size(135, 22)
        Me.Lblcmk.TabIndex = 12
        Me.Lblcmk.Text = "cmk"
        '
        'Lblcm
        '
        Me.Lblcm.Location = New System.Drawing.Point(12, 501)
        Me.Lblcm.Name = "Lblcm"
        Me.Lblcm.Size = New System.Drawing.Size(135, 22)
        Me.Lblcm.TabIndex = 11
        Me.Lblcm.Text = "cm"
        '
        'LblMin
        '
        Me.LblMin.Location = New System.Drawing.Point(12, 465)
        Me.LblMin.Name = "LblMin"
        Me.LblMin.Size = New System.Drawing.Size(135, 22)
        Me.LblMin.TabIndex = 10
        Me.LblMin.Text = "Minwert"
        '
        'Lbl3sPlus
        '
        Me.Lbl3sPlus.Location = New System.Drawing.Point(12, 381)
        Me.Lbl3sPlus.Name = "Lbl3sPlus"
        Me.Lbl3sPlus.Size = New System.Drawing.Size(135, 22)
        Me.Lbl3sPlus.TabIndex = 9
        Me.Lbl3sPlus.Text = "+3s"
        '
        'LblZeitVom
        '
        Me.LblZeitVom.Location = New System.Drawing.Point(12, 83)
        Me.LblZeitVom.Name = "LblZeitVom"
        Me.LblZeitVom.Size = New System.Drawing.Size(59, 22)
        Me.LblZeitVom.TabIndex = 8
        Me.LblZeitVom.Text = "vom"
        '
        'LblZeitBis
        '
        Me.LblZeitBis.Location = New System.Drawing.Point(12, 105)
        Me.LblZeitBis.Name = "LblZeitBis"
        Me.LblZeitBis.Size = New System.Drawing.Size(59, 22)
        Me.LblZeitBis.TabIndex = 7
        Me.LblZeitBis.Text = "bis"
        '
        'LblGesamt
        '
        Me.LblGesamt.Location = New System.Drawing.Point(12, 136)
        Me.LblGesamt.Name = "LblGesamt"
        Me.LblGesamt.Size = New System.Drawing.Size(97, 22)
        Me.LblGesamt.TabIndex = 6
        Me.LblGesamt.Text = "Gesamt"
        '
        'Lbl3sMinus
        '
        Me.Lbl3sMinus.Location = New System.Drawing.Point(12, 313)
        Me.Lbl3sMinus.Name = "Lbl3sMinus"
        Me.Lbl3sMinus.Size = New System.Drawing.Size(135, 22)
        Me.Lbl3sMinus.TabIndex = 5
        Me.Lbl3sMinus.Text = "-3s"
        '
        'LblNennmass
        '
        Me.LblNennmass.Location = New System.Drawing.Point(12, 337)
        Me.LblNennmass.Name = "LblNennmass"
        Me.LblNennmass.Size = New System.Drawing.Size(135, 22)
        Me.LblNennmass.TabIndex = 4
        Me.LblNennmass.Text = "Nennmass"
        '
        'LblMittel
        '
        Me.LblMittel.Location = New System.Drawing.Point(12, 359)
        Me.LblMittel.Name = "LblMittel"
        Me.LblMittel.Size = New System.Drawing.Size(135, 22)
        Me.LblMittel.TabIndex = 3
        Me.LblMittel.Text = "Mittelwert"
        '
        'LblUT
        '
        Me.LblUT.Location = New System.Drawing.Point(12, 291)
        Me.LblUT.Name = "LblUT"
        Me.LblUT.Size = New System.Drawing.Size(135, 22)
        Me.LblUT.TabIndex = 2
        Me.LblUT.Text = "Au"
        '
        'LblMerkBenenn
        '
        Me.LblMerkBenenn.Location = New System.Drawing.Point(12, 49)
        Me.LblMerkBenenn.Name = "LblMerkBenenn"
        Me.LblMerkBenenn.Size = New System.Drawing.Size(246, 22)
        Me.LblMerkBenenn.TabIndex = 1
        Me.LblMerkBenenn.Text = "Benennung"
        '
        'LblMerkNr
        '
        Me.LblMerkNr.Location = New System.Drawing.Point(12, 27)
        Me.LblMerkNr.Name = "LblMerkNr"
        Me.LblMerkNr.Size = New System.Drawing.Size(246, 22)
        Me.LblMerkNr.TabIndex = 0
        Me.LblMerkNr.Text = "Merkmal 1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckenToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip1.TabIndex = 52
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
        'PicAuswHis
        '
        Me.PicAuswHis.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PicAuswHis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicAuswHis.Location = New System.Drawing.Point(12, 42)
        Me.PicAuswHis.Name = "PicAuswHis"
        Me.PicAuswHis.Size = New System.Drawing.Size(720, 584)
        Me.PicAuswHis.TabIndex = 50
        Me.PicAuswHis.TabStop = False
        '
        'CmdGarant
        '
        Me.CmdGarant.BackColor = System.Drawing.Color.White
        Me.CmdGarant.BackgroundImage = My.Resources.Resources.DRADELIX_lormenia_logo_2009_4c
        Me.CmdGarant.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CmdGarant.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdGarant.Location = New System.Drawing.Point(427, 655)
        Me.CmdGarant.Name = "CmdGarant"
        Me.CmdGarant.Size = New System.Drawing.Size(149, 48)
        Me.CmdGarant.TabIndex = 49
        Me.CmdGarant.UseVisualStyleBackColor = False
        '
        'FormAuswStatistikHis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PicAuswHis)
        Me.Controls.Add(Me.CmdGarant)
        Me.Controls.Add(Me.CmdSortKrit)
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.CmdMinus)
        Me.Controls.Add(Me.CmdPlus)
        Me.Name = "FormAuswStatistikHis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Statistik Histogramm"
        Me.GroupBox1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PicAuswHis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdGarant As System.Windows.Forms.Button
    Friend WithEvents CmdSortKrit As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
    Friend WithEvents CmdMinus As System.Windows.Forms.Button
    Friend WithEvents CmdPlus As System.Windows.Forms.Button
    Friend WithEvents PicAuswHis As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblsWert As System.Windows.Forms.Label
    Friend WithEvents LblMaxWert As System.Windows.Forms.Label
    Friend WithEvents LblcmkWert As System.Windows.Forms.Label
    Friend WithEvents LblcmWert As System.Windows.Forms.Label
    Friend WithEvents LblMinWert As System.Windows.Forms.Label
    Friend WithEvents Lbl3sPlusWert As System.Windows.Forms.Label
    Friend WithEvents LblZeitVomWert As System.Windows.Forms.Label
    Friend WithEvents LblZeitBisWert As System.Windows.Forms.Label
    Friend WithEvents LblGesamtProz As System.Windows.Forms.Label
    Friend WithEvents Lbl3sMinusWert As System.Windows.Forms.Label
    Friend WithEvents LblNennmassWert As System.Windows.Forms.Label
    Friend WithEvents LblMittelWert As System.Windows.Forms.Label
    Friend WithEvents LblUTWert As System.Windows.Forms.Label
    Friend WithEvents Lbls As System.Windows.Forms.Label
    Friend WithEvents LblMax As System.Windows.Forms.Label
    Friend WithEvents Lblcmk As System.Windows.Forms.Label
    Friend WithEvents Lblcm As System.Windows.Forms.Label
    Friend WithEvents LblMin As System.Windows.Forms.Label
    Friend WithEvents Lbl3sPlus As System.Windows.Forms.Label
    Friend WithEvents LblZeitVom As System.Windows.Forms.Label
    Friend WithEvents LblZeitBis As System.Windows.Forms.Label
    Friend WithEvents LblGesamt As System.Windows.Forms.Label
    Friend WithEvents Lbl3sMinus As System.Windows.Forms.Label
    Friend WithEvents LblNennmass As System.Windows.Forms.Label
    Friend WithEvents LblMittel As System.Windows.Forms.Label
    Friend WithEvents LblUT As System.Windows.Forms.Label
    Friend WithEvents LblMerkBenenn As System.Windows.Forms.Label
    Friend WithEvents LblMerkNr As System.Windows.Forms.Label
    Friend WithEvents LblGutProz As System.Windows.Forms.Label
    Friend WithEvents LblGut As System.Windows.Forms.Label
    Friend WithEvents LblGesamtWert As System.Windows.Forms.Label
    Friend WithEvents LblNachWert As System.Windows.Forms.Label
    Friend WithEvents LblNachProz As System.Windows.Forms.Label
    Friend WithEvents LblNacharbeit As System.Windows.Forms.Label
    Friend WithEvents LblAusschussWert As System.Windows.Forms.Label
    Friend WithEvents LblAusschussProz As System.Windows.Forms.Label
    Friend WithEvents LblAusschuss As System.Windows.Forms.Label
    Friend WithEvents LblGutWert As System.Windows.Forms.Label
    Friend WithEvents LblUTunterWert As System.Windows.Forms.Label
    Friend WithEvents LblOTueberWert As System.Windows.Forms.Label
    Friend WithEvents LblOTWert As System.Windows.Forms.Label
    Friend WithEvents LblUTunter As System.Windows.Forms.Label
    Friend WithEvents LblOTueber As System.Windows.Forms.Label
    Friend WithEvents LblOT As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents DruckenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
