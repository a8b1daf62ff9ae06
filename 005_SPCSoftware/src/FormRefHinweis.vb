''' <summary>
''' Reminds the operator to reference the gauges. Confirming means that this has been done.
''' </summary>
Public Class FormRefHinweis
    'Sprache anpassen
    Private Sub Sprache_anpassen()

        With lngDLL
            Me.Text = .loadtext(201)
            LblZeile1.Text = .loadtext(202)
            LblZeile2.Text = .loadtext(203)
        End With

    End Sub

    Private Sub FormRefHinweis_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Sprache_anpassen()

    End Sub

    'Referenzierung bestätigen
    Private Sub CmdUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click

        Me.Close()

    End Sub
End Class
