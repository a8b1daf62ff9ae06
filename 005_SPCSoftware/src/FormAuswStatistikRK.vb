''' <summary>
''' Draws, for one characteristic entry at a time, a chart with two bands. The upper band plots each
''' sample's xq against four limits read from MIni, and the lower band plots its sabw or range
''' against the limit in MIni column 13; a block of value labels sits beside it. MNr picks the entry
''' and CmdPlus and CmdMinus move it. AktuAnzeige sets label visibility and the scroll range and
''' then forces a repaint, which runs MKPicAuswRKFormular. HScrollBar1.Value chooses both the last
''' sample in view and the highlighted one. Printing redraws the same chart at a fixed size and
''' lists the label values beside it.
''' </summary>
Public Class FormAuswStatistikRK

#Region "Module Variables"
    ''' <summary>
    ''' Index of the entry currently shown in MIni, RKSTPAusw and RKAusw, 1-based. CmdPlus and
    ''' CmdMinus keep it between 1 and AllgAnzMerk, and Load resets it to 1; the drawing routines
    ''' receive it as a parameter of the same name.
    ''' </summary>
    Private MNr As Int32 = 1
    ''' <summary>
    ''' Translated prefix that the paint routine writes in front of MNr into LblMerkNr.
    ''' </summary>
    Private Text1 As String
    ''' <summary>
    ''' Caption the paint routine gives Lblsq when MIni column 19 is 1.
    ''' </summary>
    Private Text2 As String
    ''' <summary>
    ''' Caption the paint routine gives Lblsq when MIni column 19 is not 1.
    ''' </summary>
    Private Text3 As String
    ''' <summary>
    ''' Used both as the Lbls caption and as the label of the lower band's baseline when column 19
    ''' is 1.
    ''' </summary>
    Private Text4 As String
    ''' <summary>
    ''' Same two uses as Text4, for any column 19 value other than 1.
    ''' </summary>
    Private Text5 As String
    ''' <summary>
    ''' Drawn beside the green YobereKorrektur line of the lower band.
    ''' </summary>
    Private Text6 As String
#End Region

#Region "Sprache"
    ' Sprache anpassen
    '
    Private Sub Sprache_anpassen()
        ' lngDLL is held as Object, so every loadtext call is late-bound and resolved at run time;
        ' each caption is fetched by its numeric text id.
        Dim ff As Object = Modul_Sprache.lngDLL

        Me.Text = ff.loadtext(1700)
        Me.CmdSortKrit.Text = ff.loadtext(1701)
        Me.CmdEnd.Text = ff.loadtext(1702)

        Me.GroupBox1.Text = ff.loadtext(1710)

        Me.LblOT.Text = ff.loadtext(1711)
        Me.LblUT.Text = ff.loadtext(1712)
        Me.LblOEG.Text = ff.loadtext(1713)
        Me.LblUEG.Text = ff.loadtext(1714)
        Me.LblOEG1.Text = ff.loadtext(1715)
        Me.LblUEG1.Text = ff.loadtext(1716)

        Me.Lblxq.Text = ff.loadtext(1717)
        Me.LblXqq.Text = ff.loadtext(1718)
        Me.Lblsq.Text = ff.loadtext(1719)
        Me.Lblcp.Text = ff.loadtext(1720)
        Me.Lblcpk.Text = ff.loadtext(1721)
        Me.LblEGs.Text = ff.loadtext(1722)
        Me.LblEGs1.Text = ff.loadtext(1723)

        ' Text1 to Text6 are not shown here but kept for MKPicAuswRKFormular, so this routine has
        ' to run before the first paint or those captions are not yet set when the chart draws
        ' them.
        Text1 = ff.loadtext(1724)
        Text2 = ff.loadtext(1725)
        Text3 = ff.loadtext(1726)
        Text4 = ff.loadtext(1727)
        Text5 = ff.loadtext(1728)
        Text6 = ff.loadtext(1729)

        ' Clears only the local reference; lngDLL itself stays set in Modul_Sprache.
        ff = Nothing
    End Sub
#End Region

#Region "Anzeigen"
    '
    ' Lasst Anzeigefelder mit Inhalt der Merkmalsdatensätze fuellen 
    '
    Private Sub AktuAnzeige()
        ' Merkmalszähler
        LblMerkNr.Text = Modul_Sprache.lngDLL.loadtext(910) & " " & MNr
        ' Merkmalsbenennung
        LblMerkBenenn.Text = MIni(MNr, 3)

        ' Merkmalsdatensätze ohne Daten
        If MIni(MNr, 2) = "2" Then
            ' A value of "2" in MIni column 2 marks an entry without data. The picture box, the
            ' scroll bar and every caption and value label are hidden, and a hidden PicAuswRK
            ' raises no Paint, so no chart is drawn for this entry.
            PicAuswRK.Visible = False
            HScrollBar1.Visible = False
            LblUT.Visible = False
            LblUEG.Visible = False
            LblUEG1.Visible = False
            Lblxq.Visible = False
            LblOEG1.Visible = False
            LblOEG.Visible = False
            LblOT.Visible = False
            LblXqq.Visible = False
            Lblsq.Visible = False
            Lblcp.Visible = False
            Lblcpk.Visible = False
            LblEGs.Visible = False
            LblEGs1.Visible = False
            Lbls.Visible = False
            Lblsq.Visible = False

            LblUTWert.Visible = False
            LblUEGWert.Visible = False
            LblUEG1Wert.Visible = False
            LblXqWert.Visible = False
            LblOEG1Wert.Visible = False
            LblOEGWert.Visible = False
            LblOTWert.Visible = False
            LblXqqWert.Visible = False
            LblsqWert.Visible = False
            LblcpWert.Visible = False
            LblcpkWert.Visible = False
            LblEGsWert.Visible = False
            LblEGs1Wert.Visible = False
            LblsWert.Visible = False
        Else
            ' Any other value shows everything again, so stepping from an entry without data to
            ' one with data restores the full display.
            PicAuswRK.Visible = True
            HScrollBar1.Visible = True
            LblUT.Visible = True
            LblUEG.Visible = True
            LblUEG1.Visible = True
            Lblxq.Visible = True
            LblOEG1.Visible = True
            LblOEG.Visible = True
            LblOT.Visible = True
            LblXqq.Visible = True
            Lblsq.Visible = True
            Lblcp.Visible = True
            Lblcpk.Visible = True
            LblEGs.Visible = True
            LblEGs1.Visible = True
            Lbls.Visible = True
            Lblsq.Visible = True

            LblUTWert.Visible = True
            LblUEGWert.Visible = True
            LblUEG1Wert.Visible = True
            LblXqWert.Visible = True
            LblOEG1Wert.Visible = True
            LblOEGWert.Visible = True
            LblOTWert.Visible = True
            LblXqqWert.Visible = True
            LblsqWert.Visible = True
            LblcpWert.Visible = True
            LblcpkWert.Visible = True
            LblEGsWert.Visible = True
            LblEGs1Wert.Visible = True
            LblsWert.Visible = True
        End If

        ' One scroll position per sample, from 1 to the sample count AuswAnzSTP.
        HScrollBar1.Minimum = 1
        HScrollBar1.Maximum = AuswAnzSTP
        ' Starting at the last sample shows and highlights the newest data. If Value actually
        ' changes, ValueChanged repaints at once, and the Refresh below repaints again. Because
        ' Activated also calls this method, the selection returns to the newest sample whenever
        ' the form regains focus.
        HScrollBar1.Value = AuswAnzSTP

        ' Runs after both visibility branches, so when KuOp001NoCP is True these four captions and
        ' values stay hidden even for entries with data; the print text column leaves the same
        ' four rows blank.
        If KuOp001NoCP = True Then
            LblXqq.Visible = False
            Lblsq.Visible = False
            Lblcp.Visible = False
            Lblcpk.Visible = False

            LblXqqWert.Visible = False
            LblsqWert.Visible = False
            LblcpWert.Visible = False
            LblcpkWert.Visible = False
        End If
        ' Refresh paints synchronously, so the chart and the value labels set inside the paint
        ' routine are current when this method returns.
        PicAuswRK.Refresh()
    End Sub
#End Region

#Region "Button"
    '
    ' Button Beenden 
    '
    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click

        Me.Close()

    End Sub
#End Region

#Region "Zeichnen der Fenster"

    '
    ' Zeichnen Formular Maske
    '
    Private Sub MKPicAuswRKFormular(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal MNr As Int32)

        ' Rebuilds the whole screen chart on each Paint. All positions are derived from the
        ' picture box size, and a window of at most AnzTeilungSTP samples ending at the scroll
        ' position is selected. Each sample's xq is mapped piecewise into the upper band and its
        ' spread linearly into the lower band. Fractional values assigned to Int32 round to
        ' nearest, with ties to even.
        Dim Zellenbreite As Single               ' Spaltenbreite im Plotbereich (Plotbereich/Anzahl Teilung)
        Dim MyBrush As System.Drawing.Brush      ' Brush-Definition
        Dim KastenBreite As Int32                ' Kastenbreite
        Dim KastenMitte As Int32
        Dim pensy As System.Drawing.Pen
        Dim t, z As Int64
        Dim Schriftgr As Int32
        Dim LaufIX As Int32
        Dim MulFactor As Int32
        Dim j As Int32
        Dim Zaehler As Int32
        Dim xq, ux, ox, uth As Single
        Dim sigma As Single
        Dim newFont As System.Drawing.Font
        Dim MeinSizedruck As SizeF
        Dim pensw As System.Drawing.Pen
        Dim mypenblue As System.Drawing.Pen
        Dim PosX, LastPosx As Int32
        Dim Lastspot, LastPosY As Int32
        Dim PunktPosx, LastPunktPosx As Int32
        Dim PunktPosystat, LastPunktPosy As Int32
        Dim XAchseneinteilung As Int32           ' X-Achseneinteilung
        Dim VoLimOEG, VoLimUEG, OSLimOEG, OSlimUEG, sigmauntere As Single
        Dim Merkmalbeurteilung As Boolean
        Dim UNTERGrenzeX, UNTERGrenzeY, YobereKorrektur, YuntereKorrektur, YQuerGrenze As Int32
        Dim XAchsenMode, XdMaxPos, XAchsenPos As Int32

        ' The size comes from the client area of the picture box, so the chart scales to the
        ' control.
        Dim XAchsenBreite As Int32 = PicAuswRK.ClientSize.Width          ' Breite der Zeichenflaeche ermitteln
        Dim XAchsenLaenge As Int32 = PicAuswRK.ClientSize.Height         ' Hoehe der Zeichenflaeche ermitteln

        ' Worked layout for a 750 x 360 client area: BoxX = 50, BoxHoehe = 80, YKorr = 24, BoxY =
        ' 136, UNTERGrenzeX = 8, UNTERGrenzeY = 152. These fix the upper band's lines from top to
        ' bottom: UNTERGrenzeX, YKorr, BoxHoehe, BoxY, UNTERGrenzeY.
        Dim BoxX As Int32 = XAchsenBreite * 0.066666                     ' linker Rand des Diagramms
        Dim Flag As Int32 = 1
        Dim BoxHoehe As Int32 = XAchsenLaenge / 4.5                      ' Einheitenbox-Höhe
        Dim YKorr As Int32 = BoxHoehe - BoxHoehe * 0.7                   ' Y-Korrekturwert (70% von Box-Höhe)
        Dim BoxY As Int32 = BoxHoehe + BoxHoehe * 0.7                    ' Einheitenbox-Zentrum
        ' YQuerGrenze equals BoxY. When MIni column 6 is not 1, the line labelled with Lblxq and
        ' its ticks are drawn here instead of at BoxHoehe.
        YQuerGrenze = BoxHoehe + BoxHoehe * 0.7
        UNTERGrenzeX = BoxHoehe - BoxHoehe * 0.9
        UNTERGrenzeY = BoxHoehe + BoxHoehe * 0.9

        ' Lower band for a height of 360: the baseline XAchsenMode = 324, XdMaxPos = 84,
        ' YobereKorrektur = 265 (from 265.2) and YuntereKorrektur = 248 (from 248.4). Spread
        ' values rise upward from the baseline.
        XAchsenMode = XAchsenLaenge * 0.9                                ' berechnen der Y-Werte für Achsen
        XdMaxPos = XAchsenMode - (3 * BoxHoehe)
        YobereKorrektur = XAchsenMode - XdMaxPos * 0.7
        YuntereKorrektur = XAchsenMode - XdMaxPos * 0.9

        ' AnzTeilungSTP columns share the width right of BoxX. With 750 and 20 columns each is 35
        ' wide, and XAchseneinteilung = 50 - 17.5 rounds to 32, so tick j sits at 32 + 35 x j, the
        ' middle of column j.
        Zellenbreite = (XAchsenBreite - BoxX) / AnzTeilungSTP
        XAchseneinteilung = BoxX - Zellenbreite / 2
        ' Marker diameter is about 1.54 percent of the width: 750 gives 11.54, stored as 12.
        ' KastenMitte = 6 shifts markers so their centre lies on the computed point.
        KastenBreite = XAchsenBreite / 100 * 2 / 1.3                     ' Boxbreite ermitteln
        KastenMitte = KastenBreite / 2
        ' Top of the four date rows at 0.475 of the height, 171 for a height of 360.
        XAchsenPos = XAchsenLaenge * 0.475
        Zaehler = 1

        LastPosx = 0
        LastPosY = 0
        LastPunktPosx = 0
        LastPunktPosy = 0

        LaufIX = 1 'Aktueller Istwert
        MulFactor = 1

        ' All three are replaced by ReDim below before any use, so the size 26 has no effect.
        Dim ArrLastPosYIst(25) As Int64       ' Letzte IST-POS
        Dim ArrLasttPosys(25) As Int64        ' Letzte Positionen Mittelwert
        Dim ArrLasttPosstat(25) As Int64      ' Letzte Positionen Streuung

        Merkmalbeurteilung = False

        Schriftgr = 12                           ' Schriftgroesse auf Plotbereich anpassen

        newFont = New System.Drawing.Font("Arial", Schriftgr, System.Drawing.FontStyle.Bold)
        MeinSizedruck = New SizeF
        pensw = New Pen(Color.Red)
        pensy = New Pen(Color.Green)
        mypenblue = Pens.Blue

        ' Indexed by j - 1, so samples 1 to AuswAnzSTP use slots 0 to AuswAnzSTP - 1.
        ' ArrLasttPosys holds upper-band y values and ArrLasttPosstat lower-band y values.
        ReDim ArrLastPosYIst(AuswAnzSTP)                                    ' ARR setzen 
        ReDim ArrLasttPosys(AuswAnzSTP)
        ReDim ArrLasttPosstat(AuswAnzSTP)
        ' STPIndex is shared module data rebuilt on every paint. ReDim without Preserve resets
        ' every element, so only samples inside the current window get XIndex and XPos afterwards.
        ReDim STPIndex(AuswAnzSTP + 1)

        ' massfaktoren berechnen

        MeinSizedruck = e.Graphics.MeasureString("OEG", newFont)
        ' MeinSizedruck, measured from "OEG", gives the text height used to centre captions on
        ' their lines and to space the date rows. The dashed red pen marks the outer lines.
        pensw.DashStyle = Drawing2D.DashStyle.Dash                       'setzen Parameter bleistift

        ' MIni columns 7 to 10 drive the point mapping below. Val returns 0 for text that does not
        ' start with a number.
        xq = Val(MIni(MNr, 7))
        ux = Val(MIni(MNr, 8))
        ox = Val(MIni(MNr, 9))
        uth = Val(MIni(MNr, 10))

        ' The criteria dialog shrinks RKSTPAusw before AktuAnzeige puts the bar into the new
        ' range; until then there is nothing to draw at the old position.
        If HScrollBar1.Value > AuswAnzSTP Then Exit Sub

        ' Example with AuswAnzSTP = 50 and AnzTeilungSTP = 20. Value 35 gives z = 35 and t = 16,
        ' showing samples 16 to 35 with the selected one at the right edge. Value 10 gives z = 20
        ' and t = 1, so the first page stays fixed and only the blue marker moves. With just 8
        ' samples, z = 8.
        If HScrollBar1.Value <= AnzTeilungSTP Then

            If AuswAnzSTP < AnzTeilungSTP Then

                z = AuswAnzSTP
            Else
                z = AnzTeilungSTP
            End If
        Else
            z = HScrollBar1.Value
        End If

        ' t keeps the window at most AnzTeilungSTP samples wide, ending at z.
        If z <= AnzTeilungSTP Then

            t = 1
        Else
            t = z - AnzTeilungSTP + 1
        End If

        ' The surface is cleared because every paint redraws all elements from scratch.
        e.Graphics.Clear(System.Drawing.Color.White)

        ' The left axis is split into two segments, one beside the upper band (down to 2 x
        ' BoxHoehe - 5, 155 in the example) and one beside the lower band, leaving a gap where the
        ' date rows are written.
        e.Graphics.DrawLine(System.Drawing.Pens.Black, BoxX, 5, BoxX, 2 * BoxHoehe - 5)
        e.Graphics.DrawLine(System.Drawing.Pens.Black, BoxX, YuntereKorrektur - 5, BoxX, XAchsenMode + 5)

        ' '----------------------------------- Ao -----------------------------------------------------
        e.Graphics.DrawLine(pensw, BoxX, UNTERGrenzeX, XAchsenBreite, UNTERGrenzeX)
        ' Captions start at x = Flag = 1 and are raised by half the measured text height so they
        ' sit centred on their line.
        e.Graphics.DrawString(LblOT.Text, newFont, Brushes.Black, Flag, UNTERGrenzeX - MeinSizedruck.Height / 2)

        '----------------------------- OEG -----------------------------------------------------
        e.Graphics.DrawLine(System.Drawing.Pens.Green, BoxX, YKorr, XAchsenBreite, YKorr)
        e.Graphics.DrawString(LblOEG.Text, newFont, Brushes.Black, Flag, YKorr - MeinSizedruck.Height / 2)

        ' MIni column 6 equal to 1 selects the two-sided layout: a black centre line at BoxHoehe
        ' plus the lower LblUT and LblUEG lines. Otherwise only the upper lines and the single
        ' line at YQuerGrenze are drawn.
        If MIni(MNr, 6) = 1 Then

            e.Graphics.DrawLine(System.Drawing.Pens.Black, BoxX, BoxHoehe, XAchsenBreite, BoxHoehe)

            '------------------------------ Au ----------------------------------
            e.Graphics.DrawLine(pensw, BoxX, UNTERGrenzeY, XAchsenBreite, UNTERGrenzeY)
            e.Graphics.DrawString(LblUT.Text, newFont, Brushes.Black, Flag, UNTERGrenzeY - MeinSizedruck.Height / 2)
            '------------------------------ UEG ----------------------------------
            e.Graphics.DrawLine(System.Drawing.Pens.Green, BoxX, BoxY, XAchsenBreite, BoxY)
            e.Graphics.DrawString(LblUEG.Text, newFont, Brushes.Black, Flag, BoxY - MeinSizedruck.Height / 2)

            ' --------------------------------------- Werteeinteilung Y-Achse mit Wert xquer ----------------------------

            e.Graphics.DrawString(Lblxq.Text, newFont, Brushes.Black, Flag, BoxHoehe - MeinSizedruck.Height / 2)

            ' Ticks reach YEinteilung above and below the centre line. With 20 columns the loop
            ' draws 21 ticks, the first at x = 67.
            For j = 1 To AnzTeilungSTP + 1
                e.Graphics.DrawLine(System.Drawing.Pens.Black, XAchseneinteilung + CInt(j * Zellenbreite), BoxHoehe - YEinteilung, XAchseneinteilung + CInt(j * Zellenbreite), BoxHoehe + YEinteilung)
            Next
            Merkmalbeurteilung = True

        Else
            ' ---------------------------- Werteeinteilung Y-Achse mit Wert xquer -------------------------------
            e.Graphics.DrawLine(System.Drawing.Pens.Black, BoxX, YQuerGrenze, XAchsenBreite, YQuerGrenze)
            e.Graphics.DrawString(Lblxq.Text, newFont, Brushes.Black, Flag, YQuerGrenze - MeinSizedruck.Height / 2)
            For j = 1 To AnzTeilungSTP + 1
                e.Graphics.DrawLine(System.Drawing.Pens.Black, XAchseneinteilung + CInt(j * Zellenbreite), YQuerGrenze - YEinteilung, XAchseneinteilung + CInt(j * Zellenbreite), YQuerGrenze + YEinteilung)
            Next

        End If
        ' The red dashed line at YuntereKorrektur also caps how high a spread point can rise. The
        ' green line at YobereKorrektur is where a spread equal to MIni column 13 lands.
        e.Graphics.DrawLine(pensw, BoxX, YuntereKorrektur, XAchsenBreite, YuntereKorrektur)
        e.Graphics.DrawLine(System.Drawing.Pens.Green, BoxX, YobereKorrektur, XAchsenBreite, YobereKorrektur)
        e.Graphics.DrawString(Text6, newFont, Brushes.Black, Flag, YobereKorrektur - MeinSizedruck.Height / 2)

        ' Baseline of the lower band, where a spread of 0 is plotted.
        e.Graphics.DrawLine(System.Drawing.Pens.Black, BoxX, XAchsenMode, XAchsenBreite, XAchsenMode)

        For j = 1 To AnzTeilungSTP + 1
            e.Graphics.DrawLine(System.Drawing.Pens.Black, XAchseneinteilung + CInt(j * Zellenbreite), XAchsenMode - YEinteilung, XAchseneinteilung + CInt(j * Zellenbreite), XAchsenMode + YEinteilung)

            ' Column numbers run from 1 to AnzTeilungSTP + 1 at the column starts (x = 50, 85, …
            ' in the example) whatever t is, so they count positions in the window, not sample
            ' indices.
            e.Graphics.DrawString(j, newFont, Brushes.Black, BoxX + CInt((j - 1) * Zellenbreite), XAchsenLaenge - MeinSizedruck.Height * 1.1)
        Next

        ' Column 19 equal to 1 labels the baseline with Text4 and any other value with Text5. In
        ' the loop, 1 selects sabw and 2 selects range.
        If MIni(MNr, 19) = 1 Then
            e.Graphics.DrawString(Text4, newFont, Brushes.Black, Flag, XAchsenMode - MeinSizedruck.Height / 2)
        Else
            e.Graphics.DrawString(Text5, newFont, Brushes.Black, Flag, XAchsenMode - MeinSizedruck.Height / 2)
        End If
        ' Achsenendecke  
        e.Graphics.DrawString("MM", newFont, Brushes.Black, Flag, XAchsenPos + MeinSizedruck.Height * 0)
        ' On screen the date rows are 1.5 text heights apart, giving offsets 0, 1.5, 3 and 4.5.
        e.Graphics.DrawString("DD", newFont, Brushes.Black, Flag, XAchsenPos + MeinSizedruck.Height * 1.5)
        e.Graphics.DrawString("hh", newFont, Brushes.Black, Flag, XAchsenPos + MeinSizedruck.Height * 3)
        e.Graphics.DrawString("mm", newFont, Brushes.Black, Flag, XAchsenPos + MeinSizedruck.Height * 4.5)

        ' (j - t + 1) is the column position inside the window, from 1 up to at most
        ' AnzTeilungSTP.
        For j = t To z

            MyBrush = Brushes.DarkGreen
            ' Above xq or below ux the marker turns red and is pinned just outside the outer
            ' lines, KastenMitte above UNTERGrenzeX or below UNTERGrenzeY, so it stays near the
            ' band however far out the value is.
            If RKSTPAusw(MNr, j).xq > xq Or RKSTPAusw(MNr, j).xq < ux Then
                MyBrush = Brushes.Red
                If RKSTPAusw(MNr, j).xq > xq Then
                    ArrLasttPosys(j - 1) = UNTERGrenzeX - KastenMitte
                Else
                    ArrLasttPosys(j - 1) = UNTERGrenzeY + KastenMitte
                End If
            ElseIf RKSTPAusw(MNr, j).xq > ox Or RKSTPAusw(MNr, j).xq < uth Then
                If RKSTPAusw(MNr, j).xq > ox Then
                    VoLimOEG = (YKorr - UNTERGrenzeX) / (xq - ox)
                    VoLimOEG = YKorr - VoLimOEG * (RKSTPAusw(MNr, j).xq - ox)
                    ArrLasttPosys(j - 1) = VoLimOEG * MulFactor
                Else
                    ' Mirror case below uth: BoxY stands for uth and UNTERGrenzeY for ux. Each
                    ' unit further below uth moves the point (UNTERGrenzeY - BoxY) / (uth - ux)
                    ' pixels down.
                    VoLimUEG = (UNTERGrenzeY - BoxY) / (uth - ux)
                    VoLimUEG = BoxY + VoLimUEG * (uth - RKSTPAusw(MNr, j).xq)
                    ArrLasttPosys(j - 1) = VoLimUEG * MulFactor
                End If
            ElseIf RKSTPAusw(MNr, j).xq > (ox + uth) / 2 Then
                OSLimOEG = (BoxHoehe - YKorr) / (ox - (ox + uth) / 2)
                OSLimOEG = BoxHoehe - OSLimOEG * (RKSTPAusw(MNr, j).xq - (ox + uth) / 2)
                ArrLasttPosys(j - 1) = OSLimOEG * MulFactor
            Else
                ' Below the midpoint the scale depends on column 6. Two-sided mode puts uth at
                ' BoxY: (136 - 80) / 6 ≈ 9.33, so -3 lands at 108. Otherwise the lower half
                ' stretches to UNTERGrenzeY: (152 - 80) / 6 = 12, so -3 lands at 116.
                If MIni(MNr, 6) = 1 Then
                    OSlimUEG = (BoxY - BoxHoehe) / ((ox + uth) / 2 - uth)
                Else
                    OSlimUEG = (UNTERGrenzeY - BoxHoehe) / ((ox + uth) / 2 - uth)
                End If

                OSlimUEG = BoxHoehe + OSlimUEG * ((ox + uth) / 2 - RKSTPAusw(MNr, j).xq)
                ArrLasttPosys(j - 1) = OSlimUEG * MulFactor
            End If

            ' Spotposition Mittelwert errechnen
            PosX = XAchseneinteilung + (j - t + 1) * Zellenbreite - KastenMitte
            ' PosX and Lastspot are the marker's top-left corner. The first visible sample in the
            ' example gets PosX = 32 + 35 - 6 = 61, centring it at 67 on the first tick.
            Lastspot = ArrLasttPosys(j - 1) - KastenMitte

            ' Records where each visible sample was drawn, keyed by its sample index j.
            STPIndex(j).XIndex = j
            STPIndex(j).XPos = PosX

            e.Graphics.FillEllipse(MyBrush, PosX, Lastspot, KastenBreite, KastenBreite)
            ' Joins the previous marker's centre to this one. The first column is skipped so no
            ' segment starts from the zeroed LastPosx and LastPosY.
            If (j - t + 1) > 1 Then
                e.Graphics.DrawLine(System.Drawing.Pens.Black, LastPosx + KastenMitte, LastPosY + KastenMitte, PosX + KastenMitte, Lastspot + KastenMitte)

            End If
            LastPosx = PosX
            LastPosY = Lastspot

            ' For column 19 values other than 1 and 2, sigma keeps its value from the previous
            ' pass, starting at 0.
            If MIni(MNr, 19) = 1 Then

                sigma = RKSTPAusw(MNr, j).sabw
            End If
            If MIni(MNr, 19) = 2 Then

                sigma = RKSTPAusw(MNr, j).range
            End If
            ' The lower band is plotted only when column 13 is positive, which also keeps the
            ' division below from using zero.
            If MIni(MNr, 13) > 0 Then

                ' Linear scale with 0 at XAchsenMode and the column 13 limit at YobereKorrektur.
                ' With a limit of 2: (324 - 265) / 2 = 29.5 px per unit. Sigma 1.5 gives 279.75,
                ' stored as 280. Sigma 3 gives 235.5, which is above YuntereKorrektur and is
                ' clamped to 248.
                sigmauntere = (XAchsenMode - YobereKorrektur) / Val(MIni(MNr, 13))
                sigmauntere = XAchsenMode - sigmauntere * sigma
                If sigmauntere < YuntereKorrektur Then
                    sigmauntere = YuntereKorrektur
                End If
                ArrLasttPosstat(j - 1) = sigmauntere * MulFactor
                ' A spread exactly equal to the limit stays green; only larger values turn red.
                If sigma > Val(MIni(MNr, 13)) Then
                    MyBrush = Brushes.Red
                Else
                    MyBrush = Brushes.Green
                End If

                ' Spotposition Streuung errechnen

                PunktPosx = XAchseneinteilung + (j - t + 1) * Zellenbreite - KastenMitte
                PunktPosystat = ArrLasttPosstat(j - 1) - KastenMitte

                e.Graphics.FillEllipse(MyBrush, PunktPosx, PunktPosystat, KastenBreite, KastenBreite)
                ' The spread trace follows the same first-column rule but keeps its own LastPunkt
                ' values, so the two traces never connect to each other.
                If (j - t + 1) > 1 Then
                    e.Graphics.DrawLine(System.Drawing.Pens.Black, LastPunktPosx + KastenMitte, LastPunktPosy + KastenMitte, PunktPosx + KastenMitte, PunktPosystat + KastenMitte)
                End If

                LastPunktPosx = PunktPosx
                LastPunktPosy = PunktPosystat

            End If

            ' Month, day, hour and minute of the sample's DatTime are written at the column start,
            ' BoxX + (j - t) x Zellenbreite (50 for the first column).
            e.Graphics.DrawString(RKSTPAusw(MNr, j).DatTime.Month, newFont, Brushes.Black, BoxX + CInt((j - t) * Zellenbreite), XAchsenPos + MeinSizedruck.Height * 0)
            e.Graphics.DrawString(RKSTPAusw(MNr, j).DatTime.Day, newFont, Brushes.Black, BoxX + CInt((j - t) * Zellenbreite), XAchsenPos + MeinSizedruck.Height * 1.5)
            e.Graphics.DrawString(RKSTPAusw(MNr, j).DatTime.Hour, newFont, Brushes.Black, BoxX + CInt((j - t) * Zellenbreite), XAchsenPos + MeinSizedruck.Height * 3)
            e.Graphics.DrawString(RKSTPAusw(MNr, j).DatTime.Minute, newFont, Brushes.Black, BoxX + CInt((j - t) * Zellenbreite), XAchsenPos + MeinSizedruck.Height * 4.5)

            ' The label block depends on MNr and HScrollBar1.Value but not on j, so every pass
            ' writes the same texts. When the loop runs zero times they keep their previous
            ' contents.
            LblMerkNr.Text = Text1 & " " & MNr                            ' Aktualisierung der Merkmal Anzeige
            LblMerkBenenn.Text = MIni(MNr, 3)

            ' Displayed limits add MIni column 4, while the plotting compares against columns 7 to
            ' 10 without it. Column 4 = 20 and column 8 = -0.05 with FStr "###0.00" shows 19.95.
            LblUTWert.Text = Format((Val(MIni(MNr, 4)) + Val(MIni(MNr, 8))), FStr)
            LblUEGWert.Text = Format(Val(MIni(MNr, 4)) + Val(MIni(MNr, 10)), FStr)
            LblUEG1Wert.Text = Format((Val(MIni(MNr, 4)) + RKAusw(MNr).UEGx), FStr)
            ' LblXqWert and LblsWert use the selected sample at HScrollBar1.Value, not the last
            ' one drawn.
            LblXqWert.Text = Format((Val(MIni(MNr, 4)) + RKSTPAusw(MNr, HScrollBar1.Value).xq), FStr)
            LblOEG1Wert.Text = Format((Val(MIni(MNr, 4)) + RKAusw(MNr).OEGx), FStr)
            LblOEGWert.Text = Format((Val(MIni(MNr, 4)) + Val(MIni(MNr, 9))), FStr)
            LblOTWert.Text = Format((Val(MIni(MNr, 4)) + Val(MIni(MNr, 7))), FStr)
            LblXqqWert.Text = Format((Val(MIni(MNr, 4)) + RKAusw(MNr).xqq), FStr)


            ' Caption and value switch together: Text2 with sqabw for column 19 = 1, Text3 with
            ' qrange otherwise.
            If MIni(MNr, 19) = 1 Then
                Lblsq.Text = Text2
                LblsqWert.Text = Format(RKAusw(MNr).sqabw, FStr)
            Else
                Lblsq.Text = Text3
                LblsqWert.Text = Format(RKAusw(MNr).qrange, FStr)
            End If
            LblcpWert.Text = Format(RKAusw(MNr).cp, FStr)
            LblcpkWert.Text = Format(RKAusw(MNr).cpk, FStr)
            LblEGsWert.Text = Format(Val(MIni(MNr, 13)), FStr)
            LblEGs1Wert.Text = Format(RKAusw(MNr).OEGSR, FStr)
            If MIni(MNr, 19) = 1 Then
                Lbls.Text = Text4
                LblsWert.Text = Format(RKSTPAusw(MNr, HScrollBar1.Value).sabw, FStr)
            Else
                Lbls.Text = Text5
                LblsWert.Text = Format(RKSTPAusw(MNr, HScrollBar1.Value).range, FStr)
            End If

            ' Blue vertical marker through the selected sample's column, from y = 5 down just past
            ' the baseline.
            If j = HScrollBar1.Value Then

                e.Graphics.DrawLine(mypenblue, PosX + KastenMitte, 5, PosX + KastenMitte, XAchsenMode + 5)

            End If
        Next

        ' Disposes the objects created here. mypenblue refers to the shared Pens.Blue, which must
        ' not be disposed.
        newFont.Dispose()
        pensw.Dispose()
        pensy.Dispose()
    End Sub
#End Region

#Region "Follow-Button"
    '
    ' Button + Sprung zum folgenden Merkmal
    '
    Private Sub CmdPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPlus.Click
        ' aks. Merkmal-Nr.
        If MNr < AllgAnzMerk Then
            ' Advances only while another entry exists, then shows CmdMinus and refreshes labels
            ' and chart. With AllgAnzMerk = 3 the steps go 1 to 2 to 3.
            MNr = MNr + 1
            CmdMinus.Visible = True
            Call AktuAnzeige()
        End If
        ' sind wir am Ende der Merkmalsliste ?
        If MNr >= AllgAnzMerk Then
            ' Checked after the step, so CmdPlus disappears as soon as the last entry is reached.
            CmdPlus.Visible = False
        End If
    End Sub
#End Region

#Region "Reverse-Button"
    '
    ' Button - Sprung zum vorhergehenden Merkmal
    '
    Private Sub CmdMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdMinus.Click
        ' aks. Merkmal-Nr.
        If MNr > 1 Then
            ' Steps back only above 1, then shows CmdPlus because a following entry now exists.
            MNr = MNr - 1
            CmdPlus.Visible = True
            Call AktuAnzeige()
        End If
        ' sind wir am Anfang der Merkmalsliste ?
        If MNr = 1 Then
            ' At the first entry there is nothing earlier, so CmdMinus hides.
            CmdMinus.Visible = False
        End If
    End Sub
#End Region

#Region "Ereignisse"
    '
    ' Grafik neu zeichnen
    '
    Private Sub PicAuswRK_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PicAuswRK.Paint
        ' Hands the current MNr field to the drawing routine.
        Call MKPicAuswRKFormular(e, MNr)
    End Sub

    Private Sub FormAuswStatistikRK_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires on every activation, including after modal dialogs close, so labels,
        ' scroll position and chart are reset each time.
        Call AktuAnzeige()
    End Sub

    Private Sub FormAuswStatistikRK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' CmdSortKrit gets an 8 pt font for "ES", 10 pt for "IT" and 12 pt for every other
        ' NationKenn.
        Dim SmallFont As New Font("Sans Serif", 8, FontStyle.Bold)
        Dim MeduimFont As New Font("Sans Serif", 10, FontStyle.Bold)
        Dim BigFont As New Font("Sans Serif", 12, FontStyle.Bold)


        MNr = 1
        ' auf erstes Merkmal setzen

        Select Case NationKenn
            Case "ES"
                Me.CmdSortKrit.Font = SmallFont
            Case "IT"
                Me.CmdSortKrit.Font = MeduimFont
            Case Else
                Me.CmdSortKrit.Font = BigFont
        End Select

        ' Must run before AktuAnzeige, because the repaint that AktuAnzeige triggers draws Text1
        ' to Text6.
        Call Sprache_anpassen()


        ' FStr must be set before the first repaint formats values. With 2 decimals, "###0.00"
        ' turns 3.14159 into "3.14". Any count above 4 gives "###0.0###", which prints one to four
        ' decimals, for example 2.5 as "2.5".
        Select Case AllgAnzNachkomma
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

        Call AktuAnzeige()

        ' Button visibility is set after AktuAnzeige. With a single entry both buttons stay
        ' hidden.
        CmdMinus.Visible = False
        CmdPlus.Visible = False
        If AllgAnzMerk > 1 Then
            CmdPlus.Visible = True
        End If
    End Sub
#End Region

#Region "BarHorizontal"
    Private Sub HScrollBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBar1.ValueChanged

        ' Refresh repaints at once, and the paint reads the new Value to choose the window, the
        ' marker and the selected-sample labels.
        Call PicAuswRK.Refresh()

    End Sub
#End Region

#Region "Sortierfenster aufrufen"
    '
    ' Button Filter
    '
    Private Sub CmdSortKrit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSortKrit.Click
        ' Modal criteria dialog. After it closes, AktuAnzeige rebuilds the scroll range from
        ' AuswAnzSTP and repaints, picking up whatever the dialog changed in the shared data.
        FormAuswKriterien.ShowDialog()
        Call AktuAnzeige()
    End Sub
#End Region

#Region "Button Drucken"


    '
    ' Button Drucken
    ' 
    Private Sub DruckenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripButton.Click
        Dim VorgabeDrucker As FormDruckerWaehlen
        VorgabeDrucker = New FormDruckerWaehlen                       ' neue Instanz auf FormDruckerwaehlen anlegen
        ' The printer dialog receives PrintDocument1 through prdoc, so settings chosen there apply
        ' to the document printed below.
        VorgabeDrucker.prdoc = PrintDocument1                         ' User Print Document zuweisen für Formular

        If (VorgabeDrucker.ShowDialog = Windows.Forms.DialogResult.OK) Then  ' Aufruf des Formulars DruckerWaehlen.vb

            Dim PrName As String = PrintDocument1.PrinterSettings.PrinterName
            ' Portrait orientation is set after the dialog returns, so it overrides whatever the
            ' dialog chose.
            PrintDocument1.DefaultPageSettings.Landscape = False        ' Hochformat setzen

            ' Print raises PrintPage, which draws the page content.
            PrintDocument1.Print()                                      ' Das Drucken wird gestartet, auf Printpage gehen

        End If
        VorgabeDrucker.Dispose()
        ' AktuAnzeige repaints the screen afterwards, and that repaint restores the translated
        ' Lblsq and Lbls captions that the print chart routine replaced with fixed strings.
        Call AktuAnzeige()

    End Sub

#End Region

#Region "Button Jalrelix"
    '
    ' Button JALRELIX logo
    '
    Private Sub CmdJalrelix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdJalrelix.Click

        FormWeb.ShowDialog()

    End Sub
#End Region

#Region "Druckmodule"
    ''' <summary>
    ''' HasMorePages stays False, so one page is printed. The chart routine goes first because it
    ''' clears the whole page and rewrites the value labels; the text column drawn next then stays
    ''' visible and reads fresh texts.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Call PrintPicAuswRKFormular(e, MNr, 70, 570)
        Call PrintMerkAuswRKFormular(e, MNr, Val(MIni(MNr, 4)), Val(MIni(MNr, 7)), Val(MIni(MNr, 8)))

        Call PrinterFormular(e)

    End Sub


    '
    ' Zeichnen Formular Maske
    '
    Private Sub PrintMerkAuswRKFormular(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal MNr As Int32, _
                                        ByVal Nennmass As Single, ByVal OT As Single, ByVal UT As Single)

        ' Builds the text column: captions at x = 70, values right-aligned to end at x = 260, then
        ' the Einheit text for MIni column 5 at x = 265. Rows are slot numbers times the text
        ' height below y = 160, and skipped slots leave gaps between groups.
        Dim MeinPen As System.Drawing.Pen
        Dim g As System.Drawing.Graphics = e.Graphics               ' Grafik der Druckseite

        Dim Zeile As String
        Dim PrintModeTrennwert As Int32
        Dim MeinFont, MeinFontBold As System.Drawing.Font
        Dim MeinFontBoldunderline As System.Drawing.Font
        Dim FontLabelStringMerkmalnr9 As System.Drawing.Font

        Dim TextSize As SizeF

        TextSize = New SizeF

        MeinPen = New System.Drawing.Pen(System.Drawing.Color.Black, 2)
        Dim MeinBrush As System.Drawing.Brush = Brushes.Black

        MeinFontBold = New Font("Arial", 14, FontStyle.Bold)
        MeinFontBoldunderline = New Font(MeinFontBold, FontStyle.Underline)
        MeinFont = New Font("Arial", 10, System.Drawing.FontStyle.Bold)

        FontLabelStringMerkmalnr9 = New Font("Arial", 9, System.Drawing.FontStyle.Bold)

        '---------------------------------------------------------------------------------------------------------------------------------
        ' Statistikdaten Rand links Text Bereich ausfuellen
        '---------------------------------------------------------------------------------------------------------------------------------

        '--------------------------------------
        ' RK-Diagramm ueberschrift
        '--------------------------------------

        Zeile = "Regelkarte"
        TextSize = g.MeasureString(Zeile, MeinFontBoldunderline)
        ' The title sits one text height above y = 160, on top of the first slot.
        g.DrawString(Zeile, MeinFontBoldunderline, MeinBrush, 70, 160 - TextSize.Height * 1)
        '--------------------------------------
        ' Merkmalnr und Benennung
        '--------------------------------------
        Zeile = LblMerkNr.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        ' Slots 1 and 2 repeat the entry number and name from the screen labels.
        g.DrawString(LblMerkNr.Text, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 1)

        Zeile = LblMerkBenenn.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 2)

        ' Daten Regelkarte

        PrintModeTrennwert = 260


        ' Slots 4 to 7 list LblOT, LblOEG, LblOEG1 and LblUT with their values, which are texts
        ' already formatted with FStr by the chart routine.
        Zeile = LblOT.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 4)
        Zeile = LblOTWert.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        ' Subtracting the measured width right-aligns the value. A value 40 units wide starts at
        ' 220, so every value ends at x = 260.
        g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 4)
        g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 4)

        Zeile = LblOEG.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 5)
        Zeile = LblOEGWert.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 5)
        g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 5)

        Zeile = LblOEG1.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 6)
        Zeile = LblOEG1Wert.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 6)
        g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 6)

        Zeile = LblUT.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 7)
        Zeile = LblUTWert.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 7)
        g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 7)

        ' Slot 9 stands alone, with empty slots 8 and 10 around it.
        Zeile = Lblxq.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 9)
        Zeile = LblXqWert.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 9)
        g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 9)

        ' Slots 11 and 12 list LblUEG1 and LblUEG.
        Zeile = LblUEG1.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 11)
        Zeile = LblUEG1Wert.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 11)
        g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 11)

        Zeile = LblUEG.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 12)
        Zeile = LblUEGWert.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 12)
        g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 12)

        ' Slots 14 to 17 appear only when KuOp001NoCP is False, matching the four labels hidden on
        ' screen. Otherwise they stay blank, so the rows below keep their place.
        If KuOp001NoCP = False Then
            Zeile = LblXqq.Text
            TextSize = g.MeasureString(Zeile, MeinFont)
            g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 14)
            Zeile = LblXqqWert.Text
            TextSize = g.MeasureString(Zeile, MeinFont)
            g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 14)
            g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 14)

            ' Lblsq.Text here is the fixed "sq" or "rq" just set by PrintPicAuswRKFormular.
            Zeile = Lblsq.Text
            TextSize = g.MeasureString(Zeile, MeinFont)
            g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 15)
            Zeile = LblsqWert.Text
            TextSize = g.MeasureString(Zeile, MeinFont)
            g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 15)
            g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 15)

            Zeile = Lblcp.Text
            TextSize = g.MeasureString(Zeile, MeinFont)
            g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 16)
            Zeile = LblcpWert.Text
            TextSize = g.MeasureString(Zeile, MeinFont)
            g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 16)
            g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 16)

            Zeile = Lblcpk.Text
            TextSize = g.MeasureString(Zeile, MeinFont)
            g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 17)
            Zeile = LblcpkWert.Text
            TextSize = g.MeasureString(Zeile, MeinFont)
            g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 17)
            g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 17)
        End If

        ' Slots 20 to 22 cover the spread rows: the column 13 limit, LblEGs1 and the selected
        ' sample's spread.
        Zeile = LblEGs.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 20)
        Zeile = LblEGsWert.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 20)
        g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 20)

        Zeile = LblEGs1.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 21)
        Zeile = LblEGs1Wert.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 21)
        g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 21)

        ' Lbls.Text here is the fixed "s" or "r" just set by PrintPicAuswRKFormular.
        Zeile = Lbls.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, 70, 160 + TextSize.Height * 22)
        Zeile = LblsWert.Text
        TextSize = g.MeasureString(Zeile, MeinFont)
        g.DrawString(Zeile, MeinFont, MeinBrush, PrintModeTrennwert - TextSize.Width, 160 + TextSize.Height * 22)
        g.DrawString(Einheit(MIni(MNr, 5)), MeinFont, MeinBrush, PrintModeTrennwert + 5, 160 + TextSize.Height * 22)

        ' Only the objects created in this method are disposed; MeinBrush is the shared
        ' Brushes.Black.
        MeinPen.Dispose()
        MeinFontBoldunderline.Dispose()
        MeinFontBold.Dispose()
        MeinFont.Dispose()
        FontLabelStringMerkmalnr9.Dispose()
    End Sub


    '
    ' Zeichnen Plot-Grafikfeld
    '
    Private Sub PrintPicAuswRKFormular(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal MNr As Int32, ByVal XOffset As Integer, ByVal YOffset As Int32)

        ' Repeats the screen chart logic on a fixed 700 x 490 area. Positions are computed without
        ' offsets, and XOffset and YOffset are added only when drawing, so STPIndex receives
        ' unshifted XPos values. Captions are fixed strings rather than the translated label
        ' texts.
        Dim Zellenbreite As Single               ' Spaltenbreite im Plotbereich (Plotbereich/Anzahl Teilung)
        Dim MyBrush As System.Drawing.Brush      ' Brush-Definition
        Dim KastenBreite As Int32                ' Kastenbreite
        Dim KastenMitte As Int32
        Dim pensy As System.Drawing.Pen
        Dim t, z As Int64
        Dim Schriftgr As Int32
        Dim LaufIX As Int32
        Dim MulFactor As Int32
        Dim j As Int32
        Dim Zaehler As Int32
        Dim xq, ux, ox, uth As Single
        Dim sigma As Single
        Dim newFont As System.Drawing.Font
        Dim MeinSizedruck As SizeF
        Dim pensw As System.Drawing.Pen
        Dim mypenblue As System.Drawing.Pen
        Dim PosX, LastPosx As Int32
        Dim Lastspot, LastPosY As Int32
        Dim PunktPosx, LastPunktPosx As Int32
        Dim PunktPosystat, LastPunktPosy As Int32
        Dim XAchseneinteilung As Int32           ' X-Achseneinteilung
        Dim VoLimOEG, VoLimUEG, OSLimOEG, OSlimUEG, sigmauntere As Single
        Dim Merkmalbeurteilung As Boolean
        Dim UNTERGrenzeX, UNTERGrenzeY, YobereKorrektur, YuntereKorrektur, YQuerGrenze As Int32
        Dim XAchsenMode, XdMaxPos, XAchsenPos As Int32

        ' Fixed layout before offsets: BoxX = 47, BoxHoehe = 109, YKorr = 33, BoxY = 185,
        ' UNTERGrenzeX = 11, UNTERGrenzeY = 207, XAchsenMode = 441, YobereKorrektur = 361,
        ' YuntereKorrektur = 338. The caller's offsets 70 and 570 place the chart's top at page y
        ' = 570.
        Dim XAchsenBreite As Int32 = 700                                 ' Breite der Zeichenflaeche
        Dim XAchsenLaenge As Int32 = 490                                 ' Hoehe der Zeichenflaeche

        Dim BoxX As Int32 = XAchsenBreite * 0.066666                     ' linker Rand des Diagramms
        Dim Flag As Int32 = 1
        Dim BoxHoehe As Int32 = XAchsenLaenge / 4.5                      ' Einheitenbox-Höhe
        Dim YKorr As Int32 = BoxHoehe - BoxHoehe * 0.7                   ' Y-Korrekturwert (70% von Box-Höhe)
        Dim BoxY As Int32 = BoxHoehe + BoxHoehe * 0.7                    ' Einheitenbox-Zentrum
        YQuerGrenze = BoxHoehe + BoxHoehe * 0.7
        UNTERGrenzeX = BoxHoehe - BoxHoehe * 0.9
        UNTERGrenzeY = BoxHoehe + BoxHoehe * 0.9

        XAchsenMode = XAchsenLaenge * 0.9                                ' berechnen der Y-Werte für Achsen
        XdMaxPos = XAchsenMode - (3 * BoxHoehe)
        YobereKorrektur = XAchsenMode - XdMaxPos * 0.7
        YuntereKorrektur = XAchsenMode - XdMaxPos * 0.9

        Zellenbreite = (XAchsenBreite - BoxX) / AnzTeilungSTP
        XAchseneinteilung = BoxX - Zellenbreite / 2
        ' 700 gives a diameter of 10.77, stored as 11. KastenMitte = 5.5 rounds to 6 under
        ' ties-to-even.
        KastenBreite = XAchsenBreite / 100 * 2 / 1.3                     ' Boxbreite ermitteln
        KastenMitte = KastenBreite / 2
        XAchsenPos = XAchsenLaenge * 0.475
        Zaehler = 1

        LastPosx = 0
        LastPosY = 0
        LastPunktPosx = 0
        LastPunktPosy = 0

        LaufIX = 1 'Aktueller Istwert
        MulFactor = 1

        Dim ArrLastPosYIst(25) As Int64       ' Letzte IST-POS
        Dim ArrLasttPosys(25) As Int64        ' Letzte Positionen Mittelwert
        Dim ArrLasttPosstat(25) As Int64      ' Letzte Positionen Streuung

        Merkmalbeurteilung = False

        Schriftgr = 12                           ' Schriftgroesse auf Plotbereich anpassen

        newFont = New System.Drawing.Font("Arial", Schriftgr, System.Drawing.FontStyle.Bold)
        MeinSizedruck = New SizeF
        pensw = New Pen(Color.Red)
        pensy = New Pen(Color.Green)
        mypenblue = Pens.Blue

        ReDim ArrLastPosYIst(AuswAnzSTP)                                    ' ARR setzen 
        ReDim ArrLasttPosys(AuswAnzSTP)
        ReDim ArrLasttPosstat(AuswAnzSTP)
        ReDim STPIndex(AuswAnzSTP + 1)

        ' massfaktoren berechnen

        MeinSizedruck = e.Graphics.MeasureString("OEG", newFont)
        pensw.DashStyle = Drawing2D.DashStyle.Dash                       'setzen Parameter bleistift

        xq = Val(MIni(MNr, 7))
        ux = Val(MIni(MNr, 8))
        ox = Val(MIni(MNr, 9))
        uth = Val(MIni(MNr, 10))

        ' The window comes from the screen scroll bar, so the printout shows the same samples and
        ' highlight as the screen.
        If HScrollBar1.Value <= AnzTeilungSTP Then

            If AuswAnzSTP < AnzTeilungSTP Then

                z = AuswAnzSTP
            Else
                z = AnzTeilungSTP
            End If
        Else
            z = HScrollBar1.Value
        End If

        If z <= AnzTeilungSTP Then

            t = 1
        Else
            t = z - AnzTeilungSTP + 1
        End If

        ' Graphics.Clear fills the whole page, not just the chart area, which is why PrintPage
        ' calls this routine before drawing anything else.
        e.Graphics.Clear(System.Drawing.Color.White)

        e.Graphics.DrawLine(System.Drawing.Pens.Black, BoxX + XOffset, 5 + YOffset, BoxX + XOffset, 2 * BoxHoehe - 5 + YOffset)
        e.Graphics.DrawLine(System.Drawing.Pens.Black, BoxX + XOffset, YuntereKorrektur - 5 + YOffset, BoxX + XOffset, XAchsenMode + 5 + YOffset)

        ' '----------------------------------- Ao -----------------------------------------------------
        e.Graphics.DrawLine(pensw, BoxX + XOffset, UNTERGrenzeX + YOffset, XAchsenBreite + XOffset, UNTERGrenzeX + YOffset)
        ' Fixed captions "Ao", "OEG", "Au", "UEG", "xq" and "EG" are used here instead of the
        ' label texts.
        e.Graphics.DrawString("Ao", newFont, Brushes.Black, Flag + XOffset, UNTERGrenzeX - MeinSizedruck.Height / 2 + YOffset)

        '----------------------------- OEG -----------------------------------------------------
        e.Graphics.DrawLine(System.Drawing.Pens.Green, BoxX + XOffset, YKorr + YOffset, XAchsenBreite + XOffset, YKorr + YOffset)
        e.Graphics.DrawString("OEG", newFont, Brushes.Black, Flag + XOffset, YKorr - MeinSizedruck.Height / 2 + YOffset)

        If MIni(MNr, 6) = 1 Then

            e.Graphics.DrawLine(System.Drawing.Pens.Black, BoxX + XOffset, BoxHoehe + YOffset, XAchsenBreite + XOffset, BoxHoehe + YOffset)

            '------------------------------ Au ----------------------------------
            e.Graphics.DrawLine(pensw, BoxX + XOffset, UNTERGrenzeY + YOffset, XAchsenBreite + XOffset, UNTERGrenzeY + YOffset)
            e.Graphics.DrawString("Au", newFont, Brushes.Black, Flag + XOffset, UNTERGrenzeY - MeinSizedruck.Height / 2 + YOffset)
            '------------------------------ UEG ----------------------------------
            e.Graphics.DrawLine(System.Drawing.Pens.Green, BoxX + XOffset, BoxY + YOffset, XAchsenBreite + XOffset, BoxY + YOffset)
            e.Graphics.DrawString("UEG", newFont, Brushes.Black, Flag + XOffset, BoxY - MeinSizedruck.Height / 2 + YOffset)

            ' --------------------------------------- Werteeinteilung Y-Achse mit Wert xquer ----------------------------

            e.Graphics.DrawString("xq", newFont, Brushes.Black, Flag + XOffset, BoxHoehe - MeinSizedruck.Height / 2 + YOffset)

            ' On paper the ticks and column numbers run from 1 to AnzTeilungSTP.
            For j = 1 To AnzTeilungSTP
                e.Graphics.DrawLine(System.Drawing.Pens.Black, XAchseneinteilung + CInt(j * Zellenbreite) + XOffset, BoxHoehe - YEinteilung + YOffset, XAchseneinteilung + CInt(j * Zellenbreite) + XOffset, BoxHoehe + YEinteilung + YOffset)
            Next
            Merkmalbeurteilung = True

        Else
            ' ---------------------------- Werteeinteilung Y-Achse mit Wert xquer -------------------------------
            e.Graphics.DrawLine(System.Drawing.Pens.Black, BoxX + XOffset, YQuerGrenze + YOffset, XAchsenBreite + XOffset, YQuerGrenze + YOffset)
            e.Graphics.DrawString("xq", newFont, Brushes.Black, Flag + XOffset, YQuerGrenze - MeinSizedruck.Height / 2 + YOffset)
            For j = 1 To AnzTeilungSTP
                e.Graphics.DrawLine(System.Drawing.Pens.Black, XAchseneinteilung + CInt(j * Zellenbreite) + XOffset, YQuerGrenze - YEinteilung + YOffset, XAchseneinteilung + CInt(j * Zellenbreite) + XOffset, YQuerGrenze + YEinteilung + YOffset)
            Next

        End If
        e.Graphics.DrawLine(pensw, BoxX + XOffset, YuntereKorrektur + YOffset, XAchsenBreite + XOffset, YuntereKorrektur + YOffset)
        e.Graphics.DrawLine(System.Drawing.Pens.Green, BoxX + XOffset, YobereKorrektur + YOffset, XAchsenBreite + XOffset, YobereKorrektur + YOffset)
        e.Graphics.DrawString("EG", newFont, Brushes.Black, Flag + XOffset, YobereKorrektur - MeinSizedruck.Height / 2 + YOffset)

        e.Graphics.DrawLine(System.Drawing.Pens.Black, BoxX + XOffset, XAchsenMode + YOffset, XAchsenBreite + XOffset, XAchsenMode + YOffset)

        For j = 1 To AnzTeilungSTP
            e.Graphics.DrawLine(System.Drawing.Pens.Black, XAchseneinteilung + CInt(j * Zellenbreite) + XOffset, XAchsenMode - YEinteilung + YOffset, XAchseneinteilung + CInt(j * Zellenbreite) + XOffset, XAchsenMode + YEinteilung + YOffset)

            e.Graphics.DrawString(j, newFont, Brushes.Black, BoxX + CInt((j - 1) * Zellenbreite) + XOffset, XAchsenLaenge - MeinSizedruck.Height * 1.1 + YOffset)
        Next

        If MIni(MNr, 19) = 1 Then
            e.Graphics.DrawString("s", newFont, Brushes.Black, Flag + XOffset, XAchsenMode - MeinSizedruck.Height / 2 + YOffset)
        Else
            e.Graphics.DrawString("r", newFont, Brushes.Black, Flag + XOffset, XAchsenMode - MeinSizedruck.Height / 2 + YOffset)
        End If
        ' Achsenendecke  
        e.Graphics.DrawString("MM", newFont, Brushes.Black, Flag + XOffset, XAchsenPos + MeinSizedruck.Height * 0 + YOffset)
        ' Date rows are one text height apart on paper, at offsets 0, 1, 2 and 3.
        e.Graphics.DrawString("DD", newFont, Brushes.Black, Flag + XOffset, XAchsenPos + MeinSizedruck.Height * 1 + YOffset)
        e.Graphics.DrawString("hh", newFont, Brushes.Black, Flag + XOffset, XAchsenPos + MeinSizedruck.Height * 2 + YOffset)
        e.Graphics.DrawString("mm", newFont, Brushes.Black, Flag + XOffset, XAchsenPos + MeinSizedruck.Height * 3 + YOffset)

        ' Same piecewise mapping and colours as the screen routine, with the same worked numbers
        ' scaled to this layout.
        For j = t To z

            MyBrush = Brushes.DarkGreen
            If RKSTPAusw(MNr, j).xq > xq Or RKSTPAusw(MNr, j).xq < ux Then
                MyBrush = Brushes.Red
                If RKSTPAusw(MNr, j).xq > xq Then
                    ArrLasttPosys(j - 1) = UNTERGrenzeX - KastenMitte
                Else
                    ArrLasttPosys(j - 1) = UNTERGrenzeY + KastenMitte
                End If
            ElseIf RKSTPAusw(MNr, j).xq > ox Or RKSTPAusw(MNr, j).xq < uth Then
                If RKSTPAusw(MNr, j).xq > ox Then
                    VoLimOEG = (YKorr - UNTERGrenzeX) / (xq - ox)
                    VoLimOEG = YKorr - VoLimOEG * (RKSTPAusw(MNr, j).xq - ox)
                    ArrLasttPosys(j - 1) = VoLimOEG * MulFactor
                Else
                    VoLimUEG = (UNTERGrenzeY - BoxY) / (uth - ux)
                    VoLimUEG = BoxY + VoLimUEG * (uth - RKSTPAusw(MNr, j).xq)
                    ArrLasttPosys(j - 1) = VoLimUEG * MulFactor
                End If
            ElseIf RKSTPAusw(MNr, j).xq > (ox + uth) / 2 Then
                OSLimOEG = (BoxHoehe - YKorr) / (ox - (ox + uth) / 2)
                OSLimOEG = BoxHoehe - OSLimOEG * (RKSTPAusw(MNr, j).xq - (ox + uth) / 2)
                ArrLasttPosys(j - 1) = OSLimOEG * MulFactor
            Else
                If MIni(MNr, 6) = 1 Then
                    OSlimUEG = (BoxY - BoxHoehe) / ((ox + uth) / 2 - uth)
                Else
                    OSlimUEG = (UNTERGrenzeY - BoxHoehe) / ((ox + uth) / 2 - uth)
                End If

                OSlimUEG = BoxHoehe + OSlimUEG * ((ox + uth) / 2 - RKSTPAusw(MNr, j).xq)
                ArrLasttPosys(j - 1) = OSlimUEG * MulFactor
            End If

            ' Spotposition Mittelwert errechnen
            PosX = XAchseneinteilung + (j - t + 1) * Zellenbreite - KastenMitte
            Lastspot = ArrLasttPosys(j - 1) - KastenMitte

            ' Printing overwrites STPIndex too, so afterwards it holds the printed window's
            ' unshifted positions until the next screen paint.
            STPIndex(j).XIndex = j
            STPIndex(j).XPos = PosX

            ' Offsets are applied only at this point, so markers keep their relative place inside
            ' the chart.
            e.Graphics.FillEllipse(MyBrush, PosX + XOffset, Lastspot + YOffset, KastenBreite, KastenBreite)
            If (j - t + 1) > 1 Then
                e.Graphics.DrawLine(System.Drawing.Pens.Black, LastPosx + KastenMitte + XOffset, LastPosY + KastenMitte + YOffset, PosX + KastenMitte + XOffset, Lastspot + KastenMitte + YOffset)

            End If
            LastPosx = PosX
            LastPosY = Lastspot

            If MIni(MNr, 19) = 1 Then

                sigma = RKSTPAusw(MNr, j).sabw
            End If
            If MIni(MNr, 19) = 2 Then

                sigma = RKSTPAusw(MNr, j).range
            End If
            If MIni(MNr, 13) > 0 Then

                sigmauntere = (XAchsenMode - YobereKorrektur) / Val(MIni(MNr, 13))
                sigmauntere = XAchsenMode - sigmauntere * sigma
                If sigmauntere < YuntereKorrektur Then
                    sigmauntere = YuntereKorrektur
                End If
                ArrLasttPosstat(j - 1) = sigmauntere * MulFactor
                If sigma > Val(MIni(MNr, 13)) Then
                    MyBrush = Brushes.Red
                Else
                    MyBrush = Brushes.Green
                End If

                ' Spotposition Streuung errechnen

                PunktPosx = XAchseneinteilung + (j - t + 1) * Zellenbreite - KastenMitte
                PunktPosystat = ArrLasttPosstat(j - 1) - KastenMitte

                e.Graphics.FillEllipse(MyBrush, PunktPosx + XOffset, PunktPosystat + YOffset, KastenBreite, KastenBreite)
                If (j - t + 1) > 1 Then
                    e.Graphics.DrawLine(System.Drawing.Pens.Black, LastPunktPosx + KastenMitte + XOffset, LastPunktPosy + KastenMitte + YOffset, PunktPosx + KastenMitte + XOffset, PunktPosystat + KastenMitte + YOffset)
                End If

                LastPunktPosx = PunktPosx
                LastPunktPosy = PunktPosystat

            End If

            e.Graphics.DrawString(RKSTPAusw(MNr, j).DatTime.Month, newFont, Brushes.Black, BoxX + CInt((j - t) * Zellenbreite) + XOffset, XAchsenPos + MeinSizedruck.Height * 0 + YOffset)
            e.Graphics.DrawString(RKSTPAusw(MNr, j).DatTime.Day, newFont, Brushes.Black, BoxX + CInt((j - t) * Zellenbreite) + XOffset, XAchsenPos + MeinSizedruck.Height * 1 + YOffset)
            e.Graphics.DrawString(RKSTPAusw(MNr, j).DatTime.Hour, newFont, Brushes.Black, BoxX + CInt((j - t) * Zellenbreite) + XOffset, XAchsenPos + MeinSizedruck.Height * 2 + YOffset)
            e.Graphics.DrawString(RKSTPAusw(MNr, j).DatTime.Minute, newFont, Brushes.Black, BoxX + CInt((j - t) * Zellenbreite) + XOffset, XAchsenPos + MeinSizedruck.Height * 3 + YOffset)

            ' The same label updates as on screen, so PrintMerkAuswRKFormular, called next, prints
            ' values for the current entry and scroll position.
            LblUTWert.Text = Format((Val(MIni(MNr, 4)) + Val(MIni(MNr, 8))), FStr)
            LblUEGWert.Text = Format(Val(MIni(MNr, 4)) + Val(MIni(MNr, 10)), FStr)
            LblUEG1Wert.Text = Format((Val(MIni(MNr, 4)) + RKAusw(MNr).UEGx), FStr)
            LblXqWert.Text = Format((Val(MIni(MNr, 4)) + RKSTPAusw(MNr, HScrollBar1.Value).xq), FStr)
            LblOEG1Wert.Text = Format((Val(MIni(MNr, 4)) + RKAusw(MNr).OEGx), FStr)
            LblOEGWert.Text = Format((Val(MIni(MNr, 4)) + Val(MIni(MNr, 9))), FStr)
            LblOTWert.Text = Format((Val(MIni(MNr, 4)) + Val(MIni(MNr, 7))), FStr)
            LblXqqWert.Text = Format((Val(MIni(MNr, 4)) + RKAusw(MNr).xqq), FStr)
            If MIni(MNr, 19) = 1 Then
                ' Fixed "sq" or "rq", and "s" or "r" below, replace the translated captions on the
                ' form until the next screen paint that reaches its label block.
                Lblsq.Text = "sq"
                LblsqWert.Text = Format(RKAusw(MNr).sqabw, FStr)
            Else
                Lblsq.Text = "rq"
                LblsqWert.Text = Format(RKAusw(MNr).qrange, FStr)
            End If
            LblcpWert.Text = Format(RKAusw(MNr).cp, FStr)
            LblcpkWert.Text = Format(RKAusw(MNr).cpk, FStr)
            LblEGsWert.Text = Format(Val(MIni(MNr, 13)), FStr)
            LblEGs1Wert.Text = Format(RKAusw(MNr).OEGSR, FStr)
            If MIni(MNr, 19) = 1 Then
                Lbls.Text = "s"
                LblsWert.Text = Format(RKSTPAusw(MNr, HScrollBar1.Value).sabw, FStr)
            Else
                Lbls.Text = "r"
                LblsWert.Text = Format(RKSTPAusw(MNr, HScrollBar1.Value).range, FStr)
            End If

            ' Marks the selected sample on paper, from 5 below the chart top down to just past the
            ' baseline.
            If j = HScrollBar1.Value Then

                e.Graphics.DrawLine(mypenblue, PosX + KastenMitte + XOffset, 5 + YOffset, PosX + KastenMitte + XOffset, XAchsenMode + 5 + YOffset)

            End If
        Next

    End Sub
#End Region

End Class
