Partial Public Class FormMerkmalsdaten

    ' False while the form fills its lists and rows, so that the events raised by filling do not
    ' store or show a characteristic.
    Dim MerkDatGeladen As Boolean

    Private Sub FormMerkmalsdaten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer
        Dim j As Integer

        MerkDatGeladen = False
        Sprache_anpassen()

        ' Column 5 stores the list position counted from 1, so the list holds Einheit(1) onward
        ' without gaps; it ends at the first empty unit.
        ComboBoxEinheit.Items.Clear()
        For i = 1 To UBound(Einheit)
            If Einheit(i) = "" Then Exit For
            ComboBoxEinheit.Items.Add(Einheit(i))
        Next i

        ' Column 6: 1 two-sided, 2 one-sided.
        ComboBoxTolLage.Items.Clear()
        ComboBoxTolLage.Items.Add(Text1)
        ComboBoxTolLage.Items.Add(Text2)

        ' Column 14: 1 to 4, the order MerkmalAuswerten reads.
        ComboBoxTollBewertung.Items.Clear()
        ComboBoxTollBewertung.Items.Add(Text3)
        ComboBoxTollBewertung.Items.Add(Text4)
        ComboBoxTollBewertung.Items.Add(Text5)
        ComboBoxTollBewertung.Items.Add(Text6)

        ' Column 22: channels 1 to 17, then 18 for the keyboard.
        ComboBoxKanalwahl.Items.Clear()
        For i = 1 To 17
            ComboBoxKanalwahl.Items.Add(Text7 & " " & i)
        Next i
        ComboBoxKanalwahl.Items.Add(Text8)

        ComboBoxMerkNr.Items.Clear()
        For i = 1 To AllgAnzMerk
            ComboBoxMerkNr.Items.Add(CStr(i))
        Next i

        ' The rows are edited in TempMIni; MIni changes only on CmdUebernahme.
        If UBound(MIni, 1) < AllgAnzMerk Then GetMerkmalDaten()
        ReDim TempMIni(AllgAnzMerk, AnzMDaten)
        For i = 1 To AllgAnzMerk
            For j = 1 To AnzMDaten
                TempMIni(i, j) = MIni(i, j)
            Next j
        Next i

        For Each Gruppe As GroupBox In New GroupBox() {GroupBoxAllgemMerkDaten, GroupBoxStatistik, GroupBoxStatistikDaten, GroupBoxMW, GroupBoxRKTyp, GroupBoxSUrsprung, GroupBoxKanalwahl, GroupBoxBedienerText, GroupBoxAttributiv, GroupBoxTB}
            If nurLesen = True Then
                Dim _DisLock As New DisabelControl(Gruppe, New Windows.Forms.Control() {New TextBox, New ComboBox, New RadioButton, New CheckBox, New Button, New Label, New NumericUpDown})
            Else
                Dim _DisLock As New EnabelControl(Gruppe, New Windows.Forms.Control() {New TextBox, New ComboBox, New RadioButton, New CheckBox, New Button, New Label, New NumericUpDown})
            End If
        Next Gruppe
        ' In read-only mode nothing can be saved or taken over; only CmdEnd closes.
        CmdUebernahme.Visible = Not nurLesen
        CmdVorlageNehmen.Visible = Not nurLesen
        CmdVorlageSpeichern.Visible = Not nurLesen

        MerkDatMNr = 1
        ComboBoxMerkNr.Text = "1"
        If AllgAnzMerk >= 1 Then StringInMdaten()
        MerkDatGeladen = True

    End Sub

    ''' <summary>
    ''' The reverse of MdatenInString: row MerkDatMNr of TempMIni into the controls.
    ''' </summary>
    Private Sub StringInMdaten()

        RadioButtonattributivNein.Checked = (Val(TempMIni(MerkDatMNr, 2)) = 1)
        RadioButtonattributivJa.Checked = Not RadioButtonattributivNein.Checked

        TxtBenennung.Text = TempMIni(MerkDatMNr, 3)
        ' The file holds "." numbers written by Str; the boxes show them in the local format.
        TxtNennmass.Text = CStr(Val(TempMIni(MerkDatMNr, 4)))
        ListeSetzen(ComboBoxEinheit, TempMIni(MerkDatMNr, 5))
        ListeSetzen(ComboBoxTolLage, TempMIni(MerkDatMNr, 6))

        TxtOT.Text = CStr(Val(TempMIni(MerkDatMNr, 7)))
        TxtUT.Text = CStr(Val(TempMIni(MerkDatMNr, 8)))
        TxtOEG.Text = CStr(Val(TempMIni(MerkDatMNr, 9)))
        TxtUEG.Text = CStr(Val(TempMIni(MerkDatMNr, 10)))
        TxtWGOT.Text = CStr(Val(TempMIni(MerkDatMNr, 11)))
        TxtWGUT.Text = CStr(Val(TempMIni(MerkDatMNr, 12)))
        TxtEGSR.Text = CStr(Val(TempMIni(MerkDatMNr, 13)))

        ListeSetzen(ComboBoxTollBewertung, TempMIni(MerkDatMNr, 14))

        RadioButtonStataktiv.Checked = (Val(TempMIni(MerkDatMNr, 15)) = 1)
        RadioButtonStatpassiv.Checked = Not RadioButtonStataktiv.Checked
        CheckBoxWGAuswerten.Checked = (Val(TempMIni(MerkDatMNr, 16)) = 1)

        Select Case Val(TempMIni(MerkDatMNr, 17))
            Case 1 : RadioButtonSUrOben.Checked = True
            Case 2 : RadioButtonSUrMitte.Checked = True
            Case 3 : RadioButtonSUrUnten.Checked = True
        End Select

        NumericUpDownHistogrammKl.Value = Math.Min(Math.Max(CDec(Val(TempMIni(MerkDatMNr, 18))), NumericUpDownHistogrammKl.Minimum), NumericUpDownHistogrammKl.Maximum)

        RadioButtonRKTypS.Checked = (Val(TempMIni(MerkDatMNr, 19)) = 1)
        RadioButtonRKTypR.Checked = Not RadioButtonRKTypS.Checked
        RadioButtonMWGlJa.Checked = (Val(TempMIni(MerkDatMNr, 20)) = 1)
        RadioButtonMWGlNein.Checked = Not RadioButtonMWGlJa.Checked
        RadioButtonTBja.Checked = (Val(TempMIni(MerkDatMNr, 21)) = 1)
        RadioButtonTBnein.Checked = Not RadioButtonTBja.Checked

        ListeSetzen(ComboBoxKanalwahl, TempMIni(MerkDatMNr, 22))

        TxtBediener.Text = TempMIni(MerkDatMNr, 23)
        TxtIO.Text = TempMIni(MerkDatMNr, 24)
        TxtNIO.Text = TempMIni(MerkDatMNr, 25)
        ' Column 26 is AllgAnzSTP, which has no control here.
        TxtTBPfad.Text = TempMIni(MerkDatMNr, 27)
        TxtOffset.Text = CStr(Val(TempMIni(MerkDatMNr, 28)))

        TeilebildFelder()
        FelderFreigeben()

    End Sub

    ' Selects list position Wert (counted from 1); an unknown value leaves no selection.
    Private Sub ListeSetzen(ByVal Liste As ComboBox, ByVal Wert As String)
        Dim Idx As Integer = Val(Wert) - 1

        If Idx >= 0 And Idx < Liste.Items.Count Then
            Liste.SelectedIndex = Idx
        Else
            Liste.SelectedIndex = -1
        End If
    End Sub

    ' Enables the fields that the shown choices make relevant. Read-only mode keeps them all
    ' disabled.
    Private Sub FelderFreigeben()
        Dim Variabel As Boolean

        If nurLesen = True Then Exit Sub
        Variabel = Not RadioButtonattributivJa.Checked

        TxtNennmass.Enabled = Variabel
        TxtOT.Enabled = Variabel
        TxtUT.Enabled = Variabel
        TxtWGOT.Enabled = Variabel
        TxtWGUT.Enabled = Variabel
        ComboBoxEinheit.Enabled = Variabel
        ComboBoxTolLage.Enabled = Variabel
        ComboBoxTollBewertung.Enabled = Variabel
        CheckBoxWGAuswerten.Enabled = Variabel
        ' The offset corrects a gauge reading, so it has no use with keyboard input (position 18).
        TxtOffset.Enabled = Variabel And ComboBoxKanalwahl.SelectedIndex <> 17
        TxtIO.Enabled = Not Variabel
        TxtNIO.Enabled = Not Variabel

        ' Attributive features have no statistics.
        GroupBoxStatistik.Enabled = Variabel
        GroupBoxStatistikDaten.Enabled = RadioButtonStataktiv.Checked

    End Sub

    ' The part picture fields are shown only when the characteristic has a part picture.
    Private Sub TeilebildFelder()

        TxtTBPfad.Visible = RadioButtonTBja.Checked
        CmdTBPfad.Visible = RadioButtonTBja.Checked
        PBoxTB.Visible = RadioButtonTBja.Checked

    End Sub

    ' Stores the shown row and shows the chosen one; CmdPlus and CmdMinus go through here.
    Private Sub ComboBoxMerkNr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxMerkNr.TextChanged
        Dim MNr As Integer

        If MerkDatGeladen = False Then Exit Sub
        MNr = Val(ComboBoxMerkNr.Text)
        If MNr < 1 Or MNr > AllgAnzMerk Or MNr = MerkDatMNr Then Exit Sub

        MdatenInString()
        MerkDatMNr = MNr
        StringInMdaten()

    End Sub

    Private Sub CmdPlus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPlus.Click

        If MerkDatMNr < AllgAnzMerk Then ComboBoxMerkNr.Text = CStr(MerkDatMNr + 1)

    End Sub

    Private Sub CmdMinus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdMinus.Click

        If MerkDatMNr > 1 Then ComboBoxMerkNr.Text = CStr(MerkDatMNr - 1)

    End Sub

    'Übernahme aller Merkmale in die Projektdatei
    Private Sub CmdUebernahme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click
        Dim i As Integer
        Dim j As Integer

        MdatenInString()
        ReDim MIni(AllgAnzMerk, AnzMDaten)
        For i = 1 To AllgAnzMerk
            For j = 1 To AnzMDaten
                MIni(i, j) = TempMIni(i, j)
            Next j
        Next i
        PutMerkmalDaten()

        Me.Close()

    End Sub

    Private Sub CmdEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdEnd.Click

        ' CmdEnd is also the form's CancelButton, so Esc runs this too. TempMIni is dropped.
        Me.Close()

    End Sub

    'Das angezeigte Merkmal als Vorlage in der Projektdatei speichern
    Private Sub CmdVorlageSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdVorlageSpeichern.Click
        Dim L As Integer
        Dim stmp As String = ""

        MdatenInString()
        ' Columns 2 to 28, each followed by ";", as PutMerkmalDaten writes a row.
        For L = 2 To AnzMDaten
            stmp = stmp & TempMIni(MerkDatMNr, L) & ";"
        Next L
        WritePrivStr(ProjektPath & "\" & aktProjektFileName & "\Project.ini", ProjectIni_MerkDefault, ProjectIni_DEFAULT, stmp)

    End Sub

    'Die Vorlage aus der Projektdatei in das angezeigte Merkmal übernehmen
    Private Sub CmdVorlageNehmen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdVorlageNehmen.Click
        Dim DS As String
        Dim L As Integer
        Dim C As Integer = 1
        Dim K As Integer

        ' Without a stored template the default record is taken.
        DS = GetPrivINI(ProjektPath & "\" & aktProjektFileName & "\Project.ini", ProjectIni_MerkDefault, ProjectIni_DEFAULT, CDefaultMerkmalDaten)
        ' Read as GetMerkmalDaten reads a row: fields closed by ";", the missing ones "0".
        For L = 2 To AnzMDaten
            K = InStr(C, DS, ";")
            If K Then
                TempMIni(MerkDatMNr, L) = Mid(DS, C, K - C)
                C = K + 1
            Else
                TempMIni(MerkDatMNr, L) = "0"
            End If
        Next L
        StringInMdaten()

    End Sub

    'Eingriffsgrenzen aus den Toleranzen und der EG-Voreinstellung (Prozent) berechnen
    Private Sub CmdEGBerechnen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdEGBerechnen.Click

        WertPruefen(TxtOT, 7)
        WertPruefen(TxtUT, 8)
        ' For example 0.1 and -0.1 at 70 % give 0.07 and -0.07.
        TxtOEG.Text = CStr(CDbl(TxtOT.Text) * AllgEGVoreinstellung / 100)
        TxtUEG.Text = CStr(CDbl(TxtUT.Text) * AllgEGVoreinstellung / 100)

    End Sub

    'Vorbereitungen zum Aufruf des Dialoges zur Suche des Teilebildes
    Private Sub CmdTBPfad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdTBPfad.Click

        OpenFileDialog1.FileName = TxtTBPfad.Text
        OpenFileDialog1.Filter = "JEPG(*.JPG,*.JEPG,*.JPE,*.JFIF)|*.JPG|alle Dateien|*.*"
        OpenFileDialog1.InitialDirectory = Teilebildpath
        ' On Cancel, FileName still holds the preset path, so the box keeps it.
        OpenFileDialog1.ShowDialog()
        TxtTBPfad.Text = OpenFileDialog1.FileName

    End Sub

    'Anzeige des Teilebildes im Dialogfeld
    Private Sub TxtTBPfad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTBPfad.TextChanged

        Try
            ' Empty, missing or non-image paths all clear the picture.
            PBoxTB.Image = System.Drawing.Image.FromFile(TxtTBPfad.Text)
        Catch ex As Exception
            PBoxTB.Image = Nothing
        End Try

    End Sub

    Private Sub RadioButtonTBja_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonTBja.CheckedChanged

        TeilebildFelder()

    End Sub

    Private Sub RadioButtonTBnein_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonTBnein.CheckedChanged

        TeilebildFelder()

    End Sub

    ' The chosen unit is shown beside every value field.
    Private Sub ComboBoxEinheit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEinheit.TextChanged

        For Each Lbl As Label In New Label() {LblDimension1, LblDimension2, LblDimension3, LblDimension4, LblDimension5, LblDimension6, LblDimension7, LblDimension8, LblDimension9}
            Lbl.Text = ComboBoxEinheit.Text
        Next Lbl

    End Sub

    Private Sub ComboBoxKanalwahl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxKanalwahl.SelectedIndexChanged

        FelderFreigeben()

    End Sub

    Private Sub RadioButtonStataktiv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonStataktiv.Click

        FelderFreigeben()

    End Sub

    Private Sub RadioButtonStatpassiv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonStatpassiv.Click

        FelderFreigeben()

    End Sub

    Private Sub RadioButtonattributivJa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonattributivJa.Click

        FelderFreigeben()

    End Sub

    Private Sub RadioButtonattributivNein_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonattributivNein.Click

        FelderFreigeben()

    End Sub

    ' A value that is not a number takes the value of the default record in that column, as
    ' FormAllgPPDaten's LostFocus handlers fall back to their defaults.
    Private Sub WertPruefen(ByVal Txt As TextBox, ByVal Spalte As Integer)

        If Not IsNumeric(Txt.Text) Then Txt.Text = CStr(Val(Split(CDefaultMerkmalDaten, ";")(Spalte - 2)))

    End Sub

    ' Warns when an upper value is not above its lower partner.
    Private Sub GrenzenPruefen(ByVal LblOben As Label, ByVal TxtOben As TextBox, ByVal LblUnten As Label, ByVal TxtUnten As TextBox)

        If IsNumeric(TxtOben.Text) And IsNumeric(TxtUnten.Text) Then
            If CDbl(TxtOben.Text) <= CDbl(TxtUnten.Text) Then
                CheckPlausibilitaet(LblOben.Text & " " & TxtOben.Text & " <= " & LblUnten.Text & " " & TxtUnten.Text)
            End If
        End If

    End Sub

    Private Sub TxtNennmass_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNennmass.LostFocus

        WertPruefen(TxtNennmass, 4)

    End Sub

    Private Sub TxtOffset_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOffset.LostFocus

        WertPruefen(TxtOffset, 28)

    End Sub

    Private Sub TxtOT_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOT.LostFocus

        WertPruefen(TxtOT, 7)
        GrenzenPruefen(LblOT, TxtOT, LblUT, TxtUT)

    End Sub

    Private Sub TxtUT_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUT.LostFocus

        WertPruefen(TxtUT, 8)
        GrenzenPruefen(LblOT, TxtOT, LblUT, TxtUT)

    End Sub

    Private Sub TxtOEG_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOEG.LostFocus

        WertPruefen(TxtOEG, 9)
        GrenzenPruefen(LblOEG, TxtOEG, LblUEG, TxtUEG)

    End Sub

    Private Sub TxtUEG_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUEG.LostFocus

        WertPruefen(TxtUEG, 10)
        GrenzenPruefen(LblOEG, TxtOEG, LblUEG, TxtUEG)

    End Sub

    Private Sub TxtWGOT_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWGOT.LostFocus

        WertPruefen(TxtWGOT, 11)
        GrenzenPruefen(LblWGOT, TxtWGOT, LblWGUT, TxtWGUT)

    End Sub

    Private Sub TxtWGUT_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtWGUT.LostFocus

        WertPruefen(TxtWGUT, 12)
        GrenzenPruefen(LblWGOT, TxtWGOT, LblWGUT, TxtWGUT)

    End Sub

    Private Sub TxtEGSR_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEGSR.LostFocus

        WertPruefen(TxtEGSR, 13)
        ' A standard deviation or range limit of zero or below can never be met.
        If CDbl(TxtEGSR.Text) <= 0 Then CheckPlausibilitaet(LblEGSR.Text & " " & TxtEGSR.Text & " <= 0")

    End Sub

End Class
