''' <summary>
''' Lets the user narrow the loaded single values in DateiEinzelwerte by tester, order and a
''' date/time window, then recomputes control-chart and histogram statistics for that selection. On
''' load, the two combo boxes and the date pickers are filled from the data. Clicking accept stores
''' the choices in shared selection variables, builds the time window, calls SortiereEWnachAusw and
''' closes the form. SortiereEWnachAusw filters in three chained stages, each reading the previous
''' stage's output, and then passes every remaining value in column order to StatistikberechnenAusw.
''' That method accumulates into RKAusw, RKSTPAusw, HisAusw and HisKlasseAusw, so its results depend
''' on the order of the calls.
''' </summary>
Public Class FormAuswKriterien
    ''' <summary>
    ''' Dates of the first and last loaded entry, set on load; the time filter compares the chosen
    ''' window against them to recognise a window that spans all the data.
    ''' </summary>
    Dim ZeitAnfangVom As Date
    Dim ZeitEndeBis As Date
    ''' <summary>
    ''' The chosen window, built on accept from separately formatted date and time strings.
    ''' </summary>
    Dim ZeitfensterVom As Date
    Dim ZeitfensterBis As Date

    ''' <summary>
    ''' Sets captions from numeric text IDs through the language object held in Modul_Sprache.
    ''' </summary>
    Private Sub Sprache_anpassen()
        Dim lngDLL
        lngDLL = Modul_Sprache.lngDLL

        Text = lngDLL.loadtext(2000)
        CmdUebernahme.Text = lngDLL.loadtext(2001)
        ' The form caption is reused as the heading label.
        LblAuswahlKrit.Text = Text

        LblPName.Text = lngDLL.loadtext(2010)
        LblAuftrag.Text = lngDLL.loadtext(2011)

        LblZeitVon.Text = lngDLL.loadtext(2012)
        LblzeitBis.Text = lngDLL.loadtext(2013)

        lngDLL = Nothing

    End Sub

    Private Sub CmdUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click
        ' The tester is upper-cased here because the filter upper-cases the stored names before
        ' comparing; the order is kept exactly as typed.
        AuswPruefer = UCase(ComboBoxPruefer.Text)
        AuswAuftrag = ComboBoxAuftrag.Text
        ' Date and time come from separate pickers, are formatted as "Short Date" and "long Time",
        ' and are joined with a space in the lines below.
        AuswDatumVom = Format(DateTimePickerVom.Value, "Short Date")
        AuswDatumBis = Format(DateTimePickerBis.Value, "Short Date")

        AuswTimeVom = Format(DateTimePickerVomTime.Value, "long Time")
        AuswTimeBis = Format(DateTimePickerBisTime.Value, "long Time")

        ' The joined string is converted implicitly to Date using the current culture's formats.
        ZeitfensterVom = AuswDatumVom & " " & AuswTimeVom
        ZeitfensterBis = AuswDatumBis & " " & AuswTimeBis

        ' Filtering runs before Close, while the selection variables hold this dialog's values.
        SortiereEWnachAusw()
        Me.Close()

    End Sub

    Private Sub FormAuswKriterien_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer, STPNr As Integer
        Dim AktPruefer As String = ""
        Dim AktAuftrag As String = ""

        Sprache_anpassen()
        ' Any exception during setup ends it silently, leaving whatever was filled so far.
        Try
            'Zeit
            DateTimePickerVomTime.ShowUpDown = True
            DateTimePickerBisTime.ShowUpDown = True


            ComboBoxPruefer.Items.Clear()
            ComboBoxAuftrag.Items.Clear()

            'Alle Prüfernamen in Combo-Box "Prüfer" hinzu
            AktPruefer = DateiEinzelwerte(1, 1).Pruefername
            AktAuftrag = DateiEinzelwerte(1, 1).Auftrag

            ComboBoxPruefer.Text = ""
            ComboBoxAuftrag.Text = ""

            ComboBoxPruefer.Items.Add(AktPruefer)
            ComboBoxAuftrag.Items.Add(AktAuftrag)

            ' Both pickers are bounded below by the first entry's date, which assumes the data is
            ' in time order.
            DateTimePickerVom.MinDate = DateiEinzelwerte(1, 1).Datum
            DateTimePickerBis.MinDate = DateiEinzelwerte(1, 1).Datum

            DateTimePickerVom.Value = DateiEinzelwerte(1, 1).Datum
            DateTimePickerVomTime.Value = DateiEinzelwerte(1, 1).Datum

            ' A LastEW below 1 falls back to the upper bound of the entry dimension.
            If LastEW < 1 Then
                LastEW = UBound(DateiEinzelwerte, 2)
            End If


            STPNr = 0
            ' Empty names and orders are never added.
            For i = 1 To LastEW
                If DateiEinzelwerte(1, i).Pruefername <> AktPruefer Then
                    AktPruefer = DateiEinzelwerte(1, i).Pruefername
                    If AktPruefer <> "" Then
                        If ComboBoxPruefer.Items.Contains(AktPruefer) = False Then
                            ComboBoxPruefer.Items.Add(AktPruefer)
                        End If
                    End If

                End If

                If DateiEinzelwerte(1, i).Auftrag <> AktAuftrag Then
                    AktAuftrag = DateiEinzelwerte(1, i).Auftrag
                    If AktAuftrag <> "" Then
                        If ComboBoxAuftrag.Items.Contains(AktAuftrag) = False Then
                            ComboBoxAuftrag.Items.Add(AktAuftrag)
                        End If
                    End If
                End If

            Next i
            STPNr = STPNr + 1


            ' After the For loop, i is LastEW + 1, so i − 1 is the last entry; with LastEW = 20,
            ' entry 20 supplies MaxDate and the default end.
            DateTimePickerVom.MaxDate = DateiEinzelwerte(1, i - 1).Datum
            DateTimePickerBis.MaxDate = DateiEinzelwerte(1, i - 1).Datum

            DateTimePickerBis.Value = DateiEinzelwerte(1, i - 1).Datum
            DateTimePickerBisTime.Value = DateiEinzelwerte(1, i - 1).Datum

            ' Saved so the time filter can tell when the user left the full range untouched.
            ZeitAnfangVom = DateiEinzelwerte(1, 1).Datum
            ZeitEndeBis = DateiEinzelwerte(1, i - 1).Datum


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each stage opens a new output column only when feature 1 of an entry matches; matching later
    ''' features are written into the column that is currently open. A stage whose criterion is
    ''' empty, or that finds no match, passes its input on unchanged apart from the resizing done in
    ''' that branch.
    ''' </summary>
    Public Sub SortiereEWnachAusw()
        Dim WEverwaltung(49, 0) As DataGridViewMWEinzelwerte
        Dim Merkmal As Integer, STP As Integer
        Dim STPMenge As Long, WerteGruppe As Long, LastEW As Long
        STPMenge = 0

        ' Arrays are indexed (feature, entry); features 1 to 49 are used and index 0 is skipped.
        LastEW = UBound(DateiEinzelwerte, 2)
        ReDim DateiEinzelwerteAusw(49, LastEW)

        ' Recreating the histogram arrays resets every count and sum, so repeated selections do
        ' not add up; there is room for 99 classes per feature.
        ReDim HisAusw(49)

        ReDim HisKlasseAusw(49, 99)

        DateiEinzelwerteAusw = DateiEinzelwerte

        LastEW = UBound(DateiEinzelwerteAusw, 2)

        WerteGruppe = 0
        'Nach Prüfernamen auswählen:
        For STP = 1 To LastEW
            ' With no tester chosen, the loop exits on its first pass and ReDim Preserve keeps
            ' only the first LastEW − AllgAnzSTP columns.
            If AuswPruefer = "" Then
                ReDim WEverwaltung(49, LastEW - AllgAnzSTP)
                ReDim Preserve DateiEinzelwerteAusw(49, LastEW - AllgAnzSTP)
                WEverwaltung = DateiEinzelwerteAusw
                WerteGruppe = 1
                Exit For
            End If
            For Merkmal = 1 To 49
                ' Both sides are right-trimmed and upper-cased, so the tester match ignores case
                ' and trailing spaces.
                If UCase(RTrim(DateiEinzelwerteAusw(Merkmal, STP).Pruefername)) = RTrim(AuswPruefer) Then
                    ' WerteGruppe counts output columns from 1, so column 0 of the result stays
                    ' empty.
                    If Merkmal = 1 Then
                        WerteGruppe = WerteGruppe + 1
                        ReDim Preserve WEverwaltung(49, WerteGruppe)
                    End If
                    WEverwaltung(Merkmal, WerteGruppe) = DateiEinzelwerteAusw(Merkmal, STP)
                End If
            Next

        Next STP
        ' No matching tester: the input passes on with the same resizing as the empty-criterion
        ' branch; each pass of the loop repeats the same assignment.
        If WerteGruppe = 0 Then
            For STP = 1 To LastEW
                ReDim WEverwaltung(49, LastEW - AllgAnzSTP)
                ReDim Preserve DateiEinzelwerteAusw(49, LastEW - AllgAnzSTP)
                WEverwaltung = DateiEinzelwerteAusw
            Next STP
        End If
        ' This stage's result becomes the input of the order stage.
        DateiEinzelwerteAusw = WEverwaltung

        LastEW = UBound(DateiEinzelwerteAusw, 2)

        WerteGruppe = 0
        'Nach Auftragsnamen auswählen:
        For STP = 1 To LastEW
            ' An empty order keeps every column without cutting any.
            If AuswAuftrag = "" Then
                ReDim WEverwaltung(49, LastEW)
                ReDim Preserve DateiEinzelwerteAusw(49, LastEW)
                WEverwaltung = DateiEinzelwerteAusw
                WerteGruppe = 1
                Exit For
            End If
            For Merkmal = 1 To 49
                ' Orders must match exactly; no trimming and no case folding.
                If DateiEinzelwerteAusw(Merkmal, STP).Auftrag = AuswAuftrag Then
                    If Merkmal = 1 Then
                        WerteGruppe = WerteGruppe + 1
                        ReDim Preserve WEverwaltung(49, WerteGruppe)
                    End If
                    WEverwaltung(Merkmal, WerteGruppe) = DateiEinzelwerteAusw(Merkmal, STP)

                End If
            Next

        Next STP

        If WerteGruppe = 0 Then
            For STP = 1 To LastEW
                ReDim WEverwaltung(49, LastEW)
                ReDim Preserve DateiEinzelwerteAusw(49, LastEW)
                WEverwaltung = DateiEinzelwerteAusw
            Next STP
        End If
        DateiEinzelwerteAusw = WEverwaltung

        LastEW = UBound(DateiEinzelwerteAusw, 2)

        WerteGruppe = 0
        'Nach Zeitrahmen auswählen:
        For STP = 1 To LastEW
            ' If the window still equals the full data range recorded on load, the time stage is
            ' skipped.
            If DateTimeVergleich(ZeitAnfangVom, ZeitfensterVom) = 0 And DateTimeVergleich(ZeitfensterBis, ZeitEndeBis) = 0 Then
                ReDim WEverwaltung(49, LastEW)
                ReDim Preserve DateiEinzelwerteAusw(49, LastEW)
                WEverwaltung = DateiEinzelwerteAusw
                WerteGruppe = 1
                Exit For
            End If
            For Merkmal = 1 To 49
                ' An entry is kept when the comparison with the start gives at most 0 and the
                ' comparison with the end gives at least 0, so a result of 0 on either bound
                ' counts as inside.
                If DateTimeVergleich(DateiEinzelwerteAusw(Merkmal, STP).Datum, ZeitfensterVom) <= 0 And DateTimeVergleich(DateiEinzelwerteAusw(Merkmal, STP).Datum, ZeitfensterBis) >= 0 Then
                    If Merkmal = 1 Then
                        WerteGruppe = WerteGruppe + 1
                        ReDim Preserve WEverwaltung(49, WerteGruppe)
                    End If
                    WEverwaltung(Merkmal, WerteGruppe) = DateiEinzelwerteAusw(Merkmal, STP)

                End If
            Next

        Next STP

        If WerteGruppe = 0 Then
            For STP = 1 To LastEW
                ReDim WEverwaltung(49, LastEW)
                ReDim Preserve DateiEinzelwerteAusw(49, LastEW)
                WEverwaltung = DateiEinzelwerteAusw
            Next STP
        End If
        DateiEinzelwerteAusw = WEverwaltung


        ' Number of subgroups: with 120 remaining columns and AllgAnzSTP = 5, this gives 24. It
        ' sizes the second dimension of RKSTPAusw.
        AuswAnzSTP = UBound(DateiEinzelwerteAusw, 2) / AllgAnzSTP

        ' A fresh RKAusw restarts the subgroup counters and running sums for every feature.
        ReDim RKAusw(49)
        ReDim RKSTPAusw(49, AuswAnzSTP)

        ' Values are fed column by column; ErstesDatum is always the date of column 1 for that
        ' feature.
        For STP = 1 To UBound(DateiEinzelwerteAusw, 2)
            For Merkmal = 1 To AllgAnzMerk
                StatistikberechnenAusw(Merkmal, DateiEinzelwerteAusw(Merkmal, STP).attributiv, DateiEinzelwerteAusw(Merkmal, STP).IstWert, DateiEinzelwerteAusw(Merkmal, STP).Datum, DateiEinzelwerteAusw(Merkmal, 1).Datum, DateiEinzelwerteAusw(Merkmal, STP).Tag)
            Next Merkmal
        Next STP


    End Sub

    ''' <summary>
    ''' Handles one value per call. Variable values are grouped into subgroups of MIni(MNr, 26)
    ''' consecutive calls. When a subgroup is complete, its mean, standard deviation and range go
    ''' into RKSTPAusw, and the grand averages, Cp, Cpk and control limits are recomputed. Every
    ''' value, attributive or not, also updates the histogram counts in HisAusw.
    ''' </summary>
    Public Sub StatistikberechnenAusw(ByVal MNr As Integer, ByVal attributiv As Boolean, ByVal IstwertAbs As Single, ByVal Datum As Date, ByVal ErstesDatum As Date, ByVal Tag As String)
        Dim cpvar As Single, grenzwert As Single, iTeil As Single
        Dim cmo As Single, cmu As Single, i As Integer
        Dim sabw3s As Single, OEG As Single, UEG As Single
        Dim cpo As Single, cpu As Single, RchartEz As Integer
        Dim IstwertGerundet As Single


        ' The offset in MIni(MNr, 4) is subtracted from every raw value before rounding.
        cpvar = Val(MIni(MNr, 4))

        ' Factor tables indexed by the subgroup size MIni(MNr, 26), where indices 0 and 1 hold
        ' 0. Every table reaches size 25.
        Dim RChart_A2() As Object = {0, 0, 1.88, 1.023, 0.729, 0.577, 0.483, 0.419, 0.373, 0.337, 0.308, 0.285, 0.266, 0.249, 0.235, 0.223, 0.212, 0.203, 0.194, 0.187, 0.18, 0.173, 0.167, 0.162, 0.157, 0.153}
        Dim RChart_A3() As Object = {0, 0, 2.659, 1.954, 1.628, 1.427, 1.287, 1.182, 1.099, 1.032, 0.975, 0.927, 0.886, 0.85, 0.817, 0.789, 0.763, 0.739, 0.718, 0.698, 0.68, 0.663, 0.647, 0.633, 0.619, 0.606}
        Dim RChart_B3() As Object = {0, 0, 0, 0, 0, 0, 0.03, 0.118, 0.185, 0.239, 0.284, 0.321, 0.354, 0.382, 0.406, 0.428, 0.448, 0.466, 0.482, 0.497, 0.51, 0.523, 0.534, 0.545, 0.555, 0.565}
        Dim RChart_B4() As Object = {0, 0, 3.267, 2.568, 2.266, 2.089, 1.97, 1.882, 1.815, 1.761, 1.716, 1.679, 1.646, 1.618, 1.594, 1.572, 1.552, 1.534, 1.518, 1.503, 1.49, 1.477, 1.466, 1.455, 1.445, 1.435}
        Dim RChart_c4() As Object = {0, 0, 0.7979, 0.8862, 0.9213, 0.94, 0.9515, 0.9594, 0.965, 0.9693, 0.9727, 0.9754, 0.9776, 0.9794, 0.981, 0.9823, 0.9835, 0.9845, 0.9854, 0.9862, 0.9869, 0.9876, 0.9882, 0.9887, 0.9892, 0.9896}
        Dim RChart_d2() As Object = {0, 0, 1.128, 1.693, 2.059, 2.326, 2.534, 2.704, 2.847, 2.97, 3.078, 3.173, 3.258, 3.336, 3.407, 3.472, 3.532, 3.588, 3.64, 3.689, 3.735, 3.778, 3.819, 3.858, 3.895, 3.931}
        Dim RChart_D3() As Object = {0, 0, 0, 0, 0, 0, 0, 0.076, 0.136, 0.184, 0.223, 0.256, 0.283, 0.307, 0.328, 0.347, 0.363, 0.378, 0.391, 0.403, 0.415, 0.425, 0.434, 0.443, 0.451, 0.459}
        Dim RChart_D4() As Object = {0, 0, 3.267, 2.574, 2.282, 2.114, 2.004, 1.924, 1.864, 1.816, 1.777, 1.744, 1.717, 1.693, 1.672, 1.653, 1.637, 1.622, 1.608, 1.597, 1.585, 1.575, 1.566, 1.557, 1.548, 1.541}

        ' Rounded to three decimals; for example, 10.2346 with offset 0 becomes 10.235.
        IstwertGerundet = Math.Round(IstwertAbs - cpvar, 3)

        ' Attributive values skip the control chart and only update the good/reject counts further
        ' down.
        If attributiv = True Then
            'Attributive Statistikauswertung
        Else
            'Statistikauswertung bei KVP-Messung
            'Xquer-R-Karte:
            On Error Resume Next
            ' Under the On Error Resume Next above, a failing statement in the chart block is
            ' skipped and execution continues with the next one.
            cpFaktor = 3
            RchartEz = MNr

            'Anzahl Messwerte seit letzter Mittelwertberechnung hochzählen um 1:
            RKAusw(MNr).AktMessungInSTP = RKAusw(MNr).AktMessungInSTP + 1

            ' The position counter wraps: with a subgroup size of 5, calls 1 to 5 fill one
            ' subgroup and the sixth call starts the next one at 1.
            If RKAusw(MNr).AktMessungInSTP > MIni(MNr, 26) Then
                RKAusw(MNr).AktMessungInSTP = 1
            End If

            If RKAusw(MNr).AktMessungInSTP = 1 Then
                '**********************************************************************
                'Neue Stichprobe, alles zurücksetzen:
                RKAusw(MNr).sumx = 0
                RKAusw(MNr).qsumx = 0
                RKAusw(MNr).sumxq = 0
                ' The subgroup's min and max start at its first value.
                RKAusw(MNr).xmin = IstwertGerundet
                RKAusw(MNr).xmax = IstwertGerundet
            End If


            RKAusw(MNr).sumx = RKAusw(MNr).sumx + IstwertGerundet
            RKAusw(MNr).sumxq = RKAusw(MNr).sumxq + IstwertGerundet ^ 2
            ' qsumx is the square of the running sum and feeds s² = (Σx² − (Σx)²/n)/(n−1); for the
            ' values 1, 2, 3 this gives (14 − 36/3)/2 = 1.
            RKAusw(MNr).qsumx = RKAusw(MNr).sumx ^ 2

            If IstwertGerundet > RKAusw(MNr).xmax Then
                RKAusw(MNr).xmax = IstwertGerundet
            End If
            If IstwertGerundet < RKAusw(MNr).xmin Then
                RKAusw(MNr).xmin = IstwertGerundet
            End If

            If RKAusw(MNr).AktMessungInSTP = MIni(MNr, 26) Then
                'STP besteht aus mehreren Messwerten, nach letztem MW der STP Ges. und Aktuell erhöhen:
                RKAusw(MNr).GesamtSTP = RKAusw(MNr).GesamtSTP + 1
                RKAusw(MNr).AktSTPNr = RKAusw(MNr).AktSTPNr + 1

                'Mittelwert vom Istwert
                'Mittelwert (M) für die Leistungsmerkmale wie Abnahmeergebnisse, Stichprobenergebnisse u.ä. errechnen durch Addition
                'der "Istwerte" (S)und Division durch die Anzahl (l) der im Ablaufabschnitt verwendeten Prüfkarten mit gleichen Prüfkriterien.
                '       M = S/L

                RKSTPAusw(MNr, RKAusw(MNr).AktSTPNr).DatTime = Datum
                ' The mean divides by the configured subgroup size, not by a count of values
                ' received.
                RKSTPAusw(MNr, RKAusw(MNr).AktSTPNr).xq = RKAusw(MNr).sumx / Val(MIni(MNr, 26))

                If MIni(MNr, 26) > 1 Then
                    sabw3s = (RKAusw(MNr).sumxq - (RKAusw(MNr).qsumx / Val(MIni(MNr, 26)))) / Val(MIni(MNr, 26) - 1)
                    ' Abs keeps the square root defined when rounding makes the difference
                    ' slightly negative.
                    RKSTPAusw(MNr, RKAusw(MNr).AktSTPNr).sabw = Math.Sqrt(Math.Abs(sabw3s))
                    RKSTPAusw(MNr, RKAusw(MNr).AktSTPNr).range = RKAusw(MNr).xmax - RKAusw(MNr).xmin
                Else
                    RKSTPAusw(MNr, RKAusw(MNr).AktSTPNr).sabw = 0
                    RKSTPAusw(MNr, RKAusw(MNr).AktSTPNr).range = 0
                End If

                If RKSTPAusw(MNr, RKAusw(MNr).AktSTPNr).sabw <= 0 Then
                    ' A floor so that a zero deviation cannot yield a zero sigma estimate.
                    RKSTPAusw(MNr, RKAusw(MNr).AktSTPNr).sabw = 0.00001
                End If


                ' sumxqq sums the subgroup means; dividing by GesamtSTP below gives the grand mean
                ' xqq.
                RKAusw(MNr).sumxqq = RKAusw(MNr).sumxqq + RKSTPAusw(MNr, RKAusw(MNr).AktSTPNr).xq
                RKAusw(MNr).sumsabw = RKAusw(MNr).sumsabw + RKSTPAusw(MNr, RKAusw(MNr).AktSTPNr).sabw
                RKAusw(MNr).sumrange = RKAusw(MNr).sumrange + RKSTPAusw(MNr, RKAusw(MNr).AktSTPNr).range

                'Gruppenmittelwert vom Istwert
                'Der Gruppenmittelwert (M einer Urliste wird in Analogie zum Gruppenmittelwert von Merkmalswerten errechnet.
                '       M = Sx/n
                'Sx = Summe der Einzelmittelwerte
                'n = Anzahl der Einzelmittelwerte
                RKAusw(MNr).sqabw = (RKAusw(MNr).sumsabw) / RKAusw(MNr).GesamtSTP
                RKAusw(MNr).qrange = (RKAusw(MNr).sumrange) / RKAusw(MNr).GesamtSTP
                RKAusw(MNr).xqq = (RKAusw(MNr).sumxqq / (RKAusw(MNr).GesamtSTP))

                'Cp, Cpk:
                '********
                cpo = 0
                cpu = 0
                ' A very large start value gives a Cp near zero when neither sigma method applies.
                grenzwert = 100000000.0#

                ' Method 1 estimates sigma as the mean s divided by c4, method 2 as the mean range
                ' divided by d2. The ×1000 here and the ×1000 in the Cp lines cancel. Example: s̄
                ' = 0.02, n = 5, c4 = 0.94 gives σ ≈ 0.0213; with limits 10.1/9.9 and a mean of
                ' 10.0, cpo ≈ 4.70.
                If MIni(MNr, 19) = 1 And RChart_c4(MIni(MNr, 26)) <> 0 Then
                    grenzwert = RKAusw(MNr).sqabw / RChart_c4(MIni(MNr, 26)) * 1000

                    cpo = (Val(MIni(MNr, 7)) - RKAusw(MNr).xqq) / grenzwert * 1000

                    cpu = (RKAusw(MNr).xqq - Val(MIni(MNr, 8))) / grenzwert * 1000
                End If

                If MIni(MNr, 19) = 2 And RChart_d2(MIni(MNr, 26)) <> 0 Then
                    grenzwert = RKAusw(MNr).qrange / RChart_d2(MIni(MNr, 26)) * 1000

                    cpo = (Val(MIni(MNr, 7)) - RKAusw(MNr).xqq) / grenzwert * 1000

                    cpu = (RKAusw(MNr).xqq - Val(MIni(MNr, 8))) / grenzwert * 1000
                End If

                ' Works out to (upper − lower)/(6σ); in the example, 0.2/(6·0.0213) ≈ 1.57.
                RKAusw(MNr).cp = (Val(MIni(MNr, 7)) - Val(MIni(MNr, 8))) / (2 * cpFaktor * (grenzwert)) * 1000

                ' MIni(MNr, 6) = 1 means two-sided: Cpk is the smaller of cpo and cpu divided by
                ' 3. Otherwise Cp is doubled and Cpk comes from the lower side only.
                If MIni(MNr, 6) = 1 Then
                    If cpo > cpu Then
                        RKAusw(MNr).cpk = (cpu) / cpFaktor
                    Else
                        RKAusw(MNr).cpk = (cpo) / cpFaktor
                    End If
                Else
                    RKAusw(MNr).cp = (RKAusw(MNr).cp * 2)
                    RKAusw(MNr).cpk = (cpu) / cpFaktor
                End If


                ' Control limits come from the s chart (A3, B3, B4) or the R chart (A2, D3, D4).
                ' Example for the R chart: n = 5, A2 = 0.577, mean range 0.05 and mean 10 give
                ' limits of 10 ± 0.0289.
                If MIni(MNr, 19) = 1 Then
                    RKAusw(MNr).OEGx = RKAusw(MNr).xqq + CSng(RChart_A3(MIni(MNr, 26))) * RKAusw(MNr).sqabw
                    RKAusw(MNr).UEGx = RKAusw(MNr).xqq - CSng(RChart_A3(MIni(MNr, 26))) * RKAusw(MNr).sqabw
                    RKAusw(MNr).OEGSR = CSng(RChart_B4(MIni(MNr, 26))) * RKAusw(MNr).sqabw
                    RKAusw(MNr).UEGSR = CSng(RChart_B3(MIni(MNr, 26))) * RKAusw(MNr).sqabw
                Else
                    RKAusw(MNr).OEGx = RKAusw(MNr).xqq + CSng(RChart_A2(MIni(MNr, 26))) * RKAusw(MNr).qrange
                    RKAusw(MNr).UEGx = RKAusw(MNr).xqq - CSng(RChart_A2(MIni(MNr, 26))) * RKAusw(MNr).qrange
                    RKAusw(MNr).OEGSR = CSng(RChart_D4(MIni(MNr, 26))) * RKAusw(MNr).qrange
                    RKAusw(MNr).UEGSR = CSng(RChart_D3(MIni(MNr, 26))) * RKAusw(MNr).qrange
                End If

            End If

        End If


        'Scheinbar-attributive Histogramm-Statistik-Erfassung KVP:
        '*********************************************************

        'Anfangsdatum eintragen bei erstem Schuss und Enddatum bei letztem Schuss!!!!!!!!!
        HisAusw(MNr).AnfDatTime = ErstesDatum
        ' Because these are overwritten on every call, after the last value they span the first
        ' column's date to the latest date fed in.
        HisAusw(MNr).EndDatTime = Datum

        ' NGesamt counts every value, attributive or not.
        HisAusw(MNr).NGesamt = HisAusw(MNr).NGesamt + 1

        If attributiv = True Then
            ' An attributive value counts as good only when it rounds to 0; any other value counts
            ' as reject.
            If (IstwertGerundet) = 0 Then
                HisAusw(MNr).Gut = HisAusw(MNr).Gut + 1
            Else
                HisAusw(MNr).Ausschuss = HisAusw(MNr).Ausschuss + 1
            End If
        Else
            ' Running sums over the whole selection, independent of subgroups.
            HisAusw(MNr).sumx = HisAusw(MNr).sumx + IstwertGerundet
            HisAusw(MNr).sumxq = HisAusw(MNr).sumxq + IstwertGerundet ^ 2
            HisAusw(MNr).qsumx = HisAusw(MNr).sumx ^ 2
            HisAusw(MNr).Mittelwert = HisAusw(MNr).sumx / HisAusw(MNr).NGesamt


            If HisAusw(MNr).NGesamt > 1 Then
                On Error Resume Next
                ' Same variance formula as for subgroups; a NaN or non-positive result is replaced
                ' by a tiny floor so the divisions below stay finite.
                HisAusw(MNr).sqabw = Math.Sqrt((HisAusw(MNr).sumxq - (HisAusw(MNr).qsumx / HisAusw(MNr).NGesamt)) / (HisAusw(MNr).NGesamt - 1))
                If HisAusw(MNr).sqabw <= 0 Or Single.IsNaN(HisAusw(MNr).sqabw) Then
                    HisAusw(MNr).sqabw = 0.0000001
                End If
            Else
                HisAusw(MNr).sqabw = 0.0000001
            End If


            OEG = Val(MIni(MNr, 7))
            UEG = Val(MIni(MNr, 8))

            ' A value on either limit still counts as good.
            If IstwertGerundet <= OEG And IstwertGerundet >= UEG Then
                HisAusw(MNr).Gut = HisAusw(MNr).Gut + 1
            End If
            If IstwertGerundet > OEG Then
                HisAusw(MNr).ueberOT = HisAusw(MNr).ueberOT + 1    'Anzahl überschreiten
                ' Mode MIni(MNr, 14): 1 = reject on both sides; 2 = rework above, reject below; 3
                ' = reject above, rework below; 4 = rework on both sides.
                If Val(MIni(MNr, 14)) = 1 Or Val(MIni(MNr, 14)) = 3 Then
                    HisAusw(MNr).Ausschuss = HisAusw(MNr).Ausschuss + 1
                End If
                If Val(MIni(MNr, 14)) = 2 Or Val(MIni(MNr, 14)) = 4 Then
                    HisAusw(MNr).Nacharbeit = HisAusw(MNr).Nacharbeit + 1
                End If
            End If
            If IstwertGerundet < UEG Then
                HisAusw(MNr).unterUT = HisAusw(MNr).unterUT + 1   'Anzahl unterschreiten
                If Val(MIni(MNr, 14)) = 1 Or Val(MIni(MNr, 14)) = 2 Then
                    HisAusw(MNr).Ausschuss = HisAusw(MNr).Ausschuss + 1
                End If
                If Val(MIni(MNr, 14)) = 3 Or Val(MIni(MNr, 14)) = 4 Then
                    HisAusw(MNr).Nacharbeit = HisAusw(MNr).Nacharbeit + 1
                End If
            End If


            'Qualitätsregelkarte und Histogramm
            'x quer = Gruppenmittelwert der Stichprobe (Mittelwert der Messwerte)


            'Istwert in Klasse einordnen:
            iTeil = (OEG - UEG) / Val(MIni(MNr, 18))
            ' Classes are half-open, [UEG + (i−1)·w, UEG + i·w). Example: limits 9.5 and 10.5 with
            ' 10 classes give w = 0.1, and 9.73 lands in class 3. Values outside the tolerance are
            ' not binned. The edges are compared in Decimal, so a value on an edge lands in the
            ' class above it.
            For i = 1 To Val(MIni(MNr, 18))
                If CDec(IstwertGerundet) >= CDec(UEG) + (i - 1) * CDec(iTeil) And CDec(IstwertGerundet) < CDec(UEG) + i * CDec(iTeil) Then
                    HisKlasseAusw(MNr, i) = HisKlasseAusw(MNr, i) + 1
                    Exit For
                End If
            Next i
            ' A value equal to OEG is added to the last class here.
            If IstwertGerundet = OEG Then HisKlasseAusw(MNr, Val(MIni(MNr, 18))) = HisKlasseAusw(MNr, Val(MIni(MNr, 18))) + 1


            ' The bounds of the ±3s band around the overall mean.
            HisAusw(MNr).xqplus3s = HisAusw(MNr).Mittelwert + (3 * HisAusw(MNr).sqabw)
            HisAusw(MNr).xqminus3s = HisAusw(MNr).Mittelwert - (3 * HisAusw(MNr).sqabw)

            ' Cm is the tolerance over 6s, and Cmk is the nearer side over 3s. Example: limits
            ' 10.5/9.5, mean 10.1, s = 0.05 give Cm ≈ 3.33, cmo ≈ 2.67, cmu = 4, so Cmk ≈ 2.67.
            HisAusw(MNr).cm = (((Val(MIni(MNr, 7)) - Val(MIni(MNr, 8))) / (6 * HisAusw(MNr).sqabw)))

            cmo = ((Val(MIni(MNr, 7)) - HisAusw(MNr).Mittelwert) / (3 * HisAusw(MNr).sqabw))
            cmu = ((HisAusw(MNr).Mittelwert - Val(MIni(MNr, 8))) / (3 * HisAusw(MNr).sqabw))

            If cmo > cmu Then
                HisAusw(MNr).cmk = cmu
            Else
                HisAusw(MNr).cmk = cmo
            End If

            ' The cap keeps the floored deviations from producing huge indices.
            If HisAusw(MNr).cm > 9999 Then HisAusw(MNr).cm = 9999
            If HisAusw(MNr).cmk > 9999 Then HisAusw(MNr).cmk = 9999
            ' The first value seeds both min and max; after that they only widen.
            If HisAusw(MNr).NGesamt <= 1 Then
                HisAusw(MNr).max = IstwertGerundet
                HisAusw(MNr).min = IstwertGerundet
            Else
                If IstwertGerundet > HisAusw(MNr).max Then HisAusw(MNr).max = IstwertGerundet
                If IstwertGerundet < HisAusw(MNr).min Then HisAusw(MNr).min = IstwertGerundet
            End If


        End If

    End Sub



End Class
