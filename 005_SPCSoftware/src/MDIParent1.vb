' Defines a Windows form whose constructor builds its controls through InitializeComponent and
' whose disposal releases the component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if releasing the components
        ' throws.
        Try
            ' Components are released only on explicit disposal, where disposing is True, and only
            ' if a container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

#Region "Deklarationen"

    ''' <summary>
    ''' Paired with MinLizenzDatum as the upper end of a date range.
    ''' </summary>
    Dim EndLizenzDatum As Date = #7/31/2010#
    Dim MinLizenzDatum As Date = #3/29/2010#
    Private Text1 As String
    Private Text2 As String
    Private Text3 As String
    Private Text4 As String
    Private Text5 As String
    Private Text6 As String
    Private Text7 As String
    Private Text8 As String
    Private Text9 As String

    Private m_ChildFormNumber As Integer

#End Region

    ''' <summary>
    ''' InitializeComponent has to run here so that the form's controls and components exist before
    ''' the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
