''' <summary>
''' Pass or fail entry for an attributive characteristic. The caller puts the characteristic
''' number in Tag; the choice goes back in FormMessen.Tag: 1 pass, 2 fail.
''' </summary>
Public Class FormAttributivEingabe
    'Sprache anpassen
    Private Sub Sprache_anpassen()

        With lngDLL
            Me.Text = .loadtext(2200)
            CmdUebernahme.Text = .loadtext(2201)
            GroupBoxAuswahl.Text = .loadtext(2202)
        End With

    End Sub

    Private Sub FormAttributivEingabe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim MNr As Integer

        Sprache_anpassen()
        MNr = CInt(Me.Tag)
        ' MIni columns: 3 name, 23 operator text, 24 text for pass, 25 text for fail.
        LblMerkmal.Text = MIni(MNr, 3)
        LblBedienertext.Text = MIni(MNr, 23)
        RadioButtonIO.Text = MIni(MNr, 24)
        RadioButtonNIO.Text = MIni(MNr, 25)

        ' Nothing is chosen at opening, so the accept button waits for a choice.
        RadioButtonIO.Checked = False
        RadioButtonNIO.Checked = False
        CmdUebernahme.Enabled = False

    End Sub

    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonIO.CheckedChanged, RadioButtonNIO.CheckedChanged

        CmdUebernahme.Enabled = RadioButtonIO.Checked Or RadioButtonNIO.Checked

    End Sub

    'Auswahl an das Messformular zurückgeben
    Private Sub CmdUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click

        If RadioButtonIO.Checked Then
            FormMessen.Tag = 1
        Else
            FormMessen.Tag = 2
        End If
        Me.Close()

    End Sub
End Class
