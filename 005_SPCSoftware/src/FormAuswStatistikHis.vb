''' <summary>
''' Displays the statistics of one feature at a time from shared tables: the counts Gut, Ausschuss
''' and Nacharbeit as shares of NGesamt, limit values, spread values, and a horizontal bar histogram
''' of the class counts with one outlier row above and one below. The field MNr selects the feature,
''' indexes MIni, HisAusw and HisKlasseAusw, and is moved by the plus and minus buttons within 1 to
''' AllgAnzMerk. Load sets the language texts and the shared format string FStr before the first
''' AktuAnzeige. AktuAnzeige fills the labels, sets visibility and forces a repaint, and the Paint
''' handler then draws the chart through MKPicAuswhisFormular. Printing draws the same chart on a
''' fixed 700 by 400 area of the page and copies the label texts into a text block, so the labels
''' must already hold the current feature's values.
''' </summary>
Public Class FormAuswStatistikHis
    ''' <summary>
    ''' 1-based index of the displayed feature into MIni, HisAusw and HisKlasseAusw; the plus and
    ''' minus handlers keep it within 1 to AllgAnzMerk, and Load resets it to 1.
    ''' </summary>
    Dim MNr As Integer = 1
    ''' <summary>
    ''' Language texts filled by Sprache_anpassen: Text1 prefixes the feature number, Text2 and
    ''' Text3 caption the lower and upper outlier rows on screen and in print, and Text4 is the
    ''' printed title.
    ''' </summary>
    Dim Text1, Text2, Text3, Text4, Text5 As String
    ''' <summary>
    ''' Loads every caption from lngDLL by numeric text id; must run before AktuAnzeige and before
    ''' any painting, because both read Text1 to Text3.
    ''' </summary>
    Private Sub Sprache_anpassen()
        With lngDLL
            Me.Text = .loadtext(1800)
            CmdSortKrit.Text = .loadtext(1801)
            CmdEnd.Text = .loadtext(1802)
            Me.Text1 = .loadtext(1830)
            Me.Text2 = .loadtext(1831)
            Me.Text3 = .loadtext(1832)
            Me.Text4 = .loadtext(1833)
            Me.Text5 = .loadtext(1834)
            GroupBox1.Text = .loadtext(1810)
            LblZeitVom.Text = .loadtext(1811)
            LblZeitBis.Text = .loadtext(1812)
            LblGesamt.Text = .loadtext(1813)
            LblGut.Text = .loadtext(1814)
            LblAusschuss.Text = .loadtext(1815)
            LblNacharbeit.Text = .loadtext(1816)
            ' These two captions are built from Text2 and Text3, so the Me.Text2 and Me.Text3
            ' assignments above must stay before them.
            LblUTunter.Text = "<<" + Me.Text2
            LblOTueber.Text = Me.Text3 + ">>"
            LblUT.Text = .loadtext(1817)
            Lbl3sMinus.Text = .loadtext(1818)
            LblNennmass.Text = .loadtext(1819)
            LblMittel.Text = .loadtext(1820)
            Lbl3sPlus.Text = .loadtext(1821)
            LblOT.Text = .loadtext(1822)
            LblMax.Text = .loadtext(1823)
            LblMin.Text = .loadtext(1824)
            Lblcm.Text = .loadtext(1825)
            Lblcmk.Text = .loadtext(1826)
            Lbls.Text = .loadtext(1827)
        End With
    End Sub
    ''' <summary>
    ''' Fills every label for feature MNr from HisAusw and MIni, hides or shows the
    ''' tolerance-related rows, then forces the chart to repaint; it is called on Load, on
    ''' Activated, on navigation and after each dialog.
    ''' </summary>
    Private Sub AktuAnzeige()

        LblMerkNr.Text = Me.Text1 & " " & CStr(MNr)
        LblMerkBenenn.Text = MIni(MNr, 3)

        LblZeitVomWert.Text = HisAusw(MNr).AnfDatTime
        LblZeitBisWert.Text = HisAusw(MNr).EndDatTime
        LblGesamtWert.Text = HisAusw(MNr).NGesamt
        ' The total row is set to the full share; this text is fixed with a comma separator, while
        ' the computed shares below go through Format and so follow the current culture.
        LblGesamtProz.Text = "100,00%"
        Dim PrValue As Single
        ' Share of good parts, guarded against a zero total: e.g. Gut 45 of NGesamt 50 gives 0.9,
        ' shown as 90.00% with the culture's separator; with NGesamt 0 all three shares show
        ' 0.00%.
        If HisAusw(MNr).NGesamt <> 0 Then PrValue = HisAusw(MNr).Gut / HisAusw(MNr).NGesamt Else PrValue = 0
        LblGutProz.Text = Format(PrValue * 100, "0.00") & "%"
        LblGutWert.Text = HisAusw(MNr).Gut
        If HisAusw(MNr).NGesamt <> 0 Then PrValue = HisAusw(MNr).Ausschuss / HisAusw(MNr).NGesamt Else PrValue = 0
        LblAusschussProz.Text = Format(PrValue * 100, "0.00") & "%"
        LblAusschussWert.Text = HisAusw(MNr).Ausschuss
        If HisAusw(MNr).NGesamt <> 0 Then PrValue = HisAusw(MNr).Nacharbeit / HisAusw(MNr).NGesamt Else PrValue = 0
        LblNachProz.Text = Format(PrValue * 100, "0.00") & "%"
        LblNachWert.Text = HisAusw(MNr).Nacharbeit

        ' The outlier counts below and above the limits are shown raw, without a percentage.
        LblUTunterWert.Text = HisAusw(MNr).unterUT
        LblOTueberWert.Text = HisAusw(MNr).ueberOT
        ' Column 4 of the feature's MIni row is the base value; the lower label adds column 8 and
        ' the upper label adds column 7. E.g. base 10, column 8 -0.5 and column 7 0.5 with FStr
        ' '###0.00' show 9.50 and 10.50.
        LblUTWert.Text = Format(Val(MIni(MNr, 4)) + Val(MIni(MNr, 8)), FStr)
        LblOTWert.Text = Format(Val(MIni(MNr, 4)) + Val(MIni(MNr, 7)), FStr)
        ' The ±3s, mean, max and min values are added to the column 4 base before formatting,
        ' while cm, cmk and sqabw below are formatted as stored.
        Lbl3sMinusWert.Text = Format(Val(MIni(MNr, 4)) + HisAusw(MNr).xqminus3s, FStr)
        Lbl3sPlusWert.Text = Format(Val(MIni(MNr, 4)) + HisAusw(MNr).xqplus3s, FStr)
        LblNennmassWert.Text = Format(Val(MIni(MNr, 4)), FStr)
        LblMittelWert.Text = Format(Val(MIni(MNr, 4)) + HisAusw(MNr).Mittelwert, FStr)
        LblcmWert.Text = Format(HisAusw(MNr).cm, FStr)
        LblcmkWert.Text = Format(HisAusw(MNr).cmk, FStr)
        LblsWert.Text = Format(HisAusw(MNr).sqabw, FStr)
        LblMaxWert.Text = Format(Val(MIni(MNr, 4)) + HisAusw(MNr).max, FStr)
        LblMinWert.Text = Format(Val(MIni(MNr, 4)) + HisAusw(MNr).min, FStr)

        'Bei einem Merkmal ohne Toleranzen oder mit Fehlern Anzeige unterdrücken
        If MIni(MNr, 2) = "2" Then
            ' Hiding the panel and these rows leaves only the time range and the total, good and
            ' scrap rows visible.
            PicAuswHis.Visible = False
            LblNacharbeit.Visible = False
            LblNachProz.Visible = False
            LblNachWert.Visible = False
            LblUTunter.Visible = False
            LblOTueber.Visible = False
            LblUT.Visible = False
            LblOT.Visible = False
            Lbl3sMinus.Visible = False
            Lbl3sPlus.Visible = False
            LblNennmass.Visible = False
            LblMittel.Visible = False
            Lblcm.Visible = False
            Lblcmk.Visible = False
            Lbls.Visible = False
            LblMax.Visible = False
            LblMin.Visible = False
            LblUTunterWert.Visible = False
            LblOTueberWert.Visible = False
            LblUTWert.Visible = False
            LblOTWert.Visible = False
            Lbl3sMinusWert.Visible = False
            Lbl3sPlusWert.Visible = False
            LblNennmassWert.Visible = False
            LblMittelWert.Visible = False
            LblcmWert.Visible = False
            LblcmkWert.Visible = False
            LblsWert.Visible = False
            LblMaxWert.Visible = False
            LblMinWert.Visible = False
        Else
            ' Everything hidden in the branch above is shown again here, because the same controls
            ' would otherwise stay hidden after stepping away from a feature whose column 2 is
            ' '2'.
            PicAuswHis.Visible = True
            LblNacharbeit.Visible = True
            LblNachProz.Visible = True
            LblNachWert.Visible = True
            LblUTunter.Visible = True
            LblOTueber.Visible = True
            LblUT.Visible = True
            LblOT.Visible = True
            Lbl3sMinus.Visible = True
            Lbl3sPlus.Visible = True
            LblNennmass.Visible = True
            LblMittel.Visible = True
            Lblcm.Visible = True
            Lblcmk.Visible = True
            Lbls.Visible = True
            LblMax.Visible = True
            LblMin.Visible = True
            LblUTunterWert.Visible = True
            LblOTueberWert.Visible = True
            LblUTWert.Visible = True
            LblOTWert.Visible = True
            Lbl3sMinusWert.Visible = True
            Lbl3sPlusWert.Visible = True
            LblNennmassWert.Visible = True
            LblMittelWert.Visible = True
            LblcmWert.Visible = True
            LblcmkWert.Visible = True
            LblsWert.Visible = True
            LblMaxWert.Visible = True
            LblMinWert.Visible = True
        End If
        ' Runs after the visibility branch so it overrides the Else path: with KuOp001NoCP set,
        ' the cm, cmk and s rows stay hidden for every feature.
        If KuOp001NoCP Then
            Lblcm.Visible = False
            Lblcmk.Visible = False
            Lbls.Visible = False

            LblcmWert.Visible = False
            LblcmkWert.Visible = False
            LblsWert.Visible = False
        End If

        ' Refresh repaints the panel at once, which calls MKPicAuswhisFormular for the new MNr
        ' through the Paint handler.
        PicAuswHis.Refresh()

    End Sub


    ''' <summary>
    ''' Steps to the next feature only while one exists, shows the minus button again and redraws;
    ''' e.g. with AllgAnzMerk 3, stepping from 2 to 3 hides the plus button through the check below.
    ''' </summary>
    Private Sub CmdPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPlus.Click
        If MNr < AllgAnzMerk Then
            MNr += 1
            CmdMinus.Visible = True

            AktuAnzeige()

        End If
        ' Checked even when no step happened, so standing on the last feature leaves the button
        ' hidden.
        If MNr >= AllgAnzMerk Then CmdPlus.Visible = False
    End Sub

    ''' <summary>
    ''' Mirror of CmdPlus_Click: steps back while MNr is above 1 and hides the minus button once the
    ''' first feature is reached.
    ''' </summary>
    Private Sub CmdMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdMinus.Click
        If MNr > 1 Then
            MNr -= 1
            CmdPlus.Visible = True
            AktuAnzeige()

        End If
        If MNr = 1 Then CmdMinus.Visible = False
    End Sub

    ''' <summary>
    ''' Draws the histogram of feature MNr (the parameter, which shadows the field) into the panel's
    ''' paint graphics and then rewrites the statistic labels. Rows from the top are the lower
    ''' outlier, classes 1 to N with N taken from column 18 of MIni, and the upper outlier. Bar
    ''' lengths are scaled so that the largest count spans from BreiteG to BreiteB.
    ''' </summary>
    Public Sub MKPicAuswhisFormular(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal MNr As Integer)

        Dim W, H, BreiteG, BreiteB, BreiteM As Integer
        Dim LnColor As Brush
        Dim Bx As Single

        Dim X, Y, Xq As Integer
        Dim RZmax, BLinks, Lnbr, i As Integer
        Dim NRZ As Long
        Dim UT, UT1, OT, OT2 As Single

        Dim MWab As Single
        Dim Asstr As String

        Dim myFormat As System.Drawing.StringFormat
        Dim hist1, Font1 As Font
        Dim MEASURE As SizeF

        Dim Sx, Sy, Sx2, Sx1, Sy1 As Integer

        ' The layout scales with the control's client size, so a partial repaint draws the same
        ' chart as a full one.
        W = PicAuswHis.ClientSize.Width
        H = PicAuswHis.ClientSize.Height
        ' Horizontal layout as fractions of the width: bars start at 40% and may reach 99%,
        ' captions sit at 2% and the range text at 50%. E.g. W 500 gives BreiteG 200, BreiteB 495
        ' and 295 px of bar length in osu.
        BreiteG = CInt(W * 0.4)
        BreiteB = CInt(W * 0.99)
        Sx1 = CInt(W * 0.02)
        Sx = CInt(W * 0.02)
        Xq = CInt(W * 0.5)

        ' Base right edges of the percent column (11%) and the count column (25%); each is widened
        ' later by the measured width of a sample text so that right-aligned numbers fit. Sy1 and
        ' Sy place two gray separator lines.
        BreiteM = CInt(W * 0.11)
        Sx2 = CInt(W * 0.25)
        Sy1 = CInt(W * 0.1)
        Sy = CInt(W * 0.24)
        BLinks = BreiteG
        Dim osu, osu1 As Integer
        ' The histogram band runs from 5% to 95% of the height; e.g. H 400 gives 20 to 380, so Y_H
        ' is 360 px.
        Dim DStriche As Integer = CInt(H * 0.05)
        Dim DStricheZ As Integer = CInt(H * 0.95)
        Dim Y_H As Integer  'die Hoehe des Histogramms in Pixel

        Dim LnUtxIndn As Integer
        Dim ZngHoehe As Single      'der Verhältnis der Einteilung in Bezug auf die Histogramms
        Dim yposanz As Integer

        Dim SplitxInt, Titelxpos As Integer
        Dim HStxt0 As Integer

        osu = BreiteB - BreiteG
        Y_H = DStricheZ - DStriche
        LnUtxIndn = 5
        ZngHoehe = 0.8
        HStxt0 = CInt(H * (ZngHoehe + 0.02))
        Titelxpos = CInt(H * (ZngHoehe - 0.15))
        yposanz = 1
        osu1 = 0

        RZmax = 0
        NRZ = 0
        MWab = 0
        Dim alarm As Boolean = False
        hist1 = New Font("Arial", 10, System.Drawing.FontStyle.Regular)
        MEASURE = New SizeF

        e.Graphics.Clear(Color.White)
        'Determine largest Number in Histogram
        If HisAusw(MNr).ueberOT > NRZ Then NRZ = HisAusw(MNr).ueberOT
        ' NRZ starts at 0 and ends as the largest of both outlier counts and all class counts,
        ' which sets the bar scale.
        If HisAusw(MNr).unterUT > NRZ Then NRZ = HisAusw(MNr).unterUT
        For i = 1 To Val(MIni(MNr, 18))
            If HisKlasseAusw(MNr, i) > NRZ Then NRZ = HisKlasseAusw(MNr, i)
        Next i

        ' Pixels per counted part, so the largest row fills osu exactly; e.g. osu 295 and NRZ 59
        ' give 5 px per part, and a class with 12 parts gets a 60 px bar.
        MWab = osu / NRZ
        ' Row height: the N classes plus the two outlier rows share Y_H; e.g. Y_H 360 with 10
        ' classes gives 30 px per row.
        Bx = Y_H / (Val(MIni(MNr, 18)) + 2)
        ' From here on, any runtime error makes execution continue with the next statement, so the
        ' rest of the drawing and the Dispose calls at the end still run.
        On Error Resume Next
        'Oberer Aussreißer -- ueberobereGW
        If HisAusw(MNr).ueberOT > 0 Then
            LnColor = Brushes.Red
            X = BreiteG
            ' The upper outlier bar sits in row N+1, directly below the last class row.
            Y = DStriche + (Val(MIni(MNr, 18)) + 1) * Bx
            Lnbr = CInt(MWab * HisAusw(MNr).ueberOT)
            e.Graphics.FillRectangle(LnColor, X, Y, Lnbr, Bx)

        End If
        'unterer Aussreißer -- unteresteUGW
        If HisAusw(MNr).unterUT > 0 Then
            LnColor = Brushes.Red
            X = BreiteG
            Y = DStriche
            Lnbr = CInt(MWab * HisAusw(MNr).unterUT)
            e.Graphics.FillRectangle(LnColor, X, Y, Lnbr, Bx)
            ' Only the screen version records the lower outlier bar's x position into the shared
            ' HisIndex entry 1.
            HisIndex(1).XIndex = 1
            HisIndex(1).XPos = X
        End If
        'die Histogrammbalken mit Werte
        LnColor = Brushes.Green
        ' Class i goes into row i; an empty class draws no bar but keeps its row.
        For i = 1 To (Val(MIni(MNr, 18)))
            If HisKlasseAusw(MNr, i) > 0 Then
                X = BreiteG
                Y = DStriche + i * Bx
                Lnbr = CInt(MWab * HisKlasseAusw(MNr, i))
                e.Graphics.FillRectangle(LnColor, X, Y, Lnbr, Bx)
            End If
        Next i
        e.Graphics.DrawLine(Pens.LightGray, Sy1, DStriche, Sy1, DStricheZ)
        e.Graphics.DrawLine(Pens.LightGray, Sy, DStriche, Sy, DStricheZ)
        e.Graphics.DrawLine(Pens.LightGray, BLinks, DStriche, BLinks, DStricheZ)
        ' The black axis is drawn after the gray lines, on the same x as BLinks, so it stays on
        ' top.
        e.Graphics.DrawLine(Pens.Black, BreiteG, DStriche, BreiteG, DStricheZ)
        'die X-Achse
        For i = 0 To Val(MIni(MNr, 18)) + 2
            ' N+3 grid lines bound the N+2 rows, and each one also gets a black tick reaching
            ' LnUtxIndn px to each side of the axis.
            e.Graphics.DrawLine(Pens.LightGray, 0, DStriche + CInt(i * Bx), W, DStriche + CInt(i * Bx))
            e.Graphics.DrawLine(Pens.Black, BreiteG - LnUtxIndn, DStriche + CInt(i * Bx), BreiteG + LnUtxIndn, DStriche + CInt(i * Bx))
        Next i

        myFormat = New StringFormat(StringFormatFlags.DirectionVertical)
        SplitxInt = 10


        ' The font size follows the row height so the text fits a row; e.g. Bx 30 gives 12 pt and
        ' Bx 16 gives 9 pt. Below 7 px the default of 10 stays, but no row text is drawn at all.
        If Bx >= 20 Then
            SplitxInt = 12
        ElseIf Bx >= 18 Then
            SplitxInt = 10
        ElseIf Bx >= 15 Then
            SplitxInt = 9
        ElseIf Bx >= 12 Then
            SplitxInt = 7
        ElseIf Bx >= 10 Then
            SplitxInt = 6
        ElseIf Bx >= 9 Then
            SplitxInt = 5
        ElseIf Bx >= 7 Then
            SplitxInt = 4
        End If
        Font1 = New Font("Arial", SplitxInt, FontStyle.Bold)
        ' The class width spreads the span from the column 8 limit to the column 7 limit over N
        ' classes, and the first boundary is the base plus column 8. E.g. base 10, -0.5, 0.5 and N
        ' 10 give width 0.1 and rows '<< 9.50', '9.50 - 9.60' up to '10.40 - 10.50', then '10.50
        ' >>'.
        UT1 = (Val(MIni(MNr, 7)) - Val(MIni(MNr, 8))) / Val(MIni(MNr, 18))
        OT = Val(MIni(MNr, 4)) + Val(MIni(MNr, 8))

        ' Measured sample widths widen the percent, count and class-number columns so their right
        ' edges clear the widest expected text in the chosen font.
        MEASURE = e.Graphics.MeasureString("100,00%", Font1)
        BreiteM += MEASURE.Width

        MEASURE = e.Graphics.MeasureString("10000", Font1)
        Sx2 += MEASURE.Width

        MEASURE = e.Graphics.MeasureString("100", Font1)
        Sx1 += MEASURE.Width

        If Bx >= 7 Then
            ' OT2 is reused as each row's share of the total, and it is 0 when NGesamt is 0.
            If HisAusw(MNr).NGesamt <> 0 Then OT2 = HisAusw(MNr).unterUT / HisAusw(MNr).NGesamt Else OT2 = 0

            e.Graphics.DrawString("<< " & Me.Text2, Font1, Brushes.Black, Sx, DStriche + 0 * Bx)
            Asstr = CStr(HisAusw(MNr).unterUT)
            MEASURE = e.Graphics.MeasureString(Asstr, Font1)
            ' Counts and percents are right-aligned by subtracting their own measured width from
            ' the column edge.
            e.Graphics.DrawString(Asstr, Font1, Brushes.Black, Sx2 - MEASURE.Width, DStriche + 0 * Bx)
            Asstr = Format(OT2 * 100, "#0.00") & "%"
            MEASURE = e.Graphics.MeasureString(Asstr, Font1)

            e.Graphics.DrawString(Asstr, Font1, Brushes.Black, BreiteM - MEASURE.Width, DStriche + 0 * Bx)
            e.Graphics.DrawString("<< " & Format(OT, FStr), Font1, Brushes.Black, Xq, DStriche + 0 * Bx)
            ' UT and OT walk the class boundaries: each row prints the pair and then moves both up
            ' by one class width.
            UT = OT
            OT += UT1
            For i = 1 To Val(MIni(MNr, 18))
                If HisAusw(MNr).NGesamt <> 0 Then OT2 = HisKlasseAusw(MNr, i) / HisAusw(MNr).NGesamt Else OT2 = 0
                Asstr = CStr(i)
                MEASURE = e.Graphics.MeasureString(Asstr, Font1)
                e.Graphics.DrawString(i, Font1, Brushes.Black, Sx1 - MEASURE.Width, DStriche + i * Bx)
                Asstr = CStr(HisKlasseAusw(MNr, i))
                MEASURE = e.Graphics.MeasureString(Asstr, Font1)
                e.Graphics.DrawString(Asstr, Font1, Brushes.Black, Sx2 - MEASURE.Width, DStriche + i * Bx)
                Asstr = Format(OT2 * 100, "#0.00") & "%"
                MEASURE = e.Graphics.MeasureString(Asstr, Font1)
                e.Graphics.DrawString(Asstr, Font1, Brushes.Black, BreiteM - MEASURE.Width, DStriche + i * Bx)
                e.Graphics.DrawString(Format(UT, FStr) & " - " & Format(OT, FStr), Font1, Brushes.Black, Xq, DStriche + i * Bx)
                UT = OT
                OT += UT1
            Next i
            If HisAusw(MNr).NGesamt <> 0 Then OT2 = HisAusw(MNr).ueberOT / HisAusw(MNr).NGesamt Else OT2 = 0
            ' After the loop i equals N+1, so this text lands in the upper outlier row next to its
            ' red bar.
            e.Graphics.DrawString(">> " & Me.Text3, Font1, Brushes.Black, Sx, DStriche + i * Bx)
            Asstr = CStr(HisAusw(MNr).ueberOT)
            MEASURE = e.Graphics.MeasureString(Asstr, Font1)
            e.Graphics.DrawString(Asstr, Font1, Brushes.Black, Sx2 - MEASURE.Width, DStriche + i * Bx)
            Asstr = Format(OT2 * 100, "#0.00") & "%"
            MEASURE = e.Graphics.MeasureString(Asstr, Font1)

            e.Graphics.DrawString(Asstr, Font1, Brushes.Black, BreiteM - MEASURE.Width, DStriche + i * Bx)
            e.Graphics.DrawString(Format(UT, FStr) & " >>", Font1, Brushes.Black, Xq, DStriche + i * Bx)

        End If

        ' The labels are written again here for the feature passed in, so they also follow any
        ' repaint.
        LblMerkNr.Text = Me.Text1 & " " & CStr(MNr)
        LblMerkBenenn.Text = MIni(MNr, 3)

        LblZeitVomWert.Text = HisAusw(MNr).AnfDatTime
        LblZeitBisWert.Text = HisAusw(MNr).EndDatTime
        LblGesamtWert.Text = HisAusw(MNr).NGesamt
        LblGesamtProz.Text = "100,00%"
        If HisAusw(MNr).NGesamt <> 0 Then OT2 = HisAusw(MNr).Gut / HisAusw(MNr).NGesamt Else OT2 = 0
        LblGutProz.Text = Format(OT2 * 100, "0.00") & "%"
        LblGutWert.Text = HisAusw(MNr).Gut
        If HisAusw(MNr).NGesamt <> 0 Then OT2 = HisAusw(MNr).Ausschuss / HisAusw(MNr).NGesamt Else OT2 = 0
        LblAusschussProz.Text = Format(OT2 * 100, "0.00") & "%"
        LblAusschussWert.Text = HisAusw(MNr).Ausschuss
        If HisAusw(MNr).NGesamt <> 0 Then OT2 = HisAusw(MNr).Nacharbeit / HisAusw(MNr).NGesamt Else OT2 = 0
        LblNachProz.Text = Format(OT2 * 100, "0.00") & "%"
        LblNachWert.Text = HisAusw(MNr).Nacharbeit

        LblUTunterWert.Text = HisAusw(MNr).unterUT
        LblOTueberWert.Text = HisAusw(MNr).ueberOT
        LblUTWert.Text = Format(Val(MIni(MNr, 4)) + Val(MIni(MNr, 8)), FStr)
        LblOTWert.Text = Format(Val(MIni(MNr, 4)) + Val(MIni(MNr, 7)), FStr)
        Lbl3sMinusWert.Text = Format(Val(MIni(MNr, 4)) + HisAusw(MNr).xqminus3s, FStr)
        Lbl3sPlusWert.Text = Format(Val(MIni(MNr, 4)) + HisAusw(MNr).xqplus3s, FStr)
        LblNennmassWert.Text = Format(Val(MIni(MNr, 4)), FStr)
        LblMittelWert.Text = Format(Val(MIni(MNr, 4)) + HisAusw(MNr).Mittelwert, FStr)

        ' With KuOp001NoCP set, the cm, cmk, s, max and min labels keep their earlier text.
        If Not KuOp001NoCP Then
            LblcmWert.Text = Format(HisAusw(MNr).cm, FStr)
            LblcmkWert.Text = Format(HisAusw(MNr).cmk, FStr)
            LblsWert.Text = Format(HisAusw(MNr).sqabw, FStr)
            LblMaxWert.Text = Format(Val(MIni(MNr, 4)) + HisAusw(MNr).max, FStr)
            LblMinWert.Text = Format(Val(MIni(MNr, 4)) + HisAusw(MNr).min, FStr)
        End If
        ' Both fonts are created on each paint, so they are released here.
        hist1.Dispose()
        Font1.Dispose()
        myFormat.Dispose()
    End Sub


    ''' <summary>
    ''' Every repaint draws the feature currently selected by the MNr field.
    ''' </summary>
    Private Sub PicAuswHis_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PicAuswHis.Paint

        MKPicAuswhisFormular(e, MNr)


    End Sub

    ''' <summary>
    ''' Refreshes the labels and the chart each time the form is activated, e.g. when returning to
    ''' it from another window.
    ''' </summary>
    Private Sub FormAuswStatistikHis_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        AktuAnzeige()
    End Sub

    ''' <summary>
    ''' Sets up the form in a fixed order: feature 1, button font, language texts, number format,
    ''' then the first display, because AktuAnzeige reads the texts and FStr.
    ''' </summary>
    Private Sub FormAuswStatistikHis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim hist1, hist11, hist2 As Font

        hist1 = New Font("Sans Serif", 8, FontStyle.Bold)
        hist11 = New Font("Sans Serif", 10, FontStyle.Bold)
        hist2 = New Font("Sans Serif", 12, FontStyle.Bold)

        MNr = 1
        ' The sort-criteria button gets a smaller bold font for 'ES' (8 pt) and 'IT' (10 pt) than
        ' for any other NationKenn (12 pt).
        Select Case NationKenn
            Case "ES"
                Me.CmdSortKrit.Font = hist1
            Case "IT"
                Me.CmdSortKrit.Font = hist11
            Case Else
                Me.CmdSortKrit.Font = hist2
        End Select

        Sprache_anpassen()
        'nachkomma
        Select Case AllgAnzNachkomma
            ' The shared FStr fixes the decimals for all values on screen and in print: e.g. 2
            ' gives '###0.00', so 3.1 shows as 3.10. Any setting outside 0 to 4 shows 1 to 4
            ' decimals, so 3.1 stays 3.1.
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

        AktuAnzeige()
        ' Navigation starts at feature 1, so the minus button is hidden and the plus button
        ' appears only when there is more than one feature.
        CmdMinus.Visible = False
        CmdPlus.Visible = False
        If AllgAnzMerk > 1 Then CmdPlus.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the criteria dialog modally and redraws afterwards from the shared tables as they
    ''' stand when it closes.
    ''' </summary>
    Private Sub CmdSortKrit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSortKrit.Click
        FormAuswKriterien.ShowDialog()
        AktuAnzeige()
    End Sub

    Private Sub CmdGarant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGarant.Click
        ' Opens FormWeb modally, so this handler waits until that form closes.
        FormWeb.ShowDialog()
    End Sub

    ''' <summary>
    ''' Lets the user pick a printer through FormDruckerWaehlen, which receives PrintDocument1; on
    ''' OK the document prints in portrait, which raises PrintPage for the current feature.
    ''' </summary>
    Private Sub DruckenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripButton.Click
        Dim DruckerWahlForm As FormDruckerWaehlen = New FormDruckerWaehlen
        Dim Druckername As String
        DruckerWahlForm.prdoc = Me.PrintDocument1
        If DruckerWahlForm.ShowDialog = DialogResult.OK Then
            Druckername = PrintDocument1.PrinterSettings.PrinterName
            PrintDocument1.DefaultPageSettings.Landscape = False
            Me.PrintDocument1.Print()
        End If
        DruckerWahlForm.Dispose()
        ' The display is refreshed after the dialog has been disposed.
        AktuAnzeige()
    End Sub

    ''' <summary>
    ''' Draws one page per print: the histogram first, then the statistics block, then
    ''' PrinterFormular.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim g As Graphics = e.Graphics
        ' Must come first because PrintPicAuswhisFormular clears the page graphics to white, which
        ' would erase anything drawn before it; the histogram sits 70 px right and 650 px down.
        PrintPicAuswhisFormular(e, MNr, 70, 650)
        PrintMerkAuswHisFormular(e, MNr, Val(MIni(MNr, 4)), Val(MIni(MNr, 7)), Val(MIni(MNr, 8)))
        PrinterFormular(e)
    End Sub

    ''' <summary>
    ''' Writes the statistics as a text block from the current label texts, so AktuAnzeige must
    ''' already have filled them for MNr. Rows sit one line height apart from y 160, with values
    ''' right-aligned at two column edges.
    ''' </summary>
    Private Sub PrintMerkAuswHisFormular(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal MNr As Integer, ByVal Nennmass As Single, ByVal OT As Single, ByVal UT As Single)

        Dim g As Graphics = e.Graphics
        Dim Asstr As String
        Dim hist2, hist3, hist4, hist5 As Font

        Dim koord As SizeF = New SizeF
        Dim pen1 As Pen

        Dim XPos, YPos As Integer


        pen1 = New Pen(Color.Black, 2)
        Dim br1 As Brush = Brushes.Black
        'Fonts
        hist2 = New Font("Arial", 14, FontStyle.Bold)
        hist3 = New Font(hist2, FontStyle.Underline)
        hist4 = New Font("Arial", 10, FontStyle.Bold)
        hist5 = New Font("Arial", 9, FontStyle.Bold)

        XPos = 70
        ' Starting point of the text block; the title is placed one of its own line heights above
        ' y 160.
        YPos = 160

        Asstr = Me.Text4
        koord = g.MeasureString(Asstr, hist3)
        g.DrawString(Asstr, hist3, br1, XPos, YPos - koord.Height * 1)

        Asstr = LblMerkNr.Text
        koord = g.MeasureString(Asstr, hist4)
        ' Row n of the block is drawn at 160 plus n line heights of the 10 pt font.
        g.DrawString(LblMerkNr.Text, hist4, br1, XPos, YPos + koord.Height * 1)

        Asstr = LblMerkBenenn.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, XPos, YPos + koord.Height * 2)

        Asstr = LblZeitVom.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, XPos, YPos + koord.Height * 3)

        Asstr = LblZeitVomWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 260, YPos + koord.Height * 3)

        Asstr = LblZeitBis.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, XPos, YPos + koord.Height * 4)

        Asstr = LblZeitBisWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 260, YPos + koord.Height * 4)

        Asstr = LblGesamt.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, XPos, YPos + koord.Height * 5)

        Asstr = LblGesamtProz.Text
        koord = g.MeasureString(LblGesamtProz.Text, hist4)
        ' XPos becomes the right edge of the percent column, 260 plus the width of the total's
        ' percent text, and the later percent values are right-aligned against it.
        XPos = CInt(260 + koord.Width)
        g.DrawString(Asstr, hist4, br1, XPos - koord.Width, YPos + koord.Height * 5)

        Asstr = LblGesamtWert.Text
        koord = g.MeasureString(LblGesamtWert.Text, hist4)
        ' YPos is reused as the right edge of the count column, 360 plus the width of the total
        ' count. From here on, row positions use the literal 160 because YPos no longer holds the
        ' base y.
        YPos = CInt(360 + koord.Width)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 5)

        Asstr = LblGut.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 6)

        Asstr = LblGutProz.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, XPos - koord.Width, 160 + koord.Height * 6)

        Asstr = LblGutWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 6)

        Asstr = LblAusschuss.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 7)

        Asstr = LblAusschussProz.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, XPos - koord.Width, 160 + koord.Height * 7)

        Asstr = LblAusschussWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 7)

        Asstr = LblNacharbeit.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 8)

        Asstr = LblNachProz.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, XPos - koord.Width, 160 + koord.Height * 8)

        Asstr = LblNachWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 8)

        Asstr = LblUTunter.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 9)

        Asstr = LblUTunterWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 9)

        Asstr = LblOTueber.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 10)

        Asstr = LblOTueberWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 10)

        ' Row 11 stays empty as a gap before the limit and statistic rows, and rows 18 and 21 are
        ' left empty the same way.
        Asstr = LblUT.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 12)

        Asstr = LblUTWert.Text
        koord = g.MeasureString(Asstr, hist4)
        ' From here on, each value is followed by the unit text from Einheit, indexed by column 5
        ' of the feature's MIni row and placed 5 px right of the count column edge.
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 12)
        'Einheit
        g.DrawString(Einheit(CInt(MIni(MNr, 5))), hist4, br1, YPos + 5, 160 + koord.Height * 12)

        Asstr = Lbl3sMinus.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 13)

        Asstr = Lbl3sMinusWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 13)
        'Einheit
        g.DrawString(Einheit(CInt(MIni(MNr, 5))), hist4, br1, YPos + 5, 160 + koord.Height * 13)

        Asstr = LblNennmass.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 14)

        Asstr = LblNennmassWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 14)
        'Einheit
        g.DrawString(Einheit(CInt(MIni(MNr, 5))), hist4, br1, YPos + 5, 160 + koord.Height * 14)

        Asstr = LblMittel.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 15)

        Asstr = LblMittelWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 15)
        'Einheit
        g.DrawString(Einheit(CInt(MIni(MNr, 5))), hist4, br1, YPos + 5, 160 + koord.Height * 15)

        Asstr = Lbl3sPlus.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 16)

        Asstr = Lbl3sPlusWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 16)
        'Einheit
        g.DrawString(Einheit(CInt(MIni(MNr, 5))), hist4, br1, YPos + 5, 160 + koord.Height * 16)

        Asstr = LblOT.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 17)

        Asstr = LblOTWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 17)
        'Einheit
        g.DrawString(Einheit(CInt(MIni(MNr, 5))), hist4, br1, YPos + 5, 160 + koord.Height * 17)

        Asstr = LblMax.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 19)

        Asstr = LblMaxWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 19)
        'Einheit
        g.DrawString(Einheit(CInt(MIni(MNr, 5))), hist4, br1, YPos + 5, 160 + koord.Height * 19)

        Asstr = LblMin.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 20)

        Asstr = LblMinWert.Text
        koord = g.MeasureString(Asstr, hist4)
        g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 20)
        'Einheit
        g.DrawString(Einheit(CInt(MIni(MNr, 5))), hist4, br1, YPos + 5, 160 + koord.Height * 20)

        ' The cm, cmk and s rows (22 to 24) are printed only when KuOp001NoCP is not set.
        If Not KuOp001NoCP Then
            Asstr = Lblcm.Text
            koord = g.MeasureString(Asstr, hist4)
            g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 22)

            Asstr = LblcmWert.Text
            koord = g.MeasureString(Asstr, hist4)
            g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 22)
            'Einheit
            g.DrawString(Einheit(CInt(MIni(MNr, 5))), hist4, br1, YPos + 5, 160 + koord.Height * 22)

            Asstr = Lblcmk.Text
            koord = g.MeasureString(Asstr, hist4)
            g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 23)

            Asstr = LblcmkWert.Text
            koord = g.MeasureString(Asstr, hist4)
            g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 23)
            'Einheit
            g.DrawString(Einheit(CInt(MIni(MNr, 5))), hist4, br1, YPos + 5, 160 + koord.Height * 23)

            Asstr = Lbls.Text
            koord = g.MeasureString(Asstr, hist4)
            g.DrawString(Asstr, hist4, br1, 70, 160 + koord.Height * 24)

            Asstr = LblsWert.Text
            koord = g.MeasureString(Asstr, hist4)
            g.DrawString(Asstr, hist4, br1, YPos - koord.Width, 160 + koord.Height * 24)
            'Einheit
            g.DrawString(Einheit(CInt(MIni(MNr, 5))), hist4, br1, YPos + 5, 160 + koord.Height * 24)
        End If

        ' All pens and fonts created here are released.
        pen1.Dispose()
        hist2.Dispose()
        hist3.Dispose()
        hist4.Dispose()
        hist5.Dispose()
    End Sub

    ''' <summary>
    ''' Print counterpart of MKPicAuswhisFormular: same rows, scale and text, but on a fixed 700 by
    ''' 400 area shifted by XOffset and YOffset, and without touching the labels or HisIndex.
    ''' </summary>
    Public Sub PrintPicAuswhisFormular(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal MNr As Integer, ByVal XOffset As Integer, ByVal YOffset As Integer)

        Dim W, H, BreiteG, BreiteB, BreiteM As Integer
        Dim LnColor As Brush
        Dim Bx As Single

        Dim X, Y, Xq As Integer
        Dim RZmax, BLinks, Lnbr, i As Integer
        Dim NRZ As Long
        Dim UT, UT1, OT, OT2 As Single

        Dim MWab As Single
        Dim Asstr As String

        Dim myFormat As System.Drawing.StringFormat
        Dim hist1, Font1 As Font
        Dim MEASURE As SizeF

        Dim Sx, Sy, Sx2, Sx1, Sy1 As Integer

        ' Fixed print area: BreiteG 280 and BreiteB 693 give bars up to 413 px, while DStriche 20
        ' and DStricheZ 380 give Y_H 360, e.g. 30 px rows for 10 classes.
        W = 700
        H = 400
        BreiteG = CInt(W * 0.4)
        BreiteB = CInt(W * 0.99)
        Sx1 = CInt(W * 0.02)
        Sx = CInt(W * 0.02)
        Xq = CInt(W * 0.5)

        BreiteM = CInt(W * 0.11)
        Sx2 = CInt(W * 0.25)
        Sy1 = CInt(W * 0.1)
        Sy = CInt(W * 0.24)
        BLinks = BreiteG
        Dim osu, osu1 As Integer
        Dim DStriche As Integer = CInt(H * 0.05)
        Dim DStricheZ As Integer = CInt(H * 0.95)
        Dim Y_H As Integer  'die Hoehe des Histogramms in Pixel

        Dim LnUtxIndn As Integer
        Dim ZngHoehe As Single      'der Verhältnis der Einteilung in Bezug auf die Histogramms
        Dim yposanz As Integer

        Dim SplitxInt, Titelxpos As Integer
        Dim HStxt0 As Integer

        osu = BreiteB - BreiteG
        Y_H = DStricheZ - DStriche
        LnUtxIndn = 5
        ZngHoehe = 0.8
        HStxt0 = CInt(H * (ZngHoehe + 0.02))
        Titelxpos = CInt(H * (ZngHoehe - 0.15))
        yposanz = 1
        osu1 = 0

        RZmax = 0
        NRZ = 0
        MWab = 0
        Dim alarm As Boolean = False
        hist1 = New Font("Arial", 10, System.Drawing.FontStyle.Regular)
        MEASURE = New SizeF

        ' Clears the whole page graphics, so nothing drawn before this call survives.
        e.Graphics.Clear(Color.White)
        'Determine largest Number in Histogram
        If HisAusw(MNr).ueberOT > NRZ Then NRZ = HisAusw(MNr).ueberOT
        If HisAusw(MNr).unterUT > NRZ Then NRZ = HisAusw(MNr).unterUT
        For i = 1 To Val(MIni(MNr, 18))
            If HisKlasseAusw(MNr, i) > NRZ Then NRZ = HisKlasseAusw(MNr, i)
        Next i

        ' Same scale as on screen; e.g. 413 px over a largest count of 59 gives 7 px per part.
        MWab = osu / NRZ
        Bx = Y_H / (Val(MIni(MNr, 18)) + 2)
        On Error Resume Next
        'Oberer Aussreißer -- ueberobereGW
        If HisAusw(MNr).ueberOT > 0 Then
            LnColor = Brushes.Red
            X = BreiteG
            Y = DStriche + (Val(MIni(MNr, 18)) + 1) * Bx
            Lnbr = CInt(MWab * HisAusw(MNr).ueberOT)
            ' Every coordinate adds the offsets, while widths and heights stay unshifted.
            e.Graphics.FillRectangle(LnColor, X + XOffset, Y + YOffset, Lnbr, Bx)

        End If
        'unterer Aussreißer -- unteresteUGW
        If HisAusw(MNr).unterUT > 0 Then
            LnColor = Brushes.Red
            X = BreiteG
            Y = DStriche
            Lnbr = CInt(MWab * HisAusw(MNr).unterUT)
            e.Graphics.FillRectangle(LnColor, X + XOffset, Y + YOffset, Lnbr, Bx)

        End If
        'die Histogrammbalken mit Werte
        LnColor = Brushes.Green
        For i = 1 To (Val(MIni(MNr, 18)))
            If HisKlasseAusw(MNr, i) > 0 Then
                X = BreiteG
                Y = DStriche + i * Bx
                Lnbr = CInt(MWab * HisKlasseAusw(MNr, i))
                e.Graphics.FillRectangle(LnColor, X + XOffset, Y + YOffset, Lnbr, Bx)

            End If
        Next i
        e.Graphics.DrawLine(Pens.LightGray, Sy1 + XOffset, DStriche + YOffset, Sy1 + XOffset, DStricheZ + YOffset)
        e.Graphics.DrawLine(Pens.LightGray, Sy + XOffset, DStriche + YOffset, Sy + XOffset, DStricheZ + YOffset)
        e.Graphics.DrawLine(Pens.LightGray, BLinks + XOffset, DStriche + YOffset, BLinks + XOffset, DStricheZ + YOffset)
        e.Graphics.DrawLine(Pens.Black, BreiteG + XOffset, DStriche + YOffset, BreiteG + XOffset, DStricheZ + YOffset)
        'die X-Achse
        For i = 0 To Val(MIni(MNr, 18)) + 2
            e.Graphics.DrawLine(Pens.LightGray, 0 + XOffset, DStriche + CInt(i * Bx) + YOffset, W + XOffset, DStriche + CInt(i * Bx) + YOffset)
            e.Graphics.DrawLine(Pens.Black, BreiteG - LnUtxIndn + XOffset, DStriche + CInt(i * Bx) + YOffset, BreiteG + LnUtxIndn + XOffset, DStriche + CInt(i * Bx) + YOffset)
        Next i


        myFormat = New StringFormat(StringFormatFlags.DirectionVertical)
        SplitxInt = 10


        ' Same size steps as on screen; with the fixed 360 px height, the row text disappears only
        ' once there are 50 or more classes, where a row falls below 7 px.
        If Bx >= 20 Then
            SplitxInt = 12
        ElseIf Bx >= 18 Then
            SplitxInt = 10
        ElseIf Bx >= 15 Then
            SplitxInt = 9
        ElseIf Bx >= 12 Then
            SplitxInt = 7
        ElseIf Bx >= 10 Then
            SplitxInt = 6
        ElseIf Bx >= 9 Then
            SplitxInt = 5
        ElseIf Bx >= 7 Then
            SplitxInt = 4
        End If
        Font1 = New Font("Arial", SplitxInt, FontStyle.Bold)
        UT1 = (Val(MIni(MNr, 7)) - Val(MIni(MNr, 8))) / Val(MIni(MNr, 18))
        OT = Val(MIni(MNr, 4)) + Val(MIni(MNr, 8))

        MEASURE = e.Graphics.MeasureString("100,00%", Font1)
        BreiteM += MEASURE.Width

        MEASURE = e.Graphics.MeasureString("10000", Font1)
        Sx2 += MEASURE.Width

        MEASURE = e.Graphics.MeasureString("100", Font1)
        Sx1 += MEASURE.Width

        If Bx >= 7 Then
            If HisAusw(MNr).NGesamt <> 0 Then OT2 = HisAusw(MNr).unterUT / HisAusw(MNr).NGesamt Else OT2 = 0

            e.Graphics.DrawString("<< " & Me.Text2, Font1, Brushes.Black, Sx + XOffset, DStriche + 0 * Bx + YOffset)
            Asstr = CStr(HisAusw(MNr).unterUT)
            MEASURE = e.Graphics.MeasureString(Asstr, Font1)
            e.Graphics.DrawString(Asstr, Font1, Brushes.Black, Sx2 - MEASURE.Width + XOffset, DStriche + 0 * Bx + YOffset)
            Asstr = Format(OT2 * 100, "#0.00") & "%"
            MEASURE = e.Graphics.MeasureString(Asstr, Font1)

            e.Graphics.DrawString(Asstr, Font1, Brushes.Black, BreiteM - MEASURE.Width + XOffset, DStriche + 0 * Bx + YOffset)
            e.Graphics.DrawString("<< " & Format(OT, FStr), Font1, Brushes.Black, Xq + XOffset, DStriche + 0 * Bx + YOffset)
            UT = OT
            OT += UT1
            For i = 1 To Val(MIni(MNr, 18))
                If HisAusw(MNr).NGesamt <> 0 Then OT2 = HisKlasseAusw(MNr, i) / HisAusw(MNr).NGesamt Else OT2 = 0
                Asstr = CStr(i)
                MEASURE = e.Graphics.MeasureString(Asstr, Font1)
                e.Graphics.DrawString(i, Font1, Brushes.Black, Sx1 - MEASURE.Width + XOffset, DStriche + i * Bx + YOffset)
                Asstr = CStr(HisKlasseAusw(MNr, i))
                MEASURE = e.Graphics.MeasureString(Asstr, Font1)
                e.Graphics.DrawString(Asstr, Font1, Brushes.Black, Sx2 - MEASURE.Width + XOffset, DStriche + i * Bx + YOffset)
                Asstr = Format(OT2 * 100, "#0.00") & "%"
                MEASURE = e.Graphics.MeasureString(Asstr, Font1)
                e.Graphics.DrawString(Asstr, Font1, Brushes.Black, BreiteM - MEASURE.Width + XOffset, DStriche + i * Bx + YOffset)
                e.Graphics.DrawString(Format(UT, FStr) & " - " & Format(OT, FStr), Font1, Brushes.Black, Xq + XOffset, DStriche + i * Bx + YOffset)
                UT = OT
                OT += UT1
            Next i
            If HisAusw(MNr).NGesamt <> 0 Then OT2 = HisAusw(MNr).ueberOT / HisAusw(MNr).NGesamt Else OT2 = 0
            ' i is N+1 after the loop, so this text goes into the upper outlier row.
            e.Graphics.DrawString(">> " & Me.Text3, Font1, Brushes.Black, Sx + XOffset, DStriche + i * Bx + YOffset)
            Asstr = CStr(HisAusw(MNr).ueberOT)
            MEASURE = e.Graphics.MeasureString(Asstr, Font1)
            e.Graphics.DrawString(Asstr, Font1, Brushes.Black, Sx2 - MEASURE.Width + XOffset, DStriche + i * Bx + YOffset)
            Asstr = Format(OT2 * 100, "#0.00") & "%"
            MEASURE = e.Graphics.MeasureString(Asstr, Font1)

            e.Graphics.DrawString(Asstr, Font1, Brushes.Black, BreiteM - MEASURE.Width + XOffset, DStriche + i * Bx + YOffset)
            e.Graphics.DrawString(Format(UT, FStr) & " >>", Font1, Brushes.Black, Xq + XOffset, DStriche + i * Bx + YOffset)

        End If

        ' The fonts made for this page are released.
        hist1.Dispose()
        Font1.Dispose()
        myFormat.Dispose()
    End Sub

End Class
