<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMerkmalsdaten
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every WithEvents control below is Nothing until InitializeComponent runs, so any code using
    ''' them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, this call comes from the finalizer, so managed objects such
            ' as the container must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                ' The container holds only the non-visual designer components; child controls are
                ' disposed by the base class through the Controls collection.
                components.Dispose()
            End If
        Finally
            ' Placing this call in Finally ensures the base form still releases its window handle
            ' and child controls even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This starts at 0 until code assigns it.
    ''' </summary>
    Dim MerkDatMNr As Int32
    ''' <summary>
    ''' In VB the bounds give the highest index, so this array is 2 by 2 with four slots. ReDim
    ''' Preserve can only grow the last dimension, so adding rows needs a new array.
    ''' </summary>
    Dim TempMIni(1, 1) As String 'Array to store Data for each Characteristique
    ''' <summary>
    ''' Field initializers run before the constructor body, so Text1 to Text8 already hold "a"
    ''' rather than Nothing when InitializeComponent runs and raises any events.
    ''' </summary>
    Dim Text1 As String = "a"
    Dim Text2 As String = "a"
    Dim Text3 As String = "a"
    Dim Text4 As String = "a"
    Dim Text5 As String = "a"
    Dim Text6 As String = "a"
    Dim Text7 As String = "a"
    Dim Text8 As String = "a"
End Class
