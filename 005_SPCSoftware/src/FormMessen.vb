' Partial form class that declares the window's controls, its three timers and print document, and
' a set of integer counters and string slots. The constructor runs InitializeComponent before
' anything else so the designer-created controls exist. Dispose releases the designer's component
' container before handing off to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMessen
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so Handles clauses can bind event handlers to these fields; assigning a
    ''' new object to a field moves those handlers onto the new instance.
    ''' </summary>
    Friend WithEvents GroupBoxMessen As System.Windows.Forms.GroupBox
    Friend WithEvents CmdGarant As System.Windows.Forms.Button
    Friend WithEvents CmdNMinusEins As System.Windows.Forms.Button
    Friend WithEvents PBoxBig As System.Windows.Forms.PictureBox
    Friend WithEvents TxtInfoAktDaten As System.Windows.Forms.TextBox
    Friend WithEvents CmdEWAnzeige As System.Windows.Forms.Button
    Friend WithEvents CmdTB As System.Windows.Forms.Button
    Friend WithEvents CmdSaeuleAnzeige As System.Windows.Forms.Button
    Friend WithEvents CmdGesStatistik As System.Windows.Forms.Button
    Friend WithEvents CmdHisAnzeige As System.Windows.Forms.Button
    Friend WithEvents CmdRKAnzeige As System.Windows.Forms.Button
    Friend WithEvents CmdMultiAnzeige As System.Windows.Forms.Button
    Friend WithEvents PBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblBedienertext As System.Windows.Forms.Label
    Friend WithEvents CmdAktSTPdelete As System.Windows.Forms.Button
    Friend WithEvents CmdNeueSTP As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents TimerMessungBeendet As System.Windows.Forms.Timer
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimerMesswert As System.Windows.Forms.Timer
    Friend WithEvents TimerDTRAnforderung As System.Windows.Forms.Timer
    Friend WithEvents DataGridViewMW As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents DruckenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Compile-time constant, so it can be used where a fixed value is required and cannot change
    ''' at run time.
    ''' </summary>
    Private Const STPTabMaxZ As Integer = 50
    Dim PrintTeilAnfang As Integer
    Dim PrintTeilEnde As Integer
    ''' <summary>
    ''' Starts at 1, unlike the other integer fields here, which begin at 0.
    ''' </summary>
    Dim MNr As Integer = 1
    Dim TabZAnz As Integer
    Dim STPMaxPage As Integer
    ''' <summary>
    ''' The Text fields start as Nothing until assigned, so calling a String method on one before
    ''' assignment throws a NullReferenceException.
    ''' </summary>
    Dim Text1 As String
    Dim Text2 As String
    Dim Text3 As String
    Dim Text4 As String
    Dim Text5 As String
    Dim Text6 As String
    Dim Text7 As String
    Dim Text8 As String
    Dim Text9 As String
    Dim Text10 As String
    Dim Text11 As String
    Dim Text12 As String
    Dim Text13 As String
    Dim Text14 As String
    Dim Text15 As String
    Dim Text16 As String
    Dim Text17 As String
    Dim Text18 As String
    Dim Text19 As String
    Dim Text20 As String
    Dim Text51 As String
    Dim Text52 As String
    Dim Text53 As String
    Dim Text54 As String
    Dim Text55 As String
    Dim Text56 As String
    Dim Text57 As String
    Dim Text58 As String
    Dim Text59 As String
    Dim Text60 As String

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched, since until then those
    ''' WithEvents fields hold Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form cleanup runs even if disposing the container
        ' throws.
        Try
            ' Disposing is True only on an explicit Dispose call, not during finalization; the
            ' null check skips the container when no components were ever added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
