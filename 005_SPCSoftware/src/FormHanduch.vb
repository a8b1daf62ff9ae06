''' <summary>
''' Help / Handbuch: opens the manual named by MDIParent1.HelpProvider1.HelpNamespace, which
''' MDIParent1 sets per language.
''' </summary>
Public Class FormHanduch

    Private Sub Sprache_anpassen()
        With lngDLL
            Me.Text = .loadtext(132)
            CmdHandbuch.Text = .loadtext(132)
        End With
    End Sub

    Private Sub FormHanduch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Sprache_anpassen()
        LblDatei.Text = MDIParent1.HelpProvider1.HelpNamespace
    End Sub

    ''' <summary>
    ''' The manual opens as soon as the form is shown; CmdHandbuch opens it again.
    ''' </summary>
    Private Sub FormHanduch_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Call HandbuchZeigen()
    End Sub

    Private Sub CmdHandbuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdHandbuch.Click
        Call HandbuchZeigen()
    End Sub

    Private Sub HandbuchZeigen()
        If MDIParent1.HelpProvider1.HelpNamespace <> "" Then
            Help.ShowHelp(Me, MDIParent1.HelpProvider1.HelpNamespace)
        End If
    End Sub

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub

End Class
