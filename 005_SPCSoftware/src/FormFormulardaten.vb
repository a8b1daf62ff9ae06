''' <summary>
''' The five texts printed on the form page: 1 title, 2 and 3 header right, 4 and 5 footer
''' (PFText(1..5), Project.ini section FText). With nurLesen they are only shown.
''' </summary>
Public Class FormFormulardaten
    'Sprache anpassen
    Private Sub Sprache_anpassen()

        With lngDLL
            Me.Text = .loadtext(1200)
            CmdEnd.Text = .loadtext(1201)
            CmdUebernahme.Text = .loadtext(1202)
        End With

    End Sub

    Private Sub FormFormulardaten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Sprache_anpassen()
        TxtFText1.Text = PFText(1)
        TxtFText2.Text = PFText(2)
        TxtFText3.Text = PFText(3)
        TxtFText4.Text = PFText(4)
        TxtFText5.Text = PFText(5)

        If nurLesen = True Then
            Dim _DisLock1 As New DisabelControl(GroupBoxFormular, New Windows.Forms.Control() {New TextBox, New Label})
            ' In read-only mode the accept button is hidden, so nothing can be saved.
            CmdUebernahme.Visible = False
        Else
            Dim _DisLock1 As New EnabelControl(GroupBoxFormular, New Windows.Forms.Control() {New TextBox, New Label})
            CmdUebernahme.Visible = True
        End If

    End Sub

    'Übernahme der Formulartexte in PFText und in Project.ini
    Private Sub CmdUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click
        Dim Datei As String

        PFText(1) = TxtFText1.Text
        PFText(2) = TxtFText2.Text
        PFText(3) = TxtFText3.Text
        PFText(4) = TxtFText4.Text
        PFText(5) = TxtFText5.Text

        Datei = ProjektPath & "\" & aktProjektFileName & "\" & ProjektIni
        WritePrivStr(Datei, ProjectIni_Formular, ProjectIni_FText1, PFText(1))
        WritePrivStr(Datei, ProjectIni_Formular, ProjectIni_FText2, PFText(2))
        WritePrivStr(Datei, ProjectIni_Formular, ProjectIni_FText3, PFText(3))
        WritePrivStr(Datei, ProjectIni_Formular, ProjectIni_FText4, PFText(4))
        WritePrivStr(Datei, ProjectIni_Formular, ProjectIni_FText5, PFText(5))

        Me.Close()

    End Sub

    'Button Beenden wird gedrückt
    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click

        ' CmdEnd is also the form's CancelButton, so Esc runs this too.
        Me.Close()

    End Sub
End Class
