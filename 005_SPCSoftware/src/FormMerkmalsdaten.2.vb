' Localizes the captions of the characteristic-data form and copies its current inputs into the
' shared TempMIni table, in the row selected by MerkDatMNr. Sprache_anpassen pulls every caption
' from the language object by text number. MdatenInString encodes each control as a string in a
' fixed column, so that column layout must match whatever later reads TempMIni.
' CheckPlausibilitaet gives the form one way to show a warning message.
Imports SPC_Software.SPC_Module_Data
Imports SPC_Software.Modul_Auswertung
Imports SPC_Software.Module_SPC_Multi
Imports SPC_Software.Modul_Global_Variablen
Imports SPC_Software.Modul_Sprache

Partial Public Class FormMerkmalsdaten
    Inherits System.Windows.Forms.Form

    Private Sub Sprache_anpassen()
        ' The language object is held as Object, so loadtext is resolved by late binding at run
        ' time and returns the text for the given number.
        Dim Temp As Object = lngDLL
        Me.Text = Temp.loadtext(900)

        ' Buttons
        Me.CmdVorlageNehmen.Text = Temp.loadtext(901)
        Me.CmdVorlageSpeichern.Text = Temp.loadtext(902)
        Me.CmdUebernahme.Text = Temp.loadtext(903)
        Me.CmdEnd.Text = Temp.loadtext(904)

        Me.LblMerkNr.Text = Temp.loadtext(910)

        Me.GroupBoxAllgemMerkDaten.Text = Temp.loadtext(911)
        Me.LblBenennung.Text = Temp.loadtext(912)
        Me.LblNennmass.Text = Temp.loadtext(913)
        Me.LblOT.Text = Temp.loadtext(914)
        Me.LblUT.Text = Temp.loadtext(915)
        Me.LblWGOT.Text = Temp.loadtext(916)
        Me.LblWGUT.Text = Temp.loadtext(917)
        Me.LblEinheit.Text = Temp.loadtext(918)
        Me.LblTollage.Text = Temp.loadtext(919)
        Me.LblTolAuswertung.Text = Temp.loadtext(920)
        Me.CheckBoxWGAuswerten.Text = Temp.loadtext(921)

        Me.GroupBoxTB.Text = Temp.loadtext(922)
        Me.RadioButtonTBja.Text = Temp.loadtext(923)
        Me.RadioButtonTBnein.Text = Temp.loadtext(924)

        Me.GroupBoxBedienerText.Text = Temp.loadtext(927)

        Me.GroupBoxAttributiv.Text = Temp.loadtext(928)
        ' Texts 923 and 924 are reused as the yes/no captions, here and for the GroupBoxTB and
        ' GroupBoxMW radio pairs.
        Me.RadioButtonattributivJa.Text = Temp.loadtext(923)
        Me.RadioButtonattributivNein.Text = Temp.loadtext(924)

        Me.LblIO.Text = Temp.loadtext(925)
        Me.LblNIO.Text = Temp.loadtext(926)

        Me.GroupBoxDarstellung.Text = Temp.loadtext(929)

        Me.GroupBoxSUrsprung.Text = Temp.loadtext(930)
        Me.RadioButtonSUrOben.Text = Temp.loadtext(931)
        Me.RadioButtonSUrMitte.Text = Temp.loadtext(932)
        Me.RadioButtonSUrUnten.Text = Temp.loadtext(933)

        Me.GroupBoxKanalwahl.Text = Temp.loadtext(934)

        Me.GroupBoxStatistik.Text = Temp.loadtext(935)
        Me.RadioButtonStataktiv.Text = Temp.loadtext(936)
        Me.RadioButtonStatpassiv.Text = Temp.loadtext(937)
        Me.GroupBoxStatistikDaten.Text = Temp.loadtext(938)
        Me.CmdEGBerechnen.Text = Temp.loadtext(939)
        Me.LblOEG.Text = Temp.loadtext(940)
        Me.LblUEG.Text = Temp.loadtext(941)
        Me.LblEGSR.Text = Temp.loadtext(942)

        Me.LblHisKl.Text = Temp.loadtext(943)
        Me.LblStpAnz.Text = Temp.loadtext(944)

        Me.GroupBoxRKTyp.Text = Temp.loadtext(945)
        Me.RadioButtonRKTypS.Text = Temp.loadtext(946)
        Me.RadioButtonRKTypR.Text = Temp.loadtext(947)

        Me.GroupBoxMW.Text = Temp.loadtext(948)
        Me.RadioButtonMWGlJa.Text = Temp.loadtext(923)
        Me.RadioButtonMWGlNein.Text = Temp.loadtext(924)

        ' Text1 to Text8 are form fields rather than controls, filled with texts 950 to 957 so
        ' other code of the form can use them.
        Me.Text1 = Temp.loadtext(950)
        Me.Text2 = Temp.loadtext(951)
        Me.Text3 = Temp.loadtext(952)
        Me.Text4 = Temp.loadtext(953)
        Me.Text5 = Temp.loadtext(954)
        Me.Text6 = Temp.loadtext(955)
        Me.Text7 = Temp.loadtext(956)
        Me.Text8 = Temp.loadtext(957)

        Temp = Nothing
    End Sub

    ''' <summary>
    ''' Only shows Str in a message box with an exclamation icon; no check of any value happens
    ''' here.
    ''' </summary>
    Private Sub CheckPlausibilitaet(ByVal Str As String)
        Dim i As MsgBoxStyle
        i = MsgBoxStyle.Exclamation
        MsgBox(Str, i)
    End Sub

    ''' <summary>
    ''' Fills columns 2 to 28 of the TempMIni row MerkDatMNr from the form's controls.
    ''' </summary>
    Private Sub MdatenInString()
        Try
            '### Einstellunger speichern
            TempMIni(MerkDatMNr, 2) = CStr(IIf(RadioButtonattributivNein.Checked = True, "1", "2"))

            TempMIni(MerkDatMNr, 3) = Me.TxtBenennung.Text
            ' Str converts the text to a number and back, using a period as decimal separator and
            ' a leading space for non-negative values, so "5" becomes " 5". Text that cannot be
            ' converted throws, and the empty Catch then leaves this column and every later one
            ' unchanged.
            TempMIni(MerkDatMNr, 4) = Str(Me.TxtNennmass.Text)
            ' Combo indexes are stored one-based, so a combo with no selection (index -1) is
            ' stored as "0".
            TempMIni(MerkDatMNr, 5) = CStr(Me.ComboBoxEinheit.SelectedIndex + 1)

            TempMIni(MerkDatMNr, 6) = CStr(Me.ComboBoxTolLage.SelectedIndex + 1)

            TempMIni(MerkDatMNr, 7) = Str(Me.TxtOT.Text)
            TempMIni(MerkDatMNr, 8) = Str(Me.TxtUT.Text)
            TempMIni(MerkDatMNr, 9) = Str(Me.TxtOEG.Text)
            TempMIni(MerkDatMNr, 10) = Str(Me.TxtUEG.Text)
            TempMIni(MerkDatMNr, 11) = Str(Me.TxtWGOT.Text)
            TempMIni(MerkDatMNr, 12) = Str(Me.TxtWGUT.Text)
            TempMIni(MerkDatMNr, 13) = Str(Me.TxtEGSR.Text)

            TempMIni(MerkDatMNr, 14) = CStr(Me.ComboBoxTollBewertung.SelectedIndex + 1)

            TempMIni(MerkDatMNr, 15) = CStr(IIf(RadioButtonStataktiv.Checked = True, "1", "2"))
            TempMIni(MerkDatMNr, 16) = CStr(IIf(CheckBoxWGAuswerten.Checked = True, "1", "2"))

            ' If none of the three origin buttons is checked, column 17 keeps its previous value.
            If RadioButtonSUrOben.Checked = True Then : TempMIni(MerkDatMNr, 17) = "1"
            ElseIf RadioButtonSUrMitte.Checked = True Then : TempMIni(MerkDatMNr, 17) = "2"
            ElseIf RadioButtonSUrUnten.Checked = True Then : TempMIni(MerkDatMNr, 17) = "3"
            End If

            ' The NumericUpDown value is a Decimal, so CStr formats it with the current culture,
            ' unlike the Str columns.
            TempMIni(MerkDatMNr, 18) = CStr(Me.NumericUpDownHistogrammKl.Value)

            TempMIni(MerkDatMNr, 19) = CStr(IIf(RadioButtonRKTypS.Checked = True, "1", "2"))
            TempMIni(MerkDatMNr, 20) = CStr(IIf(RadioButtonMWGlJa.Checked = True, "1", "2"))
            TempMIni(MerkDatMNr, 21) = CStr(IIf(RadioButtonTBja.Checked = True, "1", "2"))

            TempMIni(MerkDatMNr, 22) = CStr(Me.ComboBoxKanalwahl.SelectedIndex + 1)

            TempMIni(MerkDatMNr, 23) = Me.TxtBediener.Text
            TempMIni(MerkDatMNr, 24) = Me.TxtIO.Text
            TempMIni(MerkDatMNr, 25) = Me.TxtNIO.Text

            ' Column 26 takes the global AllgAnzSTP rather than a value from a control.
            TempMIni(MerkDatMNr, 26) = CStr(AllgAnzSTP)
            TempMIni(MerkDatMNr, 27) = Me.TxtTBPfad.Text

            TempMIni(MerkDatMNr, 28) = Str(Me.TxtOffset.Text)
        Catch ex As Exception

        End Try
    End Sub

End Class
