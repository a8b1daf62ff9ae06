Partial Class FormMessinterfaceSelect
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxUSRRTS As System.Windows.Forms.CheckBox
    Friend WithEvents TimerAktWerte As System.Windows.Forms.Timer
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TxtDeInit16 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit15 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeInit1 As System.Windows.Forms.TextBox
    Friend WithEvents LblDeInit16 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit15 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit14 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit13 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit12 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit11 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit10 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit9 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit8 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit7 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit6 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit5 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit4 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit3 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit2 As System.Windows.Forms.Label
    Friend WithEvents LblDeInit1 As System.Windows.Forms.Label
    Friend WithEvents LblKanalDeInit As System.Windows.Forms.Label
    Friend WithEvents CheckBoxDTRAnforderung As System.Windows.Forms.CheckBox
    Friend WithEvents TimerDTRAnforderung As System.Windows.Forms.Timer
    Friend WithEvents TextBoxTastatur As System.Windows.Forms.TextBox
End Class
