Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuHistogramm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGesamtstatistik As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItaliITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPolnischITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNiederlITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDänischITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTschechischITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlovakischITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlovenischITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents mnuTestITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents HanduchItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KontaktMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VersionMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerLizenz As System.Windows.Forms.Timer
    Friend WithEvents mnuAllgPPDatenanzeigenITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAllgStatDatenanzeigenITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFormulardatenanzeigenITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMerkmalanzeigenITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPPExportITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPPImportITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblDatenLaden As System.Windows.Forms.Label
    Friend WithEvents TimerHasp As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SGLock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblDemoMT As System.Windows.Forms.Label
    Friend WithEvents mnuOptionenITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCpCmAusblendenITEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPPAuswaehlenITEM As System.Windows.Forms.ToolStripMenuItem
End Class
