<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMessinterfaceSelect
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

    Friend WithEvents TxtSend15 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent16 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent15 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtIdent1 As System.Windows.Forms.TextBox
    Friend WithEvents LblIdent16 As System.Windows.Forms.Label
    Friend WithEvents LblIdent15 As System.Windows.Forms.Label
    Friend WithEvents LblIdent14 As System.Windows.Forms.Label
    Friend WithEvents LblIdent13 As System.Windows.Forms.Label
    Friend WithEvents LblIdent12 As System.Windows.Forms.Label
    Friend WithEvents LblIdent11 As System.Windows.Forms.Label
    Friend WithEvents LblIdent10 As System.Windows.Forms.Label
    Friend WithEvents LblIdent9 As System.Windows.Forms.Label
    Friend WithEvents LblIdent8 As System.Windows.Forms.Label
    Friend WithEvents LblIdent7 As System.Windows.Forms.Label
    Friend WithEvents LblIdent6 As System.Windows.Forms.Label
    Friend WithEvents LblIdent5 As System.Windows.Forms.Label
    Friend WithEvents LblIdent4 As System.Windows.Forms.Label
    Friend WithEvents LblIdent3 As System.Windows.Forms.Label
    Friend WithEvents LblIdent2 As System.Windows.Forms.Label
    Friend WithEvents LblIdent1 As System.Windows.Forms.Label
    Friend WithEvents LblKanalEmpfang As System.Windows.Forms.Label
    Friend WithEvents TxtInit16 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit15 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit13 As System.Windows.Forms.TextBox
    Friend WithEvents LblInterfaceListe As System.Windows.Forms.Label
    Friend WithEvents CmdUebernahme As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxEnable As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxDTR As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxRTS As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxHDS As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonRTSXOn As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonHDSXonXOff As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonHDSRTSCTS As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonHDSNone As System.Windows.Forms.RadioButton
    Friend WithEvents LblCOM As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCOM As System.Windows.Forms.ComboBox
    Friend WithEvents LblParity As System.Windows.Forms.Label
    Friend WithEvents ComboBoxParity As System.Windows.Forms.ComboBox
    Friend WithEvents LblStop As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStopp As System.Windows.Forms.ComboBox
    Friend WithEvents LblDatenbits As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDaten As System.Windows.Forms.ComboBox
    Friend WithEvents LblBaud As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBaud As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents LblDisableAll As System.Windows.Forms.Label
    Friend WithEvents TxtDisableAll As System.Windows.Forms.TextBox
    Friend WithEvents LblEndzeichen2 As System.Windows.Forms.Label
    Friend WithEvents LblEndzeichen1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEndzeichen2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxEndZeichen1 As System.Windows.Forms.ComboBox
    Friend WithEvents LblAbschlusszeichen As System.Windows.Forms.Label
    Friend WithEvents LblFaktor As System.Windows.Forms.Label
    Friend WithEvents TxtFaktor As System.Windows.Forms.TextBox
    Friend WithEvents LblEndPos As System.Windows.Forms.Label
    Friend WithEvents LblAnfPos As System.Windows.Forms.Label
    Friend WithEvents TxtEndPos As System.Windows.Forms.TextBox
    Friend WithEvents TxtAnfPos As System.Windows.Forms.TextBox
    Friend WithEvents LblPosText As System.Windows.Forms.Label
    Friend WithEvents LblAnzNachkomma As System.Windows.Forms.Label
    Friend WithEvents TxtAnzNachkomma As System.Windows.Forms.TextBox
    Friend WithEvents LblAnzKanal As System.Windows.Forms.Label
    Friend WithEvents TxtAnzKanal As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TxtSend16 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSend1 As System.Windows.Forms.TextBox
    Friend WithEvents LblSend16 As System.Windows.Forms.Label
    Friend WithEvents LblSend15 As System.Windows.Forms.Label
    Friend WithEvents LblSend14 As System.Windows.Forms.Label
    Friend WithEvents LblSend13 As System.Windows.Forms.Label
    Friend WithEvents LblSend12 As System.Windows.Forms.Label
    Friend WithEvents LblSend11 As System.Windows.Forms.Label
    Friend WithEvents LblSend10 As System.Windows.Forms.Label
    Friend WithEvents LblSend9 As System.Windows.Forms.Label
    Friend WithEvents LblSend8 As System.Windows.Forms.Label
    Friend WithEvents LblSend7 As System.Windows.Forms.Label
    Friend WithEvents LblSend6 As System.Windows.Forms.Label
    Friend WithEvents LblSend5 As System.Windows.Forms.Label
    Friend WithEvents LblSend4 As System.Windows.Forms.Label
    Friend WithEvents LblSend3 As System.Windows.Forms.Label
    Friend WithEvents LblSend2 As System.Windows.Forms.Label
    Friend WithEvents LblSend1 As System.Windows.Forms.Label
    Friend WithEvents LblKanalSende As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TxtInit12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInit1 As System.Windows.Forms.TextBox
    Friend WithEvents LblInit16 As System.Windows.Forms.Label
    Friend WithEvents LblInit15 As System.Windows.Forms.Label
    Friend WithEvents LblInit14 As System.Windows.Forms.Label
    Friend WithEvents LblInit13 As System.Windows.Forms.Label
    Friend WithEvents LblInit12 As System.Windows.Forms.Label
    Friend WithEvents LblInit11 As System.Windows.Forms.Label
    Friend WithEvents LblInit10 As System.Windows.Forms.Label
    Friend WithEvents LblInit9 As System.Windows.Forms.Label
    Friend WithEvents LblInit8 As System.Windows.Forms.Label
    Friend WithEvents LblInit7 As System.Windows.Forms.Label
    Friend WithEvents LblInit6 As System.Windows.Forms.Label
    Friend WithEvents LblInit5 As System.Windows.Forms.Label
    Friend WithEvents LblInit4 As System.Windows.Forms.Label
    Friend WithEvents LblInit3 As System.Windows.Forms.Label
    Friend WithEvents LblInit2 As System.Windows.Forms.Label
    Friend WithEvents LblInit1 As System.Windows.Forms.Label
    Friend WithEvents LblKanalInit As System.Windows.Forms.Label
    Friend WithEvents GroupBoxTest As System.Windows.Forms.GroupBox
    Friend WithEvents TxtMessstr As System.Windows.Forms.TextBox
    Friend WithEvents LblMessstr As System.Windows.Forms.Label
    Friend WithEvents CmdSend As System.Windows.Forms.Button
    Friend WithEvents LblReciveString As System.Windows.Forms.Label
    Friend WithEvents TxtReciveString As System.Windows.Forms.TextBox
    Friend WithEvents LblSendString As System.Windows.Forms.Label
    Friend WithEvents TxtSendString As System.Windows.Forms.TextBox
    Friend WithEvents LblArtikelNr As System.Windows.Forms.Label
    Friend WithEvents CmdNeu As System.Windows.Forms.Button
    Friend WithEvents LblInfo As System.Windows.Forms.Label
    Friend WithEvents TxtBoxInfo As System.Windows.Forms.TextBox
    Friend WithEvents CmdSelect As System.Windows.Forms.Button
    Friend WithEvents LblAktDisc As System.Windows.Forms.Label
    Friend WithEvents TxtAktDiscName As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxInterfaceliste As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxArtikelNrListe As System.Windows.Forms.ComboBox
End Class
