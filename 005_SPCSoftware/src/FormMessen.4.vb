' Records measurements row by row in a grid: each incoming reading is adjusted, written into the
' current row, judged, stored and passed to statistics, and then the cursor moves on to the next
' row still to be measured. MesswertInCell carries that path and leaves a status code in the Tag
' of column 8, which CellTagAuswerten turns into a color and a text. State is shared through
' AktRowMerk, LastRowMerk, the TempEinzelwerte array indexed by grid row, and the form's own Tag,
' which is read after dialogs close. On first activation the form can throw away an earlier sample
' and reload its data, and SetUpDataGridView builds the nine columns that the other methods
' address by index.
Partial Public Class FormMessen
    Inherits System.Windows.Forms.Form


  ''' <summary>
  ''' Maps the status code in column 8's Tag to a background color and a text; a Tag matching none
  ''' of the cases leaves color and value as they were, and only the centering is applied.
  ''' </summary>
  Private Sub CellTagAuswerten(ByVal AktRow As Integer)

    DataGridViewMW.Rows(AktRow).Cells(8).Style.Alignment = DataGridViewContentAlignment.MiddleCenter

    Select Case DataGridViewMW.Rows(AktRow).Cells(8).Tag
      Case 0 ' Grau; Noch nicht Gemessen
        DataGridViewMW.Rows(AktRow).Cells(8).Style.BackColor = Color.WhiteSmoke
        DataGridViewMW.Rows(AktRow).Cells(8).Value = ""
      Case 1 ' Gruen; innerhalb Toleranz
        DataGridViewMW.Rows(AktRow).Cells(8).Style.BackColor = Color.GreenYellow
        DataGridViewMW.Rows(AktRow).Cells(8).Value = Text1 'Innerhalb Toleranz
      Case 3 'Rot
        DataGridViewMW.Rows(AktRow).Cells(8).Style.BackColor = Color.Red
        DataGridViewMW.Rows(AktRow).Cells(8).Value = Text2 'Ausserhalb Toleranz
      Case 4 'Violett
        DataGridViewMW.Rows(AktRow).Cells(8).Style.BackColor = Color.Violet
        DataGridViewMW.Rows(AktRow).Cells(8).Value = Text2 'Ausserhalb Toleranz
      Case 301 ' Bestanden
        ' Attribute results replace the number shown in column 6 with text taken from MIni, entry
        ' 24 for passed and entry 25 for failed.
        DataGridViewMW.Rows(AktRow).Cells(6).Value = MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 24)
        DataGridViewMW.Rows(AktRow).Cells(8).Style.BackColor = Color.GreenYellow
        DataGridViewMW.Rows(AktRow).Cells(8).Value = Text1 'Innerhalb Toleranz
      Case 302 ' Nicht Bestanden
        DataGridViewMW.Rows(AktRow).Cells(6).Value = MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 25)
        DataGridViewMW.Rows(AktRow).Cells(8).Style.BackColor = Color.Red
        DataGridViewMW.Rows(AktRow).Cells(8).Value = Text2 'Ausserhalb Toleranz
    End Select
  End Sub
  ''' <summary>
  ''' Handles one reading for the row at AktRowMerk from start to finish: adjusting, showing,
  ''' evaluating, storing, statistics, then advancing and preparing the next input.
  ''' </summary>
  Private Sub MesswertInCell(ByVal Wert As Single)
    Dim Merkm As Single
    Dim WertS As Single
    Dim ZahlRC As Integer


    ' Example: reading 2.0, MIni entry 28 holding "0.5", DiscriptorFaktor 2 gives (2.0 + 0.5) * 2
    ' = 5.0; Val yields 0 for text that is not numeric, so then no offset is added.
    Wert += Val(MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 28)) 'Will unkalibrierten Wert
    Wert = Wert * DiscriptorFaktor

    ' Runs after the adjustment but before anything is changed, so a reading that arrives once the
    ' run is complete has no effect.
    If MessungKomplett() = True Then Exit Sub 'Fertig; Messung ist durchlaufen

    ' The backup is taken before this row changes, so it holds the state from before the current
    ' reading.
    AktStatInBak() 'Statistik Daten inc. Grafik ins Backup kopieren.

    DataGridViewMW.ClearSelection()
    DataGridViewMW.Rows(AktRowMerk).Cells(8).Style.Alignment = DataGridViewContentAlignment.MiddleCenter 'OK; Ist Wert nicht vergessen

    TempEinzelwerte(AktRowMerk).Datum = Date.Now
    If AktRowMerk <= DataGridViewMW.RowCount - 1 Then 'OK; Ist Wert nicht vergessen

      ' MIni entry 2 equal to 1 selects the numeric path; any other value opens the attribute
      ' dialog.
      If CInt(MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 2)) = 1 Then 'AttributOK
        If LCase(Discriptorname) = "demomode.dcp" AndAlso MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 6) = 2 Then
          Wert = Math.Abs(Wert)
        End If
        TempEinzelwerte(AktRowMerk).attributiv = False 'Kennzeichen für variable Merkmale
        If LCase(Discriptorname) = "demomode.dcp" Then
          ' In demo mode the reading counts as a deviation: it is shown added to the nominal value
          ' in column 3 and evaluated unchanged.
          DataGridViewMW.Rows(AktRowMerk).Cells(6).Value = Format(DataGridViewMW.Rows(AktRowMerk).Cells(3).Value + Wert, FStr) 'Demo
          MerkmalAuswerten(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), Wert)
        Else
          DataGridViewMW.Rows(AktRowMerk).Cells(6).Value = Format(Wert, FStr) 'OK; Ist Wert nicht vergessen
          Merkm = DataGridViewMW.Rows(AktRowMerk).Cells(3).Value
          ' Example: nominal 10.00, reading 10.037, AllgAnzNachkomma 2 gives a deviation of 0.04
          ' for the evaluation.
          WertS = Math.Round(Wert - Merkm, AllgAnzNachkomma)
          MerkmalAuswerten(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), WertS)
        End If
        ' Read back from the formatted cell text, so the stored value carries the rounding applied
        ' by FStr.
        TempEinzelwerte(AktRowMerk).IstWert = CSng(DataGridViewMW.Rows(AktRowMerk).Cells(6).Value)

        ' If none of the three flags is set, the Tag keeps whatever value it had before.
        If MerkIO = True Then
          DataGridViewMW.Rows(AktRowMerk).Cells(8).Tag = 1 'GruenBGColor
        ElseIf MerkAuschuss = True Then
          DataGridViewMW.Rows(AktRowMerk).Cells(8).Tag = 3
        ElseIf MerkNacharbeit = True Then
          DataGridViewMW.Rows(AktRowMerk).Cells(8).Tag = 4
        End If
      Else ' Attribute
        TempEinzelwerte(AktRowMerk).attributiv = True

        ' The characteristic number is handed to the dialog through its Tag; once the dialog
        ' closes, the form's own Tag equal to 1 means passed.
        FormAttributivEingabe.Tag = DataGridViewMW.Rows(AktRowMerk).Cells(1).Value
        FormAttributivEingabe.ShowDialog()
        MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 6) = CStr(2) 'cmiAttributiv.In .INI für Prüfer die aktuelle Eingabe speichern
        MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 8) = 0 'cmiIOKleiner .In .INI für Prüfer die aktuelle Eingabe speichern
        MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 18) = 1 'cmiAttributWertObererPruefBereich .In .INI für Prüfer die aktuelle Eingabe speichern

        If Me.Tag = 1 Then 'AttributOK
          TempEinzelwerte(AktRowMerk).AttributOK = True
          TempEinzelwerte(AktRowMerk).IstWert = CSng(Val(MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 4))) 'OK; Ist Wert nicht vergessen
          DataGridViewMW.Rows(AktRowMerk).Cells(8).Tag = 301 'Bestanden
        Else
          TempEinzelwerte(AktRowMerk).AttributOK = False
          ' Example: entry 4 = 5 and entry 7 = 2 give 5 + 2 * 1.1 = 7.2.
          TempEinzelwerte(AktRowMerk).IstWert = CSng(Val(MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 4)) + Val(MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 7)) * 1.1) 'Nicht Bestanden Sicherheitshalber Toleranz überschreiten. OK; Ist Wert nicht vergessen
          DataGridViewMW.Rows(AktRowMerk).Cells(8).Tag = 302 'Nicht Bestanden
        End If
      End If
      ' The status is copied into the record before CellTagAuswerten redraws the cell, and
      ' ErweitereEinzelwerte receives the characteristic number, column 0 as Long and the record's
      ' fields.
      TempEinzelwerte(AktRowMerk).Tag = CInt(DataGridViewMW.Rows(AktRowMerk).Cells(8).Tag)
      TempEinzelwerte(AktRowMerk).Auftrag = LastAuftrag
      TempEinzelwerte(AktRowMerk).Pruefername = LastPruefername
      CellTagAuswerten(AktRowMerk)
      ErweitereEinzelwerte(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), CLng(DataGridViewMW.Rows(AktRowMerk).Cells(0).Value), TempEinzelwerte(AktRowMerk).attributiv, TempEinzelwerte(AktRowMerk).IstWert, TempEinzelwerte(AktRowMerk).AttributOK, TempEinzelwerte(AktRowMerk).Tag)
      LastRowMerk = AktRowMerk
      ' Once filled, column 6 is locked so the recorded value cannot be overwritten by typing.
      DataGridViewMW.Rows(AktRowMerk).Cells(6).ReadOnly = True
      ' In demo mode only attribute rows reach Statistikberechnen here; attribute results are
      ' passed as 0 for passed and 100 for failed.
      If LCase(Discriptorname) = "demomode.dcp" Then
        If TempEinzelwerte(AktRowMerk).attributiv = True Then
          If TempEinzelwerte(AktRowMerk).AttributOK Then
            Statistikberechnen(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), TempEinzelwerte(AktRowMerk).attributiv, 0, TempEinzelwerte(AktRowMerk).Tag)
          Else
            Statistikberechnen(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), TempEinzelwerte(AktRowMerk).attributiv, 100, TempEinzelwerte(AktRowMerk).Tag)
          End If
        End If
      Else
        ' Exceptions from the statistics are swallowed, so the updates and the advance that follow
        ' still run.
        Try
          If TempEinzelwerte(AktRowMerk).attributiv = True Then
            If TempEinzelwerte(AktRowMerk).AttributOK Then
              Statistikberechnen(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), TempEinzelwerte(AktRowMerk).attributiv, 0, TempEinzelwerte(AktRowMerk).Tag)
            Else
              Statistikberechnen(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), TempEinzelwerte(AktRowMerk).attributiv, 100, TempEinzelwerte(AktRowMerk).Tag)
            End If
          Else
            ' The deviation is recomputed from the unrounded reading, not from the formatted cell
            ' text.
            Statistikberechnen(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), TempEinzelwerte(AktRowMerk).attributiv, CSng(Math.Round(Wert - DataGridViewMW.Rows(AktRowMerk).Cells(3).Value, AllgAnzNachkomma)), TempEinzelwerte(AktRowMerk).Tag)
          End If
        Catch ex As Exception
        End Try
      End If
      MkGesamtStatistik()
      AktuPBox() 'OK; Ist Wert nicht vergessen
      AktuTxtInfoAktDaten()
      ' After the last row, SucheNichtgemessenesMerkmal chooses the row; a result of RowCount or
      ' more skips the block below.
      AktRowMerk += 1
      If AktRowMerk >= DataGridViewMW.RowCount Then AktRowMerk = SucheNichtgemessenesMerkmal()
      If AktRowMerk < DataGridViewMW.RowCount Then
        LblBedienertext.Text = MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 23)
        ' In multi-display mode the image of the row just measured goes to PBox6; otherwise the
        ' next row's image may go to PBoxBig. The old image is disposed before it is replaced, and
        ' a failed load empties the box.
        If Mulitanzeige Then
          Try
            If PBox6.Image IsNot Nothing Then PBox6.Image.Dispose()
            PBox6.Image = Image.FromFile(MIni(CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), 27))
          Catch ex As Exception
            PBox6.Image = Nothing
          End Try
        Else
          If (3 And CInt(Val(MIni(CInt(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value), 21)) = 1)) Then
            Try
              If PBoxBig.Image IsNot Nothing Then PBoxBig.Image.Dispose()
              PBoxBig.Image = Image.FromFile(MIni(CInt(CSng(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value)), 27))
            Catch ex As Exception
              PBoxBig.Image = Nothing
            End Try
          End If
        End If
        DataGridViewMW.Rows(AktRowMerk).Cells(6).Selected = True
      End If
    End If

    ' When the run is complete the finishing timer is started and the grid is closed to keyboard
    ' editing; the early exit also skips the counter decrement and re-enabling CmdNMinusEins.
    If MessungKomplett() = True Then
      TimerMessungBeendet.Enabled = True
      DataGridViewMW.EditMode = DataGridViewEditMode.EditProgrammatically
      ZahlRC = DataGridViewMW.RowCount
      Exit Sub 'Fertig, Messung ist durchlaufen
    Else
      InitialisiereKanal((DataGridViewMW.Rows(AktRowMerk).Cells(1).Value)) 'Daten im Eingabefeld zurücksetzen; wenn Variableneingabe
      DataGridViewMW.Select()
    End If
    ' The counter drops by one each time the row now current holds characteristic number 1.
    If DataGridViewMW.Rows(AktRowMerk).Cells(1).Value = 1 Then AllgRefAnzStueck -= 1 'AllgRefAnzStueck wird hier automatisch heruntergezählt 
    CmdNMinusEins.Enabled = True
  End Sub
  ''' <summary>
  ''' Runs on every activation, but the dialog sequence runs only the first time because of the
  ''' flag; LastRowMerk and the picture boxes are reset or refreshed on each activation.
  ''' </summary>
  Private Sub FormMessen_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    Dim Antwort As Microsoft.VisualBasic.MsgBoxResult
    Dim Rw As Integer

    LastRowMerk = 0
    If ZumErstenMalFormMessen Then
      ZumErstenMalFormMessen = False
      ' An earlier sample exists: declining to continue clears the grid whatever the answer to the
      ' second question, and that second answer only decides whether ZWEinzel.Dat is deleted
      ' first.
      If AlteStichprobe = True Then
        Antwort = MsgBox(Text3 + vbCrLf + Text4 + LastAuftrag + vbCrLf + Text5 + LastPruefername + vbCrLf + Text6, vbYesNo + vbQuestion)
        If Antwort = vbNo Then
          Antwort = MsgBox(Text7, vbYesNo + vbQuestion)
          If Antwort = vbYes Then
            If My.Computer.FileSystem.FileExists(ProjektPath + "\" + aktProjektFileName + "\ZWEinzel.Dat") = True Then
              My.Computer.FileSystem.DeleteFile(ProjektPath + "\" + aktProjektFileName + "\ZWEinzel.Dat")
            End If
          End If
          For Rw = 0 To DataGridViewMW.RowCount - 1
            DataGridViewMW.Rows(Rw).Cells(6).Value = "" 'Ist 'Messwert gelöscht
            DataGridViewMW.Rows(Rw).Cells(8).Tag = 0
            CellTagAuswerten(Rw)
          Next
          LblBedienertext.Text = MIni(CInt(1), 23)
          AktRowMerk = 0
          DataGridViewMW.Rows(AktRowMerk).Cells(6).Selected = True
          ' One record per row, matching the grid's row count except when that product is below 2.
          ReDim TempEinzelwerte((AllgAnzMerk * AllgAnzSTP) - 1)
          EinzelwerteEinlesen()
          StatistikDatenEinlesen()
          MkGesamtStatistik()
          AktuPBox()

          ' Cleared before the dialog so that an old value cannot trigger the close check below.
          Me.Tag = Nothing
          FormEingabeAuftragPruefer.ShowDialog()
          If Me.Tag = "Abbruch" Then
            Me.Tag = Nothing
            Me.Close()
          End If
        End If
      Else
        Me.Tag = Nothing
        FormEingabeAuftragPruefer.ShowDialog()
        If Me.Tag = "Abbruch" Then
          Me.Tag = Nothing
          Me.Close()
        End If
      End If
      Me.Select()
      CmdStart.Select()
    End If

    AktuPBox()

  End Sub
  
  Private Sub FormMessen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
  End Sub
  ''' <summary>
  ''' F3 released on the form starts the measurement.
  ''' </summary>
  Private Sub FormMessen_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
    If e.KeyCode = Keys.F3 Then
      F3StartMessen()
    End If
  End Sub
  
  ''' <summary>
  ''' Stops the reading timer when focus leaves the form.
  ''' </summary>
  Private Sub FormMessen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
    TimerMesswert.Enabled = False
  End Sub
  ''' <summary>
  ''' Builds the nine-column grid that the other methods address by index, one row per
  ''' characteristic and sample: 3 characteristics times 5 samples gives 15 rows, and a product
  ''' below 2 still gives 2 rows.
  ''' </summary>
  Private Sub SetUpDataGridView()
    With DataGridViewMW
      .ColumnCount = 9
      With .DefaultCellStyle
        .Alignment = DataGridViewContentAlignment.MiddleRight
        .SelectionBackColor = Color.Yellow
        .SelectionForeColor = Color.Black
      End With
      ' No extra blank input row, so RowCount stays equal to the number of data rows that
      ' TempEinzelwerte indexes.
      .AllowUserToAddRows = False
      If (AllgAnzMerk * AllgAnzSTP) < 2 Then
        .RowCount = 2
      Else
        .RowCount = (AllgAnzMerk * AllgAnzSTP)
      End If
      ' Operators type readings directly into cells; MesswertInCell switches this to
      ' programmatic-only once the run is complete.
      .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
      .Name = "dataGridViewMW"
      .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
      .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
      .CellBorderStyle = DataGridViewCellBorderStyle.Single
      .GridColor = SystemColors.ActiveBorder
      .RowHeadersVisible = False

      .Columns(0).Name = Text51
      .Columns(0).Width = 70
      .Columns(1).Name = Text52
      .Columns(1).Width = 40
      .Columns(2).Name = Text53
      .Columns(2).Width = 250
      .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
      .Columns(3).Name = Text54
      .Columns(3).Width = 100
      .Columns(4).Name = Text55
      .Columns(4).Width = 100
      .Columns(5).Name = Text56
      .Columns(5).Width = 100
      .Columns(6).Name = Text57
      .Columns(6).Width = 100
      .Columns(7).Name = Text58
      .Columns(7).Width = 100
      .Columns(8).Name = Text59
      .Columns(8).Width = 100
      ' Single-cell selection, so selecting column 6 of a row marks exactly one input cell.
      .SelectionMode = DataGridViewSelectionMode.CellSelect
      .MultiSelect = False
      .Dock = DockStyle.Fill
      DataGridViewMW.ClearSelection()
      DataGridViewMW.Enabled = True
    End With
  End Sub

End Class
