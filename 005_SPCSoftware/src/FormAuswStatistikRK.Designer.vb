<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAuswStatistikRK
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAuswStatistikRK))
        Me.CmdJalrelix = New System.Windows.Forms.Button
        Me.CmdSortKrit = New System.Windows.Forms.Button
        Me.CmdEnd = New System.Windows.Forms.Button
        Me.CmdMinus = New System.Windows.Forms.Button
        Me.CmdPlus = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LblsWert = New System.Windows.Forms.Label
        Me.LblEGs1Wert = New System.Windows.Forms.Label
        Me.LblEGsWert = New System.Windows.Forms.Label
        Me.LblcpkWert = New System.Windows.Forms.Label
        Me.LblcpWert = New System.Windows.Forms.Label
        Me.LblsqWert = New System.Windows.Forms.Label
        Me.LblXqqWert = New System.Windows.Forms.Label
        Me.LblOTWert = New System.Windows.Forms.Label
        Me.LblOEGWert = New System.Windows.Forms.Label
        Me.LblOEG1Wert = New System.Windows.Forms.Label
        Me.LblXqWert = New System.Windows.Forms.Label
        Me.LblUEG1Wert = New System.Windows.Forms.Label
        Me.LblUEGWert = New System.Windows.Forms.Label
        Me.LblUTWert = New System.Windows.Forms.Label
        Me.Lbls = New System.Windows.Forms.Label
        Me.LblEGs1 = New System.Windows.Forms.Label
        Me.LblEGs = New System.Windows.Forms.Label
        Me.Lblcpk = New System.Windows.Forms.Label
        Me.Lblcp = New System.Windows.Forms.Label
        Me.Lblsq = New System.Windows.Forms.Label
        Me.LblXqq = New System.Windows.Forms.Label
        Me.LblOT = New System.Windows.Forms.Label
        Me.LblOEG = New System.Windows.Forms.Label
        Me.LblOEG1 = New System.Windows.Forms.Label
        Me.Lblxq = New System.Windows.Forms.Label
        Me.LblUEG1 = New System.Windows.Forms.Label
        Me.LblUEG = New System.Windows.Forms.Label
        Me.LblUT = New System.Windows.Forms.Label
        Me.LblMerkBenenn = New System.Windows.Forms.Label
        Me.LblMerkNr = New System.Windows.Forms.Label
        Me.PicAuswRK = New System.Windows.Forms.PictureBox
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.DruckenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.GroupBox1.SuspendLayout()
        CType(Me.PicAuswRK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdJalrelix
        '
        Me.CmdJalrelix.BackColor = System.Drawing.Color.White
        Me.CmdJalrelix.BackgroundImage = My.Resources.Resources.DRADELIX_lormenia_logo_2009_4c
        Me.CmdJalrelix.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CmdJalrelix.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdJalrelix.Location = New System.Drawing.Point(420, 655)
        Me.CmdJalrelix.Name = "CmdJalrelix"
        Me.CmdJalrelix.Size = New System.Drawing.Size(149, 48)
        Me.CmdJalrelix.TabIndex = 44
        Me.CmdJalrelix.UseVisualStyleBackColor = False
        '
        'CmdSortKrit
        '
        Me.CmdSortKrit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSortKrit.Location = New System.Drawing.Point(700, 655)
        Me.CmdSortKrit.Name = "CmdSortKrit"
        Me.CmdSortKrit.Size = New System.Drawing.Size(149, 48)
        Me.CmdSortKrit.TabIndex = 43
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
        Me.CmdEnd.TabIndex = 42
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
        Me.CmdMinus.TabIndex = 41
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
        Me.CmdPlus.TabIndex = 40
        Me.CmdPlus.Text = "+"
        Me.CmdPlus.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblsWert)
        Me.GroupBox1.Controls.Add(Me.LblEGs1Wert)
        Me.GroupBox1.Controls.Add(Me.LblEGsWert)
        Me.GroupBox1.Controls.Add(Me.LblcpkWert)
        Me.GroupBox1.Controls.Add(Me.LblcpWert)
        Me.GroupBox1.Controls.Add(Me.LblsqWert)
        Me.GroupBox1.Controls.Add(Me.LblXqqWert)
        Me.GroupBox1.Controls.Add(Me.LblOTWert)
        Me.GroupBox1.Controls.Add(Me.LblOEGWert)
        Me.GroupBox1.Controls.Add(Me.LblOEG1Wert)
        Me.GroupBox1.Controls.Add(Me.LblXqWert)
        Me.GroupBox1.Controls.Add(Me.LblUEG1Wert)
        Me.GroupBox1.Controls.Add(Me.LblUEGWert)
        Me.GroupBox1.Controls.Add(Me.LblUTWert)
        Me.GroupBox1.Controls.Add(Me.Lbls)
        Me.GroupBox1.Controls.Add(Me.LblEGs1)
        Me.GroupBox1.Controls.Add(Me.LblEGs)
        Me.GroupBox1.Controls.Add(Me.Lblcpk)
        Me.GroupBox1.Controls.Add(Me.Lblcp)
        Me.GroupBox1.Controls.Add(Me.Lblsq)
        Me.GroupBox1.Controls.Add(Me.LblXqq)
        Me.GroupBox1.Controls.Add(Me.LblOT)
        Me.GroupBox1.Controls.Add(Me.LblOEG)
        Me.GroupBox1.Controls.Add(Me.LblOEG1)
        Me.GroupBox1.Controls.Add(Me.Lblxq)
        Me.GroupBox1.Controls.Add(Me.LblUEG1)
        Me.GroupBox1.Controls.Add(Me.LblUEG)
        Me.GroupBox1.Controls.Add(Me.LblUT)
        Me.GroupBox1.Controls.Add(Me.LblMerkBenenn)
        Me.GroupBox1.Controls.Add(Me.LblMerkNr)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(740, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 607)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Daten Regelkarte"
        '
        'LblsWert
        '
        Me.LblsWert.Location = New System.Drawing.Point(153, 543)
        Me.LblsWert.Name = "LblsWert"
        Me.LblsWert.Size = New System.Drawing.Size(105, 22)
        Me.LblsWert.TabIndex = 29
        Me.LblsWert.Text = "1"
        '
        'LblEGs1Wert
        '
        Me.LblEGs1Wert.Location = New System.Drawing.Point(153, 521)
        Me.LblEGs1Wert.Name = "LblEGs1Wert"
        Me.LblEGs1Wert.Size = New System.Drawing.Size(105, 22)
        Me.LblEGs1Wert.TabIndex = 28
        Me.LblEGs1Wert.Text = "1"
        '
        'LblEGsWert
        '
        Me.LblEGsWert.Location = New System.Drawing.Point(153, 499)
        Me.LblEGsWert.Name = "LblEGsWert"
        Me.LblEGsWert.Size = New System.Drawing.Size(105, 22)
        Me.LblEGsWert.TabIndex = 27
        Me.LblEGsWert.Text = "1"
        '
        'LblcpkWert
        '
        Me.LblcpkWert.Location = New System.Drawing.Point(153, 342)
        Me.LblcpkWert.Name = "LblcpkWert"
        Me.LblcpkWert.Size = New System.Drawing.Size(105, 22)
        Me.LblcpkWert.TabIndex = 26
        Me.LblcpkWert.Text = "1"
        '
        'LblcpWert
        '
        Me.LblcpWert.Location = New System.Drawing.Point(153, 320)
        Me.LblcpWert.Name = "LblcpWert"
        Me.LblcpWert.Size = New System.Drawing.Size(105, 22)
        Me.LblcpWert.TabIndex = 25
        Me.LblcpWert.Text = "1"
        '
        'LblsqWert
        '
        Me.LblsqWert.Location = New System.Drawing.Point(153, 298)
        Me.LblsqWert.Name = "LblsqWert"
        Me.LblsqWert.Size = New System.Drawing.Size(105, 21)
        Me.LblsqWert.TabIndex = 24
        Me.LblsqWert.Text = "1"
        '
        'LblXqqWert
        '
        Me.LblXqqWert.Location = New System.Drawing.Point(153, 276)
        Me.LblXqqWert.Name = "LblXqqWert"
        Me.LblXqqWert.Size = New System.Drawing.Size(105, 22)
        Me.LblXqqWert.TabIndex = 23
        Me.LblXqqWert.Text = "1"
        '
        'LblOTWert
        '
        Me.LblOTWert.Location = New System.Drawing.Point(153, 83)
        Me.LblOTWert.Name = "LblOTWert"
        Me.LblOTWert.Size = New System.Drawing.Size(105, 22)
        Me.LblOTWert.TabIndex = 22
        Me.LblOTWert.Text = "1"
        '
        'LblOEGWert
        '
        Me.LblOEGWert.Location = New System.Drawing.Point(153, 105)
        Me.LblOEGWert.Name = "LblOEGWert"
        Me.LblOEGWert.Size = New System.Drawing.Size(105, 22)
        Me.LblOEGWert.TabIndex = 21
        Me.LblOEGWert.Text = "1"
        '
        'LblOEG1Wert
        '
        Me.LblOEG1Wert.Location = New System.Drawing.Point(153, 127)
        Me.LblOEG1Wert.Name = "LblOEG1Wert"
        Me.LblOEG1Wert.Size = New System.Drawing.Size(105, 22)
        Me.LblOEG1Wert.TabIndex = 20
        Me.LblOEG1Wert.Text = "1"
        '
        'LblXqWert
        '
        Me.LblXqWert.Location = New System.Drawing.Point(153, 160)
        Me.LblXqWert.Name = "LblXqWert"
        Me.LblXqWert.Size = New System.Drawing.Size(105, 22)
        Me.LblXqWert.TabIndex = 19
        Me.LblXqWert.Text = "1"
        '
        'LblUEG1Wert
        '
        Me.LblUEG1Wert.Location = New System.Drawing.Point(153, 191)
        Me.LblUEG1Wert.Name = "LblUEG1Wert"
        Me.LblUEG1Wert.Size = New System.Drawing.Size(105, 22)
        Me.LblUEG1Wert.TabIndex = 18
        Me.LblUEG1Wert.Text = "1"
        '
        'LblUEGWert
        '
        Me.LblUEGWert.Location = New System.Drawing.Point(153, 213)
        Me.LblUEGWert.Name = "LblUEGWert"
        Me.LblUEGWert.Size = New System.Drawing.Size(105, 22)
        Me.LblUEGWert.TabIndex = 17
        Me.LblUEGWert.Text = "1"
        '
        'LblUTWert
        '
        Me.LblUTWert.Location = New System.Drawing.Point(153, 235)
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
        'LblEGs1
        '
        Me.LblEGs1.Location = New System.Drawing.Point(12, 521)
        Me.LblEGs1.Name = "LblEGs1"
        Me.LblEGs1.Size = New System.Drawing.Size(135, 22)
        Me.LblEGs1.TabIndex = 14
        Me.LblEGs1.Text = "(EGs)"
        '
        'LblEGs
        '
        Me.LblEGs.Location = New System.Drawing.Point(12, 499)
        Me.LblEGs.Name = "LblEGs"
        Me.LblEGs.Size = New System.Drawing.Size(135, 22)
        Me.LblEGs.TabIndex = 13
        Me.LblEGs.Text = "EGs"
        '
        'Lblcpk
        '
        Me.Lblcpk.Location = New System.Drawing.Point(12, 342)
        Me.Lblcpk.Name = "Lblcpk"
        Me.Lblcpk.Size = New System.Drawing.Size(135, 22)
        Me.Lblcpk.TabIndex = 12
        Me.Lblcpk.Text = "cpk"
        '
        'Lblcp
        '
        Me.Lblcp.Location = New System.Drawing.Point(12, 320)
        Me.Lblcp.Name = "Lblcp"
        Me.Lblcp.Size = New System.Drawing.Size(135, 22)
        Me.Lblcp.TabIndex = 11
        Me.Lblcp.Text = "cp"
        '
        'Lblsq
        '
        Me.Lblsq.Location = New System.Drawing.Point(12, 298)
        Me.Lblsq.Name = "Lblsq"
        Me.Lblsq.Size = New System.Drawing.Size(135, 22)
        Me.Lblsq.TabIndex = 10
        Me.Lblsq.Text = "sq"
        '
        'LblXqq
        '
        Me.LblXqq.Location = New System.Drawing.Point(12, 276)
        Me.LblXqq.Name = "LblXqq"
        Me.LblXqq.Size = New System.Drawing.Size(135, 22)
        Me.LblXqq.TabIndex = 9
        Me.LblXqq.Text = "Xqq"
        '
        'LblOT
        '
        Me.LblOT.Location = New System.Drawing.Point(12, 83)
        Me.LblOT.Name = "LblOT"
        Me.LblOT.Size = New System.Drawing.Size(135, 22)
        Me.LblOT.TabIndex = 8
        Me.LblOT.Text = "Ao"
        '
        'LblOEG
        '
        Me.LblOEG.Location = New System.Drawing.Point(12, 105)
        Me.LblOEG.Name = "LblOEG"
        Me.LblOEG.Size = New System.Drawing.Size(135, 22)
        Me.LblOEG.TabIndex = 7
        Me.LblOEG.Text = "OEG"
        '
        'LblOEG1
        '
        Me.LblOEG1.Location = New System.Drawing.Point(12, 127)
        Me.LblOEG1.Name = "LblOEG1"
        Me.LblOEG1.Size = New System.Drawing.Size(135, 22)
        Me.LblOEG1.TabIndex = 6
        Me.LblOEG1.Text = "(OEG)"
        '
        'Lblxq
        '
        Me.Lblxq.Location = New System.Drawing.Point(12, 160)
        Me.Lblxq.Name = "Lblxq"
        Me.Lblxq.Size = New System.Drawing.Size(135, 22)
        Me.Lblxq.TabIndex = 5
        Me.Lblxq.Text = "Xq"
        '
        'LblUEG1
        '
        Me.LblUEG1.Location = New System.Drawing.Point(12, 191)
        Me.LblUEG1.Name = "LblUEG1"
        Me.LblUEG1.Size = New System.Drawing.Size(135, 22)
        Me.LblUEG1.TabIndex = 4
        Me.LblUEG1.Text = "(UEG)"
        '
        'LblUEG
        '
        Me.LblUEG.Location = New System.Drawing.Point(12, 213)
        Me.LblUEG.Name = "LblUEG"
        Me.LblUEG.Size = New System.Drawing.Size(135, 22)
        Me.LblUEG.TabIndex = 3
        Me.LblUEG.Text = "UEG"
        '
        'LblUT
        '
        Me.LblUT.Location = New System.Drawing.Point(12, 235)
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
        'PicAuswRK
        '
        Me.PicAuswRK.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PicAuswRK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicAuswRK.Location = New System.Drawing.Point(12, 42)
        Me.PicAuswRK.Name = "PicAuswRK"
        Me.PicAuswRK.Size = New System.Drawing.Size(720, 571)
        Me.PicAuswRK.TabIndex = 46
        Me.PicAuswRK.TabStop = False
        '
        'HScrollBar1
        '
        Me.HScrollBar1.LargeChange = 1
        Me.HScrollBar1.Location = New System.Drawing.Point(12, 616)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(720, 28)
        Me.HScrollBar1.TabIndex = 47
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckenToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip1.TabIndex = 48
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
        'FormAuswStatistikRK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.PicAuswRK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CmdJalrelix)
        Me.Controls.Add(Me.CmdSortKrit)
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.CmdMinus)
        Me.Controls.Add(Me.CmdPlus)
        Me.Name = "FormAuswStatistikRK"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Statistik Regelkarte"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PicAuswRK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdJalrelix As System.Windows.Forms.Button
    Friend WithEvents CmdSortKrit As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
    Friend WithEvents CmdMinus As System.Windows.Forms.Button
    Friend WithEvents CmdPlus As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PicAuswRK As System.Windows.Forms.PictureBox
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents LblMerkNr As System.Windows.Forms.Label
    Friend WithEvents LblUEG1 As System.Windows.Forms.Label
    Friend WithEvents LblUEG As System.Windows.Forms.Label
    Friend WithEvents LblUT As System.Windows.Forms.Label
    Friend WithEvents LblMerkBenenn As System.Windows.Forms.Label
    Friend WithEvents Lblcp As System.Windows.Forms.Label
    Friend WithEvents Lblsq As System.Windows.Forms.Label
    Friend WithEvents LblXqq As System.Windows.Forms.Label
    Friend WithEvents LblOT As System.Windows.Forms.Label
    Friend WithEvents LblOEG As System.Windows.Forms.Label
    Friend WithEvents LblOEG1 As System.Windows.Forms.Label
    Friend WithEvents Lblxq As System.Windows.Forms.Label
    Friend WithEvents Lbls As System.Windows.Forms.Label
    Friend WithEvents LblEGs1 As System.Windows.Forms.Label
    Friend WithEvents LblEGs As System.Windows.Forms.Label
    Friend WithEvents Lblcpk As System.Windows.Forms.Label
    Friend WithEvents LblUTWert As System.Windows.Forms.Label
    Friend WithEvents LblcpkWert As System.Windows.Forms.Label
    Friend WithEvents LblcpWert As System.Windows.Forms.Label
    Friend WithEvents LblsqWert As System.Windows.Forms.Label
    Friend WithEvents LblXqqWert As System.Windows.Forms.Label
    Friend WithEvents LblOTWert As System.Windows.Forms.Label
    Friend WithEvents LblOEGWert As System.Windows.Forms.Label
    Friend WithEvents LblOEG1Wert As System.Windows.Forms.Label
    Friend WithEvents LblXqWert As System.Windows.Forms.Label
    Friend WithEvents LblUEG1Wert As System.Windows.Forms.Label
    Friend WithEvents LblUEGWert As System.Windows.Forms.Label
    Friend WithEvents LblsWert As System.Windows.Forms.Label
    Friend WithEvents LblEGs1Wert As System.Windows.Forms.Label
    Friend WithEvents LblEGsWert As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents DruckenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
