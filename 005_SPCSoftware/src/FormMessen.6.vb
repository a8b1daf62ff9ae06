' Shows the measurement form's charts and handles its measurement-entry commands. The shared value
' AnzeigeAuswahl selects the view: 1 individual values, 2 bar chart, 3 image, 4 histogram, 5
' control chart, 6 statistics. The buttons and double-clicks on the thumbnails PBox1 to PBox6 set
' it. The PBoxBig paint handler then calls the matching MKPic routine, and the mouse-move handler
' scans the matching hit-test array. Each chart reads its characteristic number from column 1 of
' grid row LastRowMerk. The sample commands delete ZWEinzel.Dat, reset the grid and reload data,
' while a timer moves caliper readings into the grid and two routines send request strings over
' MDIParent1.SerialPort1.
Partial Public Class FormMessen
    Inherits System.Windows.Forms.Form

#Region "Properties Local"
#End Region

#Region "Grafikdarstellung EW"
    'Mousebewegung über Grafik 
    Private Sub PBoxEW_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PBoxBig.MouseMove
        Dim Laenge As String = ""
        Dim XIx, YIx As Integer
        Dim XPos As Integer
        Dim mwNr As Int32
        Dim MerkmalNR As Int32

        ' With this setting, a failing statement, such as an out-of-range array index or an empty
        ' grid cell, is skipped and execution continues with the next one, so the info box just
        ' keeps its previous text.
        On Error Resume Next
        ' Makes the info box visible for every view, including the views whose buttons hid it.
        TxtInfoAktDaten.Visible = True
        ' Each view compares the mouse X with the stored left edge of every point or bar. No loop
        ' exits early, so where ranges overlap, the last matching entry sets the text. Example:
        ' with XPos 100 and DotDurchmesser 6, any X from 100 to 106 matches.
        Select Case AnzeigeAuswahl
            Case 1 'Einzelwertgrafik Formular
                mwNr = DataGridViewMW.Rows(LastRowMerk).Cells(1).Value
                ' EWIndex is scanned from 1 to AnzTeilungEW + 1, which is one entry per division
                ' plus one.
                For XIx = 1 To AnzTeilungEW + 1
                    With EWIndex(XIx)
                        If (e.X >= .XPos) And (e.X <= .XPos + DotDurchmesser) Then
                            ' The entry's own XIndex is passed on. The histogram and control chart
                            ' pass the loop position XIx instead.
                            XPos = .XIndex
                            TxtInfoAktDaten.Text = AnzeigeEWDaten(XPos, mwNr)
                        End If
                    End With
                Next XIx
            Case 2 ' Säulendiagramm
            Case 3 ' keine Grafik
            Case 4 ' Histogramm
                mwNr = DataGridViewMW.Rows(LastRowMerk).Cells(1).Value
                ' The histogram is always scanned over 101 entries, each one AbstandTeilungHis
                ' pixels wide.
                For XIx = 1 To 101
                    With HisIndex(XIx)
                        If (e.X >= .XPos) And (e.X <= .XPos + AbstandTeilungHis) Then
                            TxtInfoAktDaten.Text = AnzeigeHisDaten(XIx, mwNr)
                        End If
                    End With
                Next XIx
            Case 5 'Regelkarte
                mwNr = DataGridViewMW.Rows(LastRowMerk).Cells(1).Value
                For XIx = 1 To AnzTeilungSTP + 1
                    With STPIndex(XIx)
                        If (e.X >= .XPos) And (e.X <= .XPos + DotDurchmesser) Then
                            TxtInfoAktDaten.Text = AnzeigeRKDaten(XIx, mwNr)
                        End If
                    End With
                Next XIx

            Case 6 'Statistik
                mwNr = DataGridViewMW.Rows(LastRowMerk).Cells(1).Value
                ' The statistics view always has 11 entries, and the first argument to
                ' AnzeigeGesStatDaten is always 1.
                For XIx = 1 To 11
                    With GesStatIndex(XIx)
                        If (e.X >= .XPos) And (e.X <= .XPos + CInt(AbstandTeilungGesStat)) Then
                            ' An entry with XPos 0 would otherwise match any X from 0 to the bar
                            ' width, so entries without a position are skipped.
                            If .XPos > 0 Then
                                TxtInfoAktDaten.Text = AnzeigeGesStatDaten(1, .XIndex, GesStatStatus)
                            End If
                        End If
                    End With
                Next XIx
        End Select

    End Sub
    'Grafikdarstellung
    Private Sub PBoxEW_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PBoxBig.Paint
        ' The charts take their size from the clip rectangle, so a partial repaint passes the whole
        ' box, as in the other picture boxes below.
        e = New PaintEventArgs(e.Graphics, PBoxBig.ClientRectangle)
        ' Column 5 of the characteristic's MIni settings decides what is drawn. Type 1 draws the
        ' selected chart, and any other type (2 is treated as attributive in TimerMesswert_Tick)
        ' can only show the statistics view.
        If MIni(CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), 2) = 1 Then 'wenn von attributiv auf variabel umkonfiguriert, in Formular_Activated folgende Anweisung ausführen
            Select Case AnzeigeAuswahl
                Case 1 'Einzelwertgrafik Formular
                    Call MKPicEWFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), DataGridViewMW.Rows(LastRowMerk).Cells(3).Value, DataGridViewMW.Rows(LastRowMerk).Cells(4).Value, DataGridViewMW.Rows(LastRowMerk).Cells(5).Value, STPTabMaxZ)

                Case 2 'Säulendiagramm
                    ' A tag of 0 is what the sample commands set when they clear column 6, so in
                    ' that case 0 is passed instead of the empty cell value.
                    If DataGridViewMW.Rows(LastRowMerk).Cells(8).Tag = 0 Then
                        Call MKPicSaeuleFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), 0, DataGridViewMW.Rows(LastRowMerk).Cells(8).Tag)
                    Else
                        Call MKPicSaeuleFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), DataGridViewMW.Rows(LastRowMerk).Cells(6).Value, DataGridViewMW.Rows(LastRowMerk).Cells(8).Tag)
                    End If
                ' Nothing is painted for view 3, because CmdTB_Click and PBox6_DoubleClick load a
                ' file into PBoxBig.Image instead.
                Case 3 'Textdatei (nur für Tabellenkalkulation 
                Case 4 'Histogramm
                    Call MKPicHisFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)))
                Case 5 'Regelkarte
                    Call MKPicRKFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)))
                Case 6 'Statistik
                    Call MKPicGesStatFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), GesStatStatus)
            End Select
        Else
            ' For non-variable characteristics, every view except statistics leaves the box
            ' unpainted.
            Select Case AnzeigeAuswahl
                Case 6 'Statistik
                    Call MKPicGesStatFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), GesStatStatus)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Every view selector follows the same order. It sets AnzeigeAuswahl, leaves multi-view, calls
    ''' AktuMultianzeige, sets up the info box, and finally calls AktuPBox to redraw.
    ''' </summary>
    Private Sub CmdEWAnzeige_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEWAnzeige.Click
        AnzeigeAuswahl = 1
        Mulitanzeige = False
        AktuMultianzeige()
        TxtInfoAktDaten.Visible = False
        Call AktuPBox()
    End Sub

    Private Sub CmdRKAnzeige_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRKAnzeige.Click
        AnzeigeAuswahl = 5
        Mulitanzeige = False
        AktuMultianzeige()
        TxtInfoAktDaten.Visible = True
        ' Fills the info box for the characteristic's current sample, RK(nr).AktSTPNr, so data
        ' shows before the mouse moves.
        TxtInfoAktDaten.Text = AnzeigeRKDaten(RK(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value).AktSTPNr, DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)
        Call AktuPBox()
    End Sub

    Private Sub CmdHisAnzeige_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdHisAnzeige.Click
        AnzeigeAuswahl = 4
        Mulitanzeige = False
        AktuMultianzeige()
        TxtInfoAktDaten.Visible = True
        ' The histogram info starts at class 1.
        TxtInfoAktDaten.Text = AnzeigeHisDaten(1, DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)
        Call AktuPBox()
    End Sub
    Private Sub CmdTB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTB.Click
        AnzeigeAuswahl = 3
        Mulitanzeige = False
        AktuMultianzeige()
        Try
            ' The old image is disposed before a new one is loaded. Image.FromFile keeps the file
            ' open until the image is disposed. The path comes from MIni column 27, and any load
            ' error leaves the box empty.
            If PBoxBig.Image IsNot Nothing Then PBoxBig.Image.Dispose()
            PBoxBig.Image = System.Drawing.Image.FromFile(MIni(CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), 27))
        Catch ex As Exception
            PBoxBig.Image = Nothing 'wird dann auf Leerbild bereinigt
        End Try
        Call AktuPBox()
    End Sub

    Private Sub CmdGesStatistik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGesStatistik.Click
        AnzeigeAuswahl = 6
        Mulitanzeige = False
        AktuMultianzeige()
        ' The overall statistics are built before GesStatIndex(1).XIndex is read for the first
        ' info text.
        Call MkGesamtStatistik()
        TxtInfoAktDaten.Visible = True
        TxtInfoAktDaten.Text = AnzeigeGesStatDaten(1, GesStatIndex(1).XIndex, GesStatStatus)
        Call AktuPBox()
    End Sub

    Private Sub CmdSaeuleAnzeige_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSaeuleAnzeige.Click
        AnzeigeAuswahl = 2
        Mulitanzeige = False
        AktuMultianzeige()
        TxtInfoAktDaten.Visible = False
        Call AktuPBox()
    End Sub

    Private Sub CmdMultiAnzeige_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdMultiAnzeige.Click
        ' Toggles multi-view. PBox6 then gets the image of row LastRowMerk and PBoxBig the image
        ' of row AktRowMerk. Both loads share one Try, so a failure in either clears both boxes.
        Mulitanzeige = Not Mulitanzeige
        AktuMultianzeige()
        Try
            If PBox6.Image IsNot Nothing Then PBox6.Image.Dispose()
            PBox6.Image = System.Drawing.Image.FromFile(MIni(CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), 27))
            If PBoxBig.Image IsNot Nothing Then PBoxBig.Image.Dispose()
            PBoxBig.Image = System.Drawing.Image.FromFile(MIni(CInt(CSng(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value)), 27))
        Catch ex As Exception
            PBox6.Image = Nothing 'wird dann auf Leerbild bereinigt
            PBoxBig.Image = Nothing 'wird dann auf Leerbild bereinigt
        End Try
        Call AktuPBox()
    End Sub
    ''' <summary>
    ''' The thumbnail double-clicks mirror the buttons: PBox1 is view 1, PBox2 is 5, PBox3 is 4,
    ''' PBox4 is 6, PBox5 is 2 and PBox6 is 3.
    ''' </summary>
    Private Sub PBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBox1.DoubleClick
        AnzeigeAuswahl = 1
        Mulitanzeige = False
        AktuMultianzeige()
        TxtInfoAktDaten.Visible = False
        Call AktuPBox()
    End Sub
    Private Sub PBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PBox1.Paint
        ' Like PBoxBig, each thumbnail paints against its whole client rectangle and draws only
        ' for type-1 characteristics.
        e = New PaintEventArgs(e.Graphics, PBox1.ClientRectangle)
        If MIni(CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), 2) = 1 Then 'wenn von attributiv auf variabel umkonfiguriert, in Formular_Activated folgende Anweisung ausführen
            Call MKPicEWFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), DataGridViewMW.Rows(LastRowMerk).Cells(3).Value, DataGridViewMW.Rows(LastRowMerk).Cells(4).Value, DataGridViewMW.Rows(LastRowMerk).Cells(5).Value, STPTabMaxZ)
        End If
    End Sub

    Private Sub PBox2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBox2.DoubleClick
        AnzeigeAuswahl = 5
        Mulitanzeige = False
        AktuMultianzeige()
        TxtInfoAktDaten.Visible = True
        TxtInfoAktDaten.Text = AnzeigeRKDaten(RK(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value).AktSTPNr, DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)
        Call AktuPBox()
    End Sub

    Private Sub PBox2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PBox2.Paint
        e = New PaintEventArgs(e.Graphics, PBox2.ClientRectangle)
        If MIni(CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), 2) = 1 Then 'wenn von attributiv auf variabel umkonfiguriert, in Formular_Activated folgende Anweisung ausführen
            Call MKPicRKFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)))
        End If
    End Sub

    Private Sub PBox3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBox3.DoubleClick
        AnzeigeAuswahl = 4
        Mulitanzeige = False
        AktuMultianzeige()
        TxtInfoAktDaten.Visible = True
        TxtInfoAktDaten.Text = AnzeigeHisDaten(1, DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)
        Call AktuPBox()
    End Sub
    Private Sub PBox3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PBox3.Paint
        e = New PaintEventArgs(e.Graphics, PBox3.ClientRectangle)
        If MIni(CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), 2) = 1 Then 'wenn von attributiv auf variabel umkonfiguriert, in Formular_Activated folgende Anweisung ausführen
            Call MKPicHisFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)))
        End If
    End Sub

    Private Sub PBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBox4.Click
        ' Cycles GesStatStatus through 1, 2 and 3. For example, 1 becomes 2, then (2+1) Mod 3 = 0
        ' becomes 3, and (3+1) Mod 3 = 1 becomes 1 again. A start value of 0 becomes 1.
        GesStatStatus = ((GesStatStatus + 1) Mod 3)
        If GesStatStatus = 0 Then
            GesStatStatus = 3
        End If
        Call AktuPBox()
    End Sub
    Private Sub PBox4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBox4.DoubleClick
        AnzeigeAuswahl = 6
        Mulitanzeige = False
        AktuMultianzeige()
        Call MkGesamtStatistik()
        TxtInfoAktDaten.Visible = True
        TxtInfoAktDaten.Text = AnzeigeGesStatDaten(1, GesStatIndex(1).XIndex, GesStatStatus)
        Call AktuPBox()
    End Sub
    Private Sub PBox4_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PBox4.Paint
        e = New PaintEventArgs(e.Graphics, PBox4.ClientRectangle)
        ' The statistics thumbnail is drawn for every characteristic type, matching the Else
        ' branch in PBoxEW_Paint.
        Call MKPicGesStatFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), GesStatStatus)
    End Sub

    Private Sub PBox5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBox5.DoubleClick
        AnzeigeAuswahl = 2
        Mulitanzeige = False
        AktuMultianzeige()
        TxtInfoAktDaten.Visible = False
        Call AktuPBox()
    End Sub
    Private Sub PBox5_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PBox5.Paint
        e = New PaintEventArgs(e.Graphics, PBox5.ClientRectangle)
        If MIni(CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), 2) = 1 Then 'wenn von attributiv auf variabel umkonfiguriert, in Formular_Activated folgende Anweisung ausführen
            If DataGridViewMW.Rows(LastRowMerk).Cells(8).Tag = 0 Then
                Call MKPicSaeuleFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), 0, DataGridViewMW.Rows(LastRowMerk).Cells(8).Tag)
            Else
                Call MKPicSaeuleFormular(e, CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), DataGridViewMW.Rows(LastRowMerk).Cells(6).Value, DataGridViewMW.Rows(LastRowMerk).Cells(8).Tag)
            End If
        End If
    End Sub

    Private Sub PBox6_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBox6.DoubleClick
        AnzeigeAuswahl = 3
        Mulitanzeige = False
        AktuMultianzeige()
        Try
            ' Same image loading as CmdTB_Click.
            If PBoxBig.Image IsNot Nothing Then PBoxBig.Image.Dispose()
            PBoxBig.Image = System.Drawing.Image.FromFile(MIni(CInt(CSng(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)), 27))
        Catch ex As Exception
            PBoxBig.Image = Nothing 'wird dann auf Leerbild bereinigt
        End Try
        Call AktuPBox()
    End Sub
#End Region

#Region "Kommandos Messwertingabe"

    Private Sub CmdAktSTPdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAktSTPdelete.Click
        Dim Text1, Text2 As String
        Dim Antwort As MsgBoxResult, Rowi As Integer
        Dim TextAblage As MsgBoxStyle


        ' Stops the blinking of CmdNeueSTP and restores its color before asking for confirmation.
        TimerMessungBeendet.Enabled = False
        CmdNeueSTP.BackColor = System.Windows.Forms.Control.DefaultBackColor
        Text1 = Text16
        TextAblage = MsgBoxStyle.YesNo + MsgBoxStyle.Question
        Antwort = MsgBox(Text1, TextAblage)
        If Antwort = MsgBoxResult.Yes Then
            ' Only after Yes is the intermediate file of the project deleted and the current
            ' sample discarded.
            If My.Computer.FileSystem.FileExists(ProjektPath & "\" & aktProjektFileName & "\ZWEinzel.Dat") = True Then
                My.Computer.FileSystem.DeleteFile(ProjektPath & "\" & aktProjektFileName & "\ZWEinzel.Dat")
            End If
            ' Resets every grid row: empties value column 6, sets tag 0 (no value), makes the cell
            ' editable again and re-evaluates the row through CellTagAuswerten.
            For Rowi = 0 To DataGridViewMW.RowCount - 1
                DataGridViewMW.Rows(Rowi).Cells(6).Value = ""
                DataGridViewMW.Rows(Rowi).Cells(8).Tag = 0
                DataGridViewMW.Rows(Rowi).Cells(6).ReadOnly = False
                Call CellTagAuswerten(Rowi)
            Next Rowi
            LblBedienertext.Text = MIni(1, 23)
            ' Entry starts again at the first characteristic row.
            AktRowMerk = 0
            DataGridViewMW.Rows(AktRowMerk).Cells(6).Selected = True
            ' ReDim without Preserve drops the old contents and sizes the buffer to
            ' characteristics times samples. For example, 5 × 10 gives indexes 0 to 49.
            ReDim TempEinzelwerte(AllgAnzMerk * AllgAnzSTP - 1) 'Gesamtzahl von Einzelwerten reservieren
            ' Stored values and statistics are reloaded, and the overall statistics rebuilt,
            ' before the reference check and the redraw.
            Call EinzelwerteEinlesen()
            Call StatistikDatenEinlesen()
            Call MkGesamtStatistik()
            If CheckReferenz() = True Then
                FormRefHinweis.ShowDialog()
            End If
            Call AktuPBox()
            ' Me.Tag is cleared first, so an "Abbruch" value seen afterwards must have been set
            ' while the order/inspector dialog was open. In that case the form closes and the
            ' channel is not initialised.
            Me.Tag = Nothing 'Initialisieren des Tag des Messformulares
            FormEingabeAuftragPruefer.ShowDialog()
            If Me.Tag = "Abbruch" Then
                Me.Tag = Nothing 'Initialisieren des Tag des Messformulares
                Me.Close()
                Exit Sub
            End If
            ' Editing is re-enabled before the measuring channel of the first row is initialised.
            DataGridViewMW.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2 'alle Zellen editierbar
            Call InitialisiereKanal(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value)
            Call AktuPBox()
        End If

    End Sub

    Private Sub CmdNeueSTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNeueSTP.Click
        Dim Text1, Text2, Text3 As String
        Dim Antwort As MsgBoxResult, Rowi As Integer
        Dim TextAblage As MsgBoxStyle

        TimerMessungBeendet.Enabled = False
        CmdNeueSTP.BackColor = System.Windows.Forms.Control.DefaultBackColor
        ' Nothing happens unless MessungKomplett returns True. Otherwise the only effect is the
        ' stopped blinking.
        If MessungKomplett() = True Then   'Freigabe erfolgt, wenn alle Merkmale geprimpt sind
            ' The intermediate file is deleted before the prompt, so it is gone whichever answer
            ' is given.
            If My.Computer.FileSystem.FileExists(ProjektPath & "\" & aktProjektFileName & "\ZWEinzel.Dat") = True Then
                My.Computer.FileSystem.DeleteFile(ProjektPath & "\" & aktProjektFileName & "\ZWEinzel.Dat")
            End If
            ' If STPNIO returns True, a critical-style prompt with Text17 is used instead of the
            ' normal question.
            If STPNIO() = True Then
                Text1 = Text17
                TextAblage = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
                Antwort = MsgBox(Text1, TextAblage)
            Else
                Text1 = Text14
                TextAblage = MsgBoxStyle.YesNo + MsgBoxStyle.Question
                Antwort = MsgBox(Text1, TextAblage)
            End If
            ' Only Yes saves the individual values, the intermediate data and the statistics.
            ' After No the entries are dropped, but the grid is still reset below.
            If Antwort = MsgBoxResult.Yes Then
                Call EinzelwerteSpeichern()
                Call Messdatenablage() ' Schreibt die aktuellen Daten auf unterverzeichnis Tmp zur zwischenspeicherung
                Call StatistikDatenSpeichern()
            End If
            ' Same reset and reload sequence as CmdAktSTPdelete_Click.
            For Rowi = 0 To DataGridViewMW.RowCount - 1
                DataGridViewMW.Rows(Rowi).Cells(6).Value = ""
                DataGridViewMW.Rows(Rowi).Cells(8).Tag = 0
                DataGridViewMW.Rows(Rowi).Cells(6).ReadOnly = False
                Call CellTagAuswerten(Rowi)
            Next Rowi
            LblBedienertext.Text = MIni(1, 23)
            AktRowMerk = 0
            DataGridViewMW.Rows(AktRowMerk).Cells(6).Selected = True
            ReDim TempEinzelwerte(AllgAnzMerk * AllgAnzSTP - 1) 'Gesamtzahl von Einzelwerten reservieren
            Call EinzelwerteEinlesen()
            Call StatistikDatenEinlesen()
            Call MkGesamtStatistik()
            If CheckReferenz() = True Then
                FormRefHinweis.ShowDialog()
            End If
            Call AktuPBox()
            ' Unlike the delete command, no order dialog appears here and there is no redraw after
            ' the channel is initialised.
            DataGridViewMW.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2 'alle Zellen editierbar
            Call InitialisiereKanal(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value)
        End If

    End Sub

    Private Sub TimerMessungBeendet_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerMessungBeendet.Tick
        ' Each tick swaps the button between lime and the default color, so it blinks while the
        ' timer runs. The two sample commands stop it.
        If CmdNeueSTP.BackColor = Color.Lime Then
            CmdNeueSTP.BackColor = Control.DefaultBackColor
        Else
            CmdNeueSTP.BackColor = Color.Lime
        End If

    End Sub
#End Region

#Region "Timerroutine mit Auslesung der Schieblehre"
    Private Sub TimerMesswert_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerMesswert.Tick
        Dim WertString As String
        Dim reg As System.Text.RegularExpressions.Regex
        Dim DPos, MerkNr As Integer
        Dim IdentFehler As Boolean = False

        ' Polls a flag that signals a new caliper reading. The flag is cleared only when the
        ' reading is consumed or dropped.
        If SSDatenVorhanden = True Then
            MerkNr = DataGridViewMW.Rows(AktRowMerk).Cells(1).Value
            ' DPos is the channel number read from MIni column 22 of the current characteristic.
            DPos = Val(MIni(MerkNr, 22))
            ' If the characteristic is now type 2, the reading is dropped. A 0 is written to the
            ' cell unless the attributive entry form has focus.
            If CInt(MIni(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value, 2)) = 2 Then 'Schleife abbrechen, da in der Zwischenzeit von variabel auf attributives Merlkmal umkonfiguriert wurde
                SSDatenVorhanden = False
                If FormAttributivEingabe.ContainsFocus = False Then
                    MesswertInCell(0)
                End If
            Else
                ' The ident check only runs when DPos is within MaxAnzKanal and the channel has a
                ' non-empty ident string. AndAlso keeps the array from being indexed when DPos is
                ' too high.
                If DPos <= MaxAnzKanal AndAlso DiscriptorIdentStr(DPos).Length > 0 Then   'Wenn Identstring gefordert ist ca. 10 sek. einlesen des Messmittels auf diese Bedigung
                    ' InStr returns 0 when the ident string does not occur anywhere in the
                    ' received input.
                    If InStr(SSInputStr, DiscriptorIdentStr(DPos)) = 0 Then
                        IdentFehler = True
                    Else
                        IdentFehler = False
                    End If
                End If
                If CInt(MIni(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value, 2)) = 2 Then 'Schleife abbrechen, da in der Zwischenzeit von variabel auf attributives Merkmal umkonfiguriert wurde
                    SSDatenVorhanden = False
                ElseIf IdentFehler = False Then 'Ident o.k.
                    ToolStripStatusLabel3.BackColor = Color.Lime
                    ToolStripStatusLabel3.Text = ""
                    ' Only a matching ident, or a channel without one, writes SSInputWerte to the
                    ' current cell and consumes the reading.
                    Call MesswertInCell(SSInputWerte)
                    SSDatenVorhanden = False
                Else    'Ident nicht passend
                    ToolStripStatusLabel3.BackColor = Color.Red
                    ToolStripStatusLabel3.Text = "Error: " & SSInputStr
                End If
            End If

        End If

    End Sub

#End Region

#Region "Abfragerutine zum Ansteuern der Schieblehre per seriellem Signal"

    Private Sub StringAnCOM(ByVal SStr As String)
        Dim byteWertSend(1023) As Byte
        Dim Counter As Integer

        ' Nothing is sent for keyboard input or for the demo descriptor. LCase makes the file name
        ' match regardless of case.
        If (DiscriptorTastatur = True) Or _
            (LCase(Discriptorname) = "demomode.dcp") Then Exit Sub

        ' Each character is turned into a byte with Asc, which uses the current ANSI code page,
        ' and placed in a 1024-byte buffer.
        For Counter = 0 To SStr.Length - 1
            byteWertSend(Counter) = Asc(SStr.Chars(Counter))
        Next
        ' Only the first SStr.Length bytes of the buffer are written. A 50 ms pause follows each
        ' write.
        MDIParent1.SerialPort1.Write(byteWertSend, 0, SStr.Length)
        Sleep(50)

    End Sub
    Private Sub Messwertanfordern(ByVal MNr As Integer)
        Dim Idx As Integer
        Dim sendStr As String

        ' There are two ways to request a value. The DTR mode drops DTR and arms
        ' TimerDTRAnforderung for 150 ms. The other mode sends the channel's request string
        ' followed by a carriage return.
        If DiscriptorDTRDatenanforderung = True Then
            MDIParent1.SerialPort1.DtrEnable = False
            TimerDTRAnforderung.Interval = 150
            TimerDTRAnforderung.Enabled = True
        Else
            ' Channels 1 and 17 both send DiscriptorSendStr(1). For example, channel 17 sends
            ' DiscriptorSendStr(1) & vbCr.
            If (Val(MIni(MNr, 22)) = 1) Or (Val(MIni(MNr, 22)) = 17) Then  'nur am Anfang der Messung oder aber am Ende der Messung
                If DiscriptorSendStr(1).Length > 0 Then
                    sendStr = DiscriptorSendStr(1) & vbCr
                    Call StringAnCOM(sendStr)
                End If
            End If
            ' Channels 2 to 16 send their own string, so channel 5 sends DiscriptorSendStr(5) &
            ' vbCr. At most one index matches, and channel 0 or channels above 17 send nothing.
            For Idx = 2 To 16
                If Val(MIni(MNr, 22)) = Idx Then
                    If DiscriptorSendStr(Idx).Length > 0 Then
                        sendStr = DiscriptorSendStr(Idx) & vbCr
                        Call StringAnCOM(sendStr)
                    End If
                End If
            Next
        End If
    End Sub
#End Region

End Class
