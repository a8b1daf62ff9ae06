''' <summary>
''' Asks for a codeword. The caller sets Tag to 1 (administrator) or 2 (user) before ShowDialog
''' and then reads CodewortAdminOK or CodewortUserOK.
''' </summary>
Public Class FormCodeworteingabe
    'Sprache anpassen
    Private Sub Sprache_anpassen()

        With lngDLL
            If CStr(Me.Tag) = "1" Then
                Me.Text = .loadtext(1500)
                LblCodewort.Text = .loadtext(1500)
            Else
                Me.Text = .loadtext(1501)
                LblCodewort.Text = .loadtext(1501)
            End If
            CmdUebernahme.Text = .loadtext(1606)
            CmdEnd.Text = .loadtext(1605)
        End With

    End Sub

    Private Sub FormCodeworteingabe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Sprache_anpassen()
        ' The box is cleared at every opening, so no earlier entry is left in it.
        TxtCodewort.Text = ""
        Me.ActiveControl = TxtCodewort

    End Sub

    Private Sub CmdUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click

        If CodewortPruefen() Then
            MsgBox(lngDLL.loadtext(3200), MsgBoxStyle.Information)
            Me.Close()
        Else
            ' A wrong codeword leaves the flag False. The dialog stays open for another try.
            MsgBox(lngDLL.loadtext(3201), MsgBoxStyle.Exclamation)
            TxtCodewort.Text = ""
            TxtCodewort.Select()
        End If

    End Sub

    'Codewort mit dem in Global.ini hinterlegten vergleichen
    Private Function CodewortPruefen() As Boolean
        Dim Schluessel As String
        Dim Codewort As String

        ' Tag 1 checks the administrator codeword (Pass1), any other Tag the user codeword (Pass2).
        If CStr(Me.Tag) = "1" Then Schluessel = GlobIni_Passwort1 Else Schluessel = GlobIni_Passwort2
        Codewort = GetPrivINI(MeDirectoryPath & GlobalIni, GlobIni_Admin, Schluessel, DefAdministrator)

        If TxtCodewort.Text = Codewort Or TxtCodewort.Text = CodeSuperUser Then
            If CStr(Me.Tag) = "1" Then CodewortAdminOK = True Else CodewortUserOK = True
            Return True
        End If
        Return False

    End Function

    'Button Beenden wird gedrückt
    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click

        ' CmdEnd is also the form's CancelButton, so Esc runs this too.
        Me.Close()

    End Sub
End Class
