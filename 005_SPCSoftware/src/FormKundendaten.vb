''' <summary>
''' Customer data: shown from and saved to KundenName, KundenWerk, KundenAdresse, KundenOrt,
''' VorrichtungsBez and Global.ini section Kundendaten. The caller rebuilds the title afterwards.
''' </summary>
Public Class FormKundendaten
    'Sprache anpassen
    Private Sub Sprache_anpassen()

        With lngDLL
            Me.Text = .loadtext(1000)
            LblAdresse.Text = .loadtext(1001)
            LblPruefplatz.Text = .loadtext(1002)
            LblKundenName.Text = .loadtext(1003)
            LblOrt.Text = .loadtext(1004)
            LblWerk.Text = .loadtext(1005)
            CmdEnd.Text = .loadtext(1006)
            CmdUebernahme.Text = .loadtext(1007)
        End With

    End Sub

    Private Sub FormKundendaten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Sprache_anpassen()
        TxtKundenName.Text = KundenName
        TxtWerk.Text = KundenWerk
        TxtAdresse.Text = KundenAdresse
        TxtOrt.Text = KundenOrt
        TxtPruefplatz.Text = VorrichtungsBez

    End Sub

    'Übernahme der Kundendaten in die Variablen und in Global.ini
    Private Sub CmdUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click
        Dim Datei As String

        KundenName = TxtKundenName.Text
        KundenWerk = TxtWerk.Text
        KundenAdresse = TxtAdresse.Text
        KundenOrt = TxtOrt.Text
        VorrichtungsBez = TxtPruefplatz.Text

        Datei = MeDirectoryPath & GlobalIni
        WritePrivStr(Datei, GlobIni_Kundendaten, GlobIni_Name, KundenName)
        WritePrivStr(Datei, GlobIni_Kundendaten, GlobIni_Werk, KundenWerk)
        WritePrivStr(Datei, GlobIni_Kundendaten, GlobIni_Adresse, KundenAdresse)
        WritePrivStr(Datei, GlobIni_Kundendaten, GlobIni_Ort, KundenOrt)
        WritePrivStr(Datei, GlobIni_Kundendaten, GlobIni_Pruefplatz, VorrichtungsBez)

        Me.Close()

    End Sub

    'Button Beenden wird gedrückt
    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click

        ' CmdEnd is also the form's CancelButton, so Esc runs this too.
        Me.Close()

    End Sub
End Class
