Partial Class FormMerkmalsdaten
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtBediener As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CmdEGBerechnen As System.Windows.Forms.Button
    Friend WithEvents GroupBoxAttributiv As System.Windows.Forms.GroupBox
    Friend WithEvents TxtNIO As System.Windows.Forms.TextBox
    Friend WithEvents TxtIO As System.Windows.Forms.TextBox
    Friend WithEvents LblNIO As System.Windows.Forms.Label
    Friend WithEvents LblIO As System.Windows.Forms.Label
    Friend WithEvents RadioButtonattributivNein As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonattributivJa As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDownSTPAnz As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblStpAnz As System.Windows.Forms.Label
    Friend WithEvents GroupBoxTB As System.Windows.Forms.GroupBox
    Friend WithEvents CmdTBPfad As System.Windows.Forms.Button
    Friend WithEvents TxtTBPfad As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonTBnein As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTBja As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PBoxTB As System.Windows.Forms.PictureBox
    Friend WithEvents LblDimension9 As System.Windows.Forms.Label
    Friend WithEvents TxtOffset As System.Windows.Forms.TextBox
    Friend WithEvents LblOffset As System.Windows.Forms.Label
End Class
