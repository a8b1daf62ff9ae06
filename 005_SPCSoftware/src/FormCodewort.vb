''' <summary>
''' Changes a codeword in Global.ini. Tag "1" changes the administrator codeword (Pass1), Tag "2"
''' the user codeword (Pass2).
''' </summary>
Public Class FormCodewort
    'Sprache anpassen
    Private Sub Sprache_anpassen()

        With lngDLL
            If CStr(Me.Tag) = "1" Then
                Me.Text = .loadtext(1600)
            Else
                Me.Text = .loadtext(1601)
            End If
            LblAltesCodewort.Text = .loadtext(1602)
            LblNeuesCodewort.Text = .loadtext(1603)
            LblWiederholung.Text = .loadtext(1604)
            CmdEnd.Text = .loadtext(1605)
            CmdUebernahme.Text = .loadtext(1606)
        End With

    End Sub

    Private Sub FormCodewort_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Sprache_anpassen()
        TxtAltesCodewort.Text = ""
        TxtNeuesCodewort.Text = ""
        TxtWiederholung.Text = ""
        Me.ActiveControl = TxtAltesCodewort

    End Sub

    'Neues Codewort in Global.ini speichern
    Private Sub CmdUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click
        Dim Datei As String
        Dim Schluessel As String

        Datei = MeDirectoryPath & GlobalIni
        If CStr(Me.Tag) = "1" Then Schluessel = GlobIni_Passwort1 Else Schluessel = GlobIni_Passwort2

        If TxtAltesCodewort.Text <> GetPrivINI(Datei, GlobIni_Admin, Schluessel, DefAdministrator) Then
            ' Without the old codeword nothing is changed.
            MsgBox(lngDLL.loadtext(3201), MsgBoxStyle.Exclamation)
            TxtAltesCodewort.Text = ""
            TxtAltesCodewort.Select()
        ElseIf TxtNeuesCodewort.Text = "" Or TxtNeuesCodewort.Text <> TxtWiederholung.Text Then
            ' An empty new codeword, or a repeat that differs, is not stored.
            Beep()
            TxtWiederholung.Text = ""
            TxtNeuesCodewort.Select()
        Else
            WritePrivStr(Datei, GlobIni_Admin, Schluessel, TxtNeuesCodewort.Text)
            Me.Close()
        End If

    End Sub

    'Button Beenden wird gedrückt
    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click

        ' CmdEnd is also the form's CancelButton, so Esc runs this too.
        Me.Close()

    End Sub
End Class
