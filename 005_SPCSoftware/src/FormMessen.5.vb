' Runs a measurement entry screen. On load it fills a grid with one row per STP and Merkmal from
' the per-Merkmal settings in MIni, reads the stored single values and statistics, and rebuilds
' the statistics after dropping the newest AllgAnzSTP columns. Values entered in grid column 6
' reach MesswertInCell through CellEndEdit and CellClick, and CmdNMinusEins clears the last row
' and rolls the statistics back. The chosen view is kept in AnzeigeAuswahl and Mulitanzeige and
' redrawn through AktuPBox. On closing, CmdEnd either saves a complete run with its statistics or
' parks a partial run in the intermediate store.
Imports Microsoft.Win32
Imports System.Windows
Imports System.Threading

Partial Public Class FormMessen
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' The order of steps matters here. SetUpDataGridView must create the rows before they are
    ''' filled. The statistics are read before they are trimmed and rebuilt, and only then are the
    ''' intermediate values and older measurements merged in.
    ''' </summary>
    Private Sub FormMessen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim AntwortMsgBox As MsgBoxResult
        Dim STPEingabe As Integer
        Dim MerkEingabe As Integer
        Dim RowIndexMW As Integer
        Dim r As Integer
        Dim STPs As Integer
        Dim MerkmalNr As Integer
        Dim STP As Integer
        Dim FontRot As New Font("Sans Serif", 8, FontStyle.Bold)                ' schriftart
        Dim FontRotIta As New Font("Sans Serif", 10, FontStyle.Bold)            ' schriftart
        Dim FontRotL As New Font("Sans Serif", 12, FontStyle.Bold)            ' schriftart

        Spracheanpassen()                                                          ' SPRACHE anpassen


        ' The seven display buttons get an 8 pt font for ES, 10 pt for IT and 12 pt for every
        ' other language; all three fonts are bold.
        Select Case NationKenn
            Case "ES"
                CmdEWAnzeige.Font = FontRot
                CmdGesStatistik.Font = FontRot
                CmdHisAnzeige.Font = FontRot
                CmdMultiAnzeige.Font = FontRot
                CmdRKAnzeige.Font = FontRot
                CmdSaeuleAnzeige.Font = FontRot
                CmdTB.Font = FontRot

            Case "IT"
                CmdEWAnzeige.Font = FontRotIta
                CmdGesStatistik.Font = FontRotIta
                CmdHisAnzeige.Font = FontRotIta
                CmdMultiAnzeige.Font = FontRotIta
                CmdRKAnzeige.Font = FontRotIta
                CmdSaeuleAnzeige.Font = FontRotIta
                CmdTB.Font = FontRotIta

            Case Else
                CmdEWAnzeige.Font = FontRotL
                CmdGesStatistik.Font = FontRotL
                CmdHisAnzeige.Font = FontRotL
                CmdMultiAnzeige.Font = FontRotL
                CmdRKAnzeige.Font = FontRotL
                CmdSaeuleAnzeige.Font = FontRotL
                CmdTB.Font = FontRotL
        End Select

        ' Flag löschen ob seriel gelesen wurde
        SSDatenVorhanden = False                                                    ' keine xSSDaten vorhanden

        ' Aktivieren des Timers zur Messwertaktuellisierung 
        If LCase(Discriptorname) <> "demomode.dcp" Then
            ' The measured-value timer starts only when the descriptor is not the demo file,
            ' compared without regard to case through LCase.
            TimerMesswert.Enabled = True
        Else

            ' In demo mode the timer stays off, and the operator gets a two-line information box
            ' instead.
            AntwortMsgBox = MsgBox(Text10 + vbCrLf + Text11, MsgBoxStyle.Information)

        End If
        ToolStripStatusLabel3.BackColor = Drawing.Color.Lime

        ' One slot per Merkmal and STP: with 4 Merkmale and 5 STPs the array gets indices 0 to 19.
        ReDim TempEinzelwerte(AllgAnzMerk * AllgAnzSTP - 1)
        ' Übertragen der allg Daten aus der INI-Datei
        Text = Kopfdatenaktuallisieren()

        ' Row 0 is the current row until the empty-cell scan further down moves it.
        AktRowMerk = 0

        ToolStripStatusLabel1.Text = Now


        ' FStr is the number format used throughout the grid. With 2 decimals, 3.14159 shows as
        ' 3.14; any count above 4 keeps one fixed place and up to three more, so 2.5 shows as 2.5.
        Select Case AllgAnzNachkomma                                                ' Anzahl der Nachkommastellen
            Case 0
                FStr = "###0"
            Case 1
                FStr = "###0.0"
            Case 2
                FStr = "###0.00"
            Case 3
                FStr = "###0.000"
            Case 4
                FStr = "###0.0000"
            Case Else
                FStr = "###0.0###"
        End Select

        Call SetUpDataGridView()

        If AllgMerkWechsel = True Then

            For STPEingabe = 1 To AllgAnzSTP
                For MerkEingabe = 1 To AllgAnzMerk

                    ' Rows are grouped by STP, each block holding every Merkmal: with 3 Merkmale,
                    ' STP 2 Merkmal 3 lands at row (2-1)*3+(3-1) = 5.
                    RowIndexMW = (STPEingabe - 1) * AllgAnzMerk + (MerkEingabe - 1)
                    ' Vorbelegung
                    DataGridViewMW.Rows(RowIndexMW).Cells(0).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(1).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(2).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(3).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(4).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(5).ReadOnly = True
                    ' The value cell can be edited when the descriptor allows keyboard entry or
                    ' setting 22 of the Merkmal is 18. CellClick and CellEndEdit test the same
                    ' setting before taking input.
                    If DiscriptorTastatur = True Or Val(MIni(MerkEingabe, 22)) = 18 Then
                        DataGridViewMW.Rows(RowIndexMW).Cells(6).ReadOnly = False
                    Else
                        DataGridViewMW.Rows(RowIndexMW).Cells(6).ReadOnly = True
                    End If
                    DataGridViewMW.Rows(RowIndexMW).Cells(7).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(8).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(0).Value = STPEingabe
                    DataGridViewMW.Rows(RowIndexMW).Cells(1).Value = MerkEingabe
                    DataGridViewMW.Rows(RowIndexMW).Cells(2).Value = MIni(MerkEingabe, 3)
                    ' Only Merkmale whose setting 2 is 1 show numbers. Column 3 gets setting 4,
                    ' and columns 4 and 5 get setting 4 plus the offsets in settings 7 and 8; for
                    ' example, 10 with -0.05 gives 9.95 at two decimals. All other Merkmale show
                    ' dashes.
                    If MIni(MerkEingabe, 2) = 1 Then
                        DataGridViewMW.Rows(RowIndexMW).Cells(3).Value = Format(Val(MIni(MerkEingabe, 4)), FStr)
                        DataGridViewMW.Rows(RowIndexMW).Cells(4).Value = Format(Val(MIni(MerkEingabe, 7)) + Val(MIni(MerkEingabe, 4)), FStr)
                        DataGridViewMW.Rows(RowIndexMW).Cells(5).Value = Format(Val(MIni(MerkEingabe, 8)) + Val(MIni(MerkEingabe, 4)), FStr)
                        DataGridViewMW.Rows(RowIndexMW).Cells(6).Value = ""
                        DataGridViewMW.Rows(RowIndexMW).Cells(7).Value = Einheit(MIni(MerkEingabe, 5))
                    Else
                        DataGridViewMW.Rows(RowIndexMW).Cells(3).Value = "---"
                        DataGridViewMW.Rows(RowIndexMW).Cells(4).Value = "---"
                        DataGridViewMW.Rows(RowIndexMW).Cells(5).Value = "---"
                        DataGridViewMW.Rows(RowIndexMW).Cells(6).Value = ""
                        DataGridViewMW.Rows(RowIndexMW).Cells(7).Value = "---"
                    End If
                    ' Tag 0 is the starting status of the row, which CellTagAuswerten then
                    ' evaluates.
                    DataGridViewMW.Rows(RowIndexMW).Cells(8).Tag = 0
                    Call CellTagAuswerten(RowIndexMW)
                Next

            Next

        End If
        If AllgMerkNichtWechsel = True Then

            For MerkEingabe = 1 To AllgAnzMerk
                For STPEingabe = 1 To AllgAnzSTP

                    ' Same filling, but grouped by Merkmal: with 5 STPs, Merkmal 2 STP 3 lands at
                    ' row (2-1)*5+(3-1) = 7.
                    RowIndexMW = (MerkEingabe - 1) * AllgAnzSTP + (STPEingabe - 1)
                    ' Vorbelegung
                    DataGridViewMW.Rows(RowIndexMW).Cells(0).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(1).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(2).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(3).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(4).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(5).ReadOnly = True
                    If DiscriptorTastatur = True Or Val(MIni(MerkEingabe, 22)) = 18 Then
                        DataGridViewMW.Rows(RowIndexMW).Cells(6).ReadOnly = False
                    Else
                        DataGridViewMW.Rows(RowIndexMW).Cells(6).ReadOnly = True
                    End If

                    DataGridViewMW.Rows(RowIndexMW).Cells(7).ReadOnly = True
                    DataGridViewMW.Rows(RowIndexMW).Cells(8).ReadOnly = True

                    DataGridViewMW.Rows(RowIndexMW).Cells(0).Value = STPEingabe
                    DataGridViewMW.Rows(RowIndexMW).Cells(1).Value = MerkEingabe
                    DataGridViewMW.Rows(RowIndexMW).Cells(2).Value = MIni(MerkEingabe, 3)
                    If MIni(MerkEingabe, 2) = 1 Then
                        DataGridViewMW.Rows(RowIndexMW).Cells(3).Value = Format(Val(MIni(MerkEingabe, 4)), FStr)
                        DataGridViewMW.Rows(RowIndexMW).Cells(4).Value = Format(Val(MIni(MerkEingabe, 7)) + Val(MIni(MerkEingabe, 4)), FStr)
                        DataGridViewMW.Rows(RowIndexMW).Cells(5).Value = Format(Val(MIni(MerkEingabe, 8)) + Val(MIni(MerkEingabe, 4)), FStr)
                        DataGridViewMW.Rows(RowIndexMW).Cells(6).Value = ""
                        DataGridViewMW.Rows(RowIndexMW).Cells(7).Value = Einheit(MIni(MerkEingabe, 5))
                    Else
                        DataGridViewMW.Rows(RowIndexMW).Cells(3).Value = "---"
                        DataGridViewMW.Rows(RowIndexMW).Cells(4).Value = "---"
                        DataGridViewMW.Rows(RowIndexMW).Cells(5).Value = "---"
                        DataGridViewMW.Rows(RowIndexMW).Cells(6).Value = ""
                        DataGridViewMW.Rows(RowIndexMW).Cells(7).Value = "---"
                    End If
                    DataGridViewMW.Rows(RowIndexMW).Cells(8).Tag = 0
                    Call CellTagAuswerten(RowIndexMW)
                Next

            Next

        End If

        ' Akt Merkmal und Akt STP überprüfen
        DataGridViewMW.Rows(0).Cells(0).Selected = False
        ' The first selection goes to the value cell of row 0. The scan that follows then sets
        ' AktRowMerk to one less than the index of the first row whose value cell is empty.
        DataGridViewMW.Rows(AktRowMerk).Cells(6).Selected = True
        DataGridViewMW.FirstDisplayedScrollingRowIndex = 0
        For r = 1 To DataGridViewMW.RowCount
            If DataGridViewMW.Rows(r).Cells(6).Value = "" Then
                AktRowMerk = r - 1
                Exit For
            End If
        Next

        ' After a For loop that runs to the end, r is RowCount plus one, so this test holds only
        ' when the scan exited early. The operator text is set only then, with r used as the first
        ' index into MIni.
        If r <= DataGridViewMW.RowCount Then
            LblBedienertext.Text = MIni(r, 23)
        End If

        ' Anzeigeseite vorbelegen
        If AllgAnzeigeEW = True Then
            ' The first flag that is set, in the order EW, Saeule, Grafik, His, RK, GesStat, picks
            ' AnzeigeAuswahl 1 to 6. AllgAnzeigeMulti only turns on Mulitanzeige when none of
            ' these is set, and AnzeigeAuswahl then keeps its previous value.
            AnzeigeAuswahl = 1
            Mulitanzeige = False
        ElseIf AllgAnzeigeSaeule = True Then
            AnzeigeAuswahl = 2
            Mulitanzeige = False
        ElseIf AllgAnzeigeGrafik = True Then
            AnzeigeAuswahl = 3
            Mulitanzeige = False
        ElseIf AllgAnzeigeHis = True Then
            AnzeigeAuswahl = 4
            Mulitanzeige = False
        ElseIf AllgAnzeigeRK = True Then
            AnzeigeAuswahl = 5
            Mulitanzeige = False

        ElseIf AllgAnzeigeGesStat = True Then
            AnzeigeAuswahl = 6
            Mulitanzeige = False
        ElseIf AllgAnzeigeMulti = True Then
            Mulitanzeige = True
        End If

        ' Both the single display and the multi display are redrawn, whichever mode was chosen.
        AktuPBox()
        AktuMultianzeige()

        ' Einzelwerte einlesen
        Call EinzelwerteEinlesen()

        ' Daten aus Datei einlesen wenn nicht erste messung
        Call StatistikDatenEinlesen()

        ' Kopie aller Einzelwerte
        ReDim DateiEinzelwerteAusw(STPTabMaxZ - 1, UBound(DateiEinzelwerte, 2))
        ' ReDim Preserve on the next statement allocates a new array, so trimming
        ' DateiEinzelwerteAusw leaves DateiEinzelwerte unchanged.
        DateiEinzelwerteAusw = DateiEinzelwerte

        ' Redim Einzelwerte die durch Auswahl reduziert werden können
        ReDim Preserve DateiEinzelwerteAusw(STPTabMaxZ - 1, UBound(DateiEinzelwerteAusw, 2) - AllgAnzSTP)

        ' The trimmed column count is divided by the STPs per run. For example, 50 columns trimmed
        ' to 45 with 5 STPs give AuswAnzSTP 9, one less than the 10 runs held before.
        AuswAnzSTP = UBound(DateiEinzelwerteAusw, 2) / AllgAnzSTP

        ReDim RKAusw(STPTabMaxZ - 1)
        ReDim RKSTPAusw(STPTabMaxZ - 1, AuswAnzSTP)

        ' Hisdaten reinitialisieren
        ReDim HisAusw(STPTabMaxZ - 1)
        ReDim HisKlasseAusw(STPTabMaxZ - 1, 99)

        ' Astellen der Statistischen Daten
        For STPs = 1 To UBound(DateiEinzelwerteAusw, 2)
            For MerkmalNr = 1 To AllgAnzMerk
                ' Each kept column is fed to the statistics per Merkmal, with column 1's date as
                ' the reference. The extra parentheses pass those fields as copies, so the called
                ' method cannot write back into the array through them.
                Call FormAuswKriterien.StatistikberechnenAusw(MerkmalNr, (DateiEinzelwerteAusw(MerkmalNr, STPs).attributiv), _
                    (DateiEinzelwerteAusw(MerkmalNr, STPs).IstWert), (DateiEinzelwerteAusw(MerkmalNr, STPs).Datum), _
                    (DateiEinzelwerteAusw(MerkmalNr, 1).Datum), DateiEinzelwerteAusw(MerkmalNr, STPs).Tag)
            Next
        Next

        ' AktSTPNr, sqabw and qrange of the full statistics are saved per Merkmal so they survive
        ' when RK is replaced by the rebuilt RKAusw.
        Dim AktSTPNrMerk(STPTabMaxZ - 1) As Integer
        Dim sqabscMerk(STPTabMaxZ - 1) As Integer
        Dim qrangeloaMerk(STPTabMaxZ - 1) As Integer
        For MerkmalNr = 1 To AllgAnzMerk
            AktSTPNrMerk(MerkmalNr) = RK(MerkmalNr).AktSTPNr
            sqabscMerk(MerkmalNr) = RK(MerkmalNr).sqabw
            qrangeloaMerk(MerkmalNr) = RK(MerkmalNr).qrange
        Next

        ' Überschreiben der gesamten Daten
        RK = RKAusw
        For MerkmalNr = 1 To AllgAnzMerk
            RK(MerkmalNr).AktSTPNr = AktSTPNrMerk(MerkmalNr)
            RK(MerkmalNr).sqabw = sqabscMerk(MerkmalNr)
            RK(MerkmalNr).qrange = qrangeloaMerk(MerkmalNr)
        Next

        ' Kopieren der reduzierten Daten
        For MerkmalNr = 1 To AllgAnzMerk
            ' Only the newest AktSTPNr entries are copied: with GesamtSTP 20 and AktSTPNr 5, RKSTP
            ' entries 1 to 5 receive RKSTPAusw entries 16 to 20.
            For STP = 1 To RK(MerkmalNr).AktSTPNr
                RKSTP(MerkmalNr, STP) = RKSTPAusw(MerkmalNr, (RKAusw(MerkmalNr).GesamtSTP - RK(MerkmalNr).AktSTPNr) + STP)
            Next
        Next

        ' Überschreiben der gesamten Daten
        His = HisAusw
        ' His and HisKlasse are replaced by HisAusw and HisKlasseAusw, which were re-dimensioned
        ' before the statistics pass.
        HisKlasse = HisKlasseAusw

        ' Einzelwerte einlesen
        Call MesswerteZwischenEinlesen()

        ' Called last, once the rebuilt statistics and the intermediate values are in place.
        Call AlteMessungenEinpflegen()

    End Sub

    ''' <summary>
    ''' On each tick, refreshes the clock and the LastAuftrag and LastPruefername texts in the
    ''' status bar.
    ''' </summary>
    Private Sub TimerGlobal_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGlobal.Tick
        Dim Kopf1 As String = Text12 + ":  "
        Dim Kopf2 As String = "     " + Text13 + ":  "

        ToolStripStatusLabel1.Text = Now
        ToolStripStatusLabel2.Text = Kopf1 + LastAuftrag + Kopf2 + LastPruefername


    End Sub

    ''' <summary>
    ''' TimerMessungBeendet is stopped and the CmdNeueSTP highlight is cleared before any question
    ''' is asked, so the timer no longer fires while the boxes are open.
    ''' </summary>
    Private Sub CmdEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdEnd.Click

        ' Timer Stopen

        TimerMessungBeendet.Enabled = False
        CmdNeueSTP.BackColor = Control.DefaultBackColor

        Dim AntwortMsgBox As MsgBoxResult
        Dim i As Integer


        ' Abfrage ob alle Messwerte aufgenommen wurde bzw. ob die Messung welterlaufen soll (Ob nur einzelene Werte in Datei gespeichert werden sollen?)
        If (MessungKomplett) Then

            ' Speichern der Werte in Datei
            ' Fragen, ob soll gespeichert werden 
            If My.Computer.FileSystem.FileExists(ProjektPath & "\" & aktProjektFileName & "\ZWEinzel.Dat") = True Then
                ' For a complete run the intermediate file is deleted before the save question,
                ' whatever the answer.
                My.Computer.FileSystem.DeleteFile(ProjektPath & "\" & aktProjektFileName & "\ZWEinzel.Dat")
            End If
            ' Zurucksetzen der Status der Anzeige sodass jeder Stp gespeichert wird
            For i = 0 To AllgAnzMerk * AllgAnzSTP - 1
                ' All status tags are reset before asking, so they are cleared even if the
                ' operator declines to save.
                DataGridViewMW.Rows(i).Cells(8).Tag = 0
            Next

            AntwortMsgBox = MsgBox(Text14, MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If AntwortMsgBox = vbYes Then
                ' Single values, data storage and statistics are written in that order only on
                ' Yes. On No nothing is saved, and the form closes below.
                Call EinzelwerteSpeichern()
                Call Messdatenablage()
                Call StatistikDatenSpeichern()

            End If

        Else
            ' Stück anhängen
            AntwortMsgBox = MsgBox(Text15, MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If AntwortMsgBox = vbYes Then
                ' An incomplete run can only be stored as intermediate values. Either way, the
                ' form closes afterwards.
                Call MesswerteZwischenSpeichern()
            End If
        End If


        Close()

    End Sub

    ''' <summary>
    ''' A column 6 click takes an entry only for Merkmale with setting 22 equal to 18 whose cell is
    ''' editable, and a column 1 click selects a Merkmal for the info text. Any row click then loads
    ''' the picture of that row's Merkmal.
    ''' </summary>
    Private Sub DataGridViewMW_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewMW.CellClick

        ' Klick auf Spaltenkopf ignorieren
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If e.ColumnIndex = 6 And Val(MIni(DataGridViewMW.Rows(e.RowIndex).Cells(1).Value, 22)) = 18 And Not DataGridViewMW.Rows(e.RowIndex).Cells(6).ReadOnly = True Then
            ' abfrage ob messwerte erfasst und Status zutreffend ist
            AktRowMerk = e.RowIndex

            DataGridViewMW.Rows(AktRowMerk).Cells(6).Selected = True
            ' When setting 2 of the Merkmal is 2, the click itself counts as the entry, and 0 is
            ' passed to MesswertInCell.
            If CInt(MIni(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value, 2)) = 2 Then
                Call MesswertInCell(0)
            End If

            ' und je nach modus messwert in Cell bzw. aktuerell Merkmal

        End If

        ' Remembers the row for CmdNMinusEins and fills the info box only for AnzeigeAuswahl 4 and
        ' 5; the other views are just redrawn.
        If e.ColumnIndex = 1 Then

            LastRowMerk = e.RowIndex

            ' bei Auswahl einer Merkmalszeile kein Messwert 
            Select Case AnzeigeAuswahl
                Case 1
                Case 2
                Case 3

                Case 4
                    TxtInfoAktDaten.Visible = True
                    TxtInfoAktDaten.Text = AnzeigeHisDaten(1, DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)

                Case 5
                    TxtInfoAktDaten.Visible = True
                    TxtInfoAktDaten.Text = AnzeigeRKDaten((RK(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value).AktSTPNr), (DataGridViewMW.Rows(LastRowMerk).Cells(1).Value))

                Case 6

            End Select
            AktuPBox()
            DataGridViewMW.Rows(LastRowMerk).Cells(6).Selected = True
        End If

        If Mulitanzeige = True Then
            ' The old picture is disposed before the next one loads, which frees the file that
            ' Image.FromFile keeps open. A path of two characters or fewer, or a failed load,
            ' leaves the box empty.
            If PBox6.Image IsNot Nothing Then PBox6.Image.Dispose()
            If Len(MIni(CSng(DataGridViewMW.Rows(e.RowIndex).Cells(1).Value), 27)) > 2 Then

                ' Bildpfadabfrage
                Try
                    PBox6.Image = Image.FromFile(MIni(CSng(DataGridViewMW.Rows(e.RowIndex).Cells(1).Value), 27))
                Catch ex As Exception
                    PBox6.Image = Nothing
                End Try

            Else
                PBox6.Image = Nothing
            End If
        ElseIf (3 And (Val(MIni(DataGridViewMW.Rows(e.RowIndex).Cells(1).Value, 21)) = 1)) Then
            ' Unlike the multi view, a short path here keeps the current picture in PBoxBig
            ' instead of clearing it.
            If Len(MIni(DataGridViewMW.Rows(e.RowIndex).Cells(1).Value, 27)) > 2 Then

                ' Bildpfadabfrage
                Try
                    If PBoxBig.Image IsNot Nothing Then PBoxBig.Image.Dispose()
                    PBoxBig.Image = Image.FromFile(MIni(DataGridViewMW.Rows(e.RowIndex).Cells(1).Value, 27))
                Catch ex As Exception
                    PBoxBig.Image = Nothing
                End Try

            End If
        End If


    End Sub

    Private Sub CmdsStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStart.Click
        ' Aufruf des Startmodus


        F3StartMessen()
    End Sub

    ''' <summary>
    ''' Opens FormWeb modally, so this form waits until that dialog is closed.
    ''' </summary>
    Private Sub Test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGarant.Click

        FormWeb.ShowDialog()

    End Sub


    ''' <summary>
    ''' Text typed into column 6 is passed on only for Merkmale whose setting 22 is 18; for any
    ''' other Merkmal the text is wiped.
    ''' </summary>
    Private Sub DataGridViewMW_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewMW.CellEndEdit

        AktRowMerk = e.RowIndex

        If Val(MIni(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value, 22)) = 18 Then


            ' From here on, a runtime error, for example from non-numeric text, skips the failing
            ' statement instead of aborting the handler.
            On Error Resume Next
            ' In demo mode, setting 4 is subtracted from the typed value first: 10.02 typed
            ' against 10 passes 0.02.
            If LCase(Discriptorname) = "demomode.dcp" Then
                Call MesswertInCell((DataGridViewMW.Rows(AktRowMerk).Cells(6).Value) - Val(MIni(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value, 4)))
            Else
                Call MesswertInCell((DataGridViewMW.Rows(AktRowMerk).Cells(6).Value))
            End If

        Else
            DataGridViewMW.Rows(AktRowMerk).Cells(6).Value = ""
        End If
    End Sub

    ''' <summary>
    ''' Steps back one entry. The row saved in LastRowMerk becomes current again, and its value,
    ''' status text, colour and tag are reset and the cell reopened for input.
    ''' </summary>
    Private Sub CmdNMinusEins_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdNMinusEins.Click

        ' Timer Stopen

        TimerMessungBeendet.Enabled = False
        CmdNeueSTP.BackColor = Control.DefaultBackColor

        ' Minus
        AktRowMerk = LastRowMerk

        LblBedienertext.Text = MIni(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value, 23)


        DataGridViewMW.Rows(LastRowMerk).Cells(6).Value = ""
        DataGridViewMW.Rows(LastRowMerk).Cells(8).Value = ""
        DataGridViewMW.Rows(LastRowMerk).Cells(8).Style.BackColor = Color.WhiteSmoke
        DataGridViewMW.Rows(LastRowMerk).Cells(8).Tag = 0
        DataGridViewMW.Rows(LastRowMerk).Cells(6).ReadOnly = False

        ' Stück aus Datei und Statistik löschen
        Call ErweitereEinzelwerte(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value, DataGridViewMW.Rows(AktRowMerk).Cells(0).Value, False, 0, False, 0)
        Call BakStatInAkt()
        Call MkGesamtStatistik()

        Call AktuPBox()
        Call AktuTxtInfoAktDaten()

        DataGridViewMW.Rows(AktRowMerk).Cells(6).Selected = True
        DataGridViewMW.Select()

        ' Reopens editing by keystroke or F2 so the value can be typed again.
        DataGridViewMW.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2

        ' The button is disabled after one step back.
        CmdNMinusEins.Enabled = False

        ' The channel is reinitialised for the Merkmal number in cell 1 of the cleared row.
        Call InitialisiereKanal(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value)

    End Sub

    ''' <summary>
    ''' A click on the large picture acts only in view 6, where GesStatStatus cycles 1, 2, 3, 1:
    ''' (2+1) Mod 3 = 0 becomes 3, and (3+1) Mod 3 = 1.
    ''' </summary>
    Private Sub PBoxEW_Click(sender As Object, e As System.EventArgs) Handles PBoxBig.Click

        Select Case AnzeigeAuswahl
            Case 1
            Case 2
            Case 3
            Case 4
            Case 5
            Case 6
                GesStatStatus = (GesStatStatus + 1) Mod 3
                If (GesStatStatus = 0) Then
                    GesStatStatus = 3
                End If

                Call AktuPBox()
        End Select

    End Sub

    ''' <summary>
    ''' The info text is emptied while the pointer is over the picture and rebuilt by
    ''' AktuTxtInfoAktDaten when it leaves.
    ''' </summary>
    Private Sub PBoxEW_MouseEnter(sender As Object, e As System.EventArgs) Handles PBoxBig.MouseEnter
        TxtInfoAktDaten.Clear()
    End Sub

    Private Sub PBoxEW_MouseLeave(sender As Object, e As System.EventArgs) Handles PBoxBig.MouseLeave
        Call AktuTxtInfoAktDaten()
    End Sub


End Class
