''' <summary>
''' Asks for order and inspector before measuring. CmdAbbruch sets FormMessen.Tag to "Abbruch",
''' and FormMessen then closes itself.
''' </summary>
Public Class FormEingabeAuftragPruefer
    'Sprache anpassen
    Private Sub Sprache_anpassen()

        With lngDLL
            Me.Text = .loadtext(1300)
            LblAuftrag.Text = .loadtext(1301)
            LblPruefername.Text = .loadtext(1302)
            CmdUebernahme.Text = .loadtext(1303)
            CmdAbbruch.Text = .loadtext(1304)
        End With

    End Sub

    Private Sub FormEingabeAuftragPruefer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Sprache_anpassen()
        ' Both boxes hold at most 20 characters, the size of the stored record's fields.
        TxtAuftrag.Text = LastAuftrag
        TxtPruefername.Text = LastPruefername
        Me.ActiveControl = TxtAuftrag

    End Sub

    'Auftrag und Prüfer übernehmen
    Private Sub CmdUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click

        LastAuftrag = TxtAuftrag.Text
        LastPruefername = TxtPruefername.Text
        Me.Close()

    End Sub

    'Messen abbrechen
    Private Sub CmdAbbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAbbruch.Click

        ' CmdAbbruch is also the form's CancelButton, so Esc runs this too.
        FormMessen.Tag = "Abbruch"
        Me.Close()

    End Sub
End Class
