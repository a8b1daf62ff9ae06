''' <summary>
''' The general statistics data that the DFQ export writes (ASD_TeilNr .. ASD_PName, Project.ini
''' section "Allgemeine Statistikdaten"). With nurLesen they are only shown.
''' </summary>
Public Class FormAllgStatDaten
    'Sprache anpassen
    Private Sub Sprache_anpassen()

        ' The form caption and the two button texts come from text numbers 2300 to 2302. The
        ' fifteen field labels come from 2310 to 2324, in the same order as the fields that Load
        ' fills.
        With lngDLL
            Me.Text = .loadtext(2300)
            CmdUebernahme.Text = .loadtext(2301)
            CmdEnd.Text = .loadtext(2302)

            LblTeilNr.Text = .loadtext(2310)
            LblTeilBez.Text = .loadtext(2311)
            LblTeilKBez.Text = .loadtext(2312)
            LblZNr.Text = .loadtext(2313)
            LblZIndex.Text = .loadtext(2314)
            LblKuBez.Text = .loadtext(2315)
            LblMaNr.Text = .loadtext(2316)
            LblMaBez.Text = .loadtext(2317)
            LblMaOrt.Text = .loadtext(2318)
            LblAGang.Text = .loadtext(2319)
            LblVorr.Text = .loadtext(2320)
            LblPeBez.Text = .loadtext(2321)
            LblPgBez.Text = .loadtext(2322)
            LblCharge.Text = .loadtext(2323)
            LblPName.Text = .loadtext(2324)
        End With

    End Sub

    Private Sub FormAllgStatDaten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The language texts are set before the values are filled in, so the captions are right
        ' when the form first shows.
        Sprache_anpassen()
        ' Each text box gets the current value of exactly one ASD_ field. The accept button copies
        ' the boxes back to the same fields, so an unchanged form writes back the values it
        ' showed.
        TxtTeilNr.Text = ASD_TeilNr
        TxtTeilBez.Text = ASD_TeilBez
        TxtTeilKBez.Text = ASD_TeilKBez
        TxtZNr.Text = ASD_ZNr
        TxtZIndex.Text = ASD_ZIndex
        TxtKuBez.Text = ASD_KuBez
        TxtMaNr.Text = ASD_MaNr
        TxtMaBez.Text = ASD_MaBez
        TxtMaOrt.Text = ASD_MaOrt
        TxtAGang.Text = ASD_AGang
        TxtVorr.Text = ASD_Vorr
        TxtPeBez.Text = ASD_PeBez
        TxtPgBez.Text = ASD_PgBez
        TxtCharge.Text = ASD_Charge
        TxtPName.Text = ASD_PName

        If nurLesen = True Then
            Dim _DisLock1 As New DisabelControl(GroupBoxStatDaten, New Windows.Forms.Control() {New TextBox, New Label})
            ' In read-only mode the accept button is hidden, so nothing can be saved.
            CmdUebernahme.Visible = False
        Else
            ' Load runs at every opening. The accept button is made visible again here, so a form
            ' that was earlier shown read-only can be edited when nurLesen is False.
            Dim _DisLock1 As New EnabelControl(GroupBoxStatDaten, New Windows.Forms.Control() {New TextBox, New Label})
            CmdUebernahme.Visible = True
        End If

    End Sub

    'Übernahme der Statistikdaten in die Variablen und in Project.ini
    Private Sub CmdUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click
        Dim Datei As String

        ' The globals are updated first. The writes below send the updated ASD_ values, so the
        ' globals and Project.ini end up equal.
        ASD_TeilNr = TxtTeilNr.Text
        ASD_TeilBez = TxtTeilBez.Text
        ASD_TeilKBez = TxtTeilKBez.Text
        ASD_ZNr = TxtZNr.Text
        ASD_ZIndex = TxtZIndex.Text
        ASD_KuBez = TxtKuBez.Text
        ASD_MaNr = TxtMaNr.Text
        ASD_MaBez = TxtMaBez.Text
        ASD_MaOrt = TxtMaOrt.Text
        ASD_AGang = TxtAGang.Text
        ASD_Vorr = TxtVorr.Text
        ASD_PeBez = TxtPeBez.Text
        ASD_PgBez = TxtPgBez.Text
        ASD_Charge = TxtCharge.Text
        ASD_PName = TxtPName.Text

        ' The ini file lies in the folder of the current project: ProjektPath, then
        ' aktProjektFileName as a subfolder, then the file name ProjektIni. For a path P and a
        ' project A, that is P\A\ followed by ProjektIni.
        Datei = ProjektPath & "\" & aktProjektFileName & "\" & ProjektIni
        ' Each of the fifteen fields is written as its own key in the section
        ' ProjectIni_AllgStatDaten. Each key constant is paired with one ASD_ field.
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_TNr, ASD_TeilNr)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_TBez, ASD_TeilBez)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_TKBez, ASD_TeilKBez)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_ZNr, ASD_ZNr)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_ZIndex, ASD_ZIndex)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_KBez, ASD_KuBez)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_MNr, ASD_MaNr)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_MBez, ASD_MaBez)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_MOrt, ASD_MaOrt)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_AG, ASD_AGang)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_Vr, ASD_Vorr)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_Pe, ASD_PeBez)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_Pg, ASD_PgBez)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_Ch, ASD_Charge)
        WritePrivStr(Datei, ProjectIni_AllgStatDaten, ProjectIni_PN, ASD_PName)

        ' The form closes only after all fifteen keys have been written.
        Me.Close()

    End Sub

    'Button Beenden wird gedrückt
    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click

        ' CmdEnd is also the form's CancelButton, so Esc runs this too.
        Me.Close()

    End Sub
End Class
