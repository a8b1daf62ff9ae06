' Draws the statistics charts for one characteristic MNr onto the Graphics of a WinForms Paint
' event. The charts are a run chart of single values, a control chart with a mean band and an s/r
' band, a histogram, an overall-status bar chart and a horizontal bar gauge. Each routine clears
' to white, sizes everything from e.ClipRectangle, reads its limits and switches from
' Module_Merkmal.MIni(MNr, n) and its labels from lngDLL.loadtext, then draws. While drawing, the
' routines write which data item sits at which x-position into the shared arrays EWIndex,
' STPIndex, HisIndex and GesStatIndex, and the run chart also sets DotDurchmesser and DotRadius.
' These values stay in place until the next paint overwrites them, and the module-level variable
' Mulitanzeige picks smaller fonts in every routine.
Option Strict Off
Option Explicit On
Module ModuleGrafik

	''' <summary>
	''' Pairs a data index with the left pixel x of the dot or bar that was drawn for it.
	''' </summary>
	Structure XIndexPos
		Dim XIndex As Integer
		Dim XPos As Long
	End Structure

	Public Const PicWidth As Integer = 600
	Public Const PicHeight As Integer = 300
	Public Const PicLocationX As Integer = 7
	Public Const PicLocationY As Integer = 276
	Public Const PicHeightHalbe As Integer = 150

	Public Const X1Koord As Integer = 40
	Public Const X1KoordTxtOT As Integer = 1
	Public Const Y1Koord As Integer = 5
	Public Const X2Koord As Integer = 80
	''' <summary>
	''' Y2Koord is used by the control chart, where Y2Koord \ 2 (integer division, 5) extends each
	''' vertical axis segment past its end lines.
	''' </summary>
	Public Const Y2Koord As Integer = 10

	''' <summary>
	''' Set by MKPicHisFormular to the width of one histogram column and left at that value after
	''' the paint.
	''' </summary>
	Public AbstandTeilungHis As Integer
	''' <summary>
	''' The overall-status chart splits its width into this many columns and draws ticks 0..10,
	''' which gives 11 ticks.
	''' </summary>
	Public Const MaxGesStatBaken As Integer = 10

	''' <summary>
	''' Overwritten by MKPicEWFormular on each call. It sets both the number of ticks and how many
	''' of the most recent values fit on the run chart.
	''' </summary>
	Public AnzTeilungEW As Integer = 50
	''' <summary>
	''' Half-length in pixels of every tick mark, which runs from axis-5 to axis+5.
	''' </summary>
	Public YEinteilung As Integer = 5
	''' <summary>
	''' ReDim'd on each run-chart paint to AnzTeilungEW + 1 slots. Slots 1..n hold the plotted
	''' values in drawing order, and slot 0 is never written.
	''' </summary>
	Public EWIndex() As XIndexPos
	''' <summary>
	''' The control chart fills slots 1..RK(MNr).AktSTPNr, with XIndex equal to the sample number.
	''' </summary>
	Public STPIndex(26) As XIndexPos
	Public AnzTeilungSTP As Integer = 25
	''' <summary>
	''' Histogram slot 1 is the below-Au bar, slot i + 1 is class i, and slot 99 is the above-Ao
	''' bar.
	''' </summary>
	Public HisIndex(102) As XIndexPos
	''' <summary>
	''' Indexed by the bar's position on the status chart, not by the characteristic number.
	''' </summary>
	Public GesStatIndex(50) As XIndexPos
	Public Const AnzHisNIO As Integer = 2
	''' <summary>
	''' Width of one status-chart column, kept as Single so tick positions don't drift from
	''' rounding.
	''' </summary>
	Public AbstandTeilungGesStat As Single
	''' <summary>
	''' Set only by MKPicEWFormular. MKPicRKFormular declares locals of the same names, which hide
	''' these fields, so the control chart does not change them.
	''' </summary>
	Public DotDurchmesser As Integer
	Public DotRadius As Integer

	''' <summary>
	''' Plots the last AnzTeilungen single values of DateiEinzelwerte(MNr, ·) as dots joined by
	''' lines, with OT mapped onto the upper limit line and UT onto the lower one. Dots are placed
	''' one column apart in drawing order, so skipped entries leave no gap.
	''' </summary>
	Public Sub MKPicEWFormular(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal MNr As Integer, ByVal Nennmass As Single, ByVal OT As Single, ByVal UT As Single, ByVal AnzTeilungen As Integer)
		Dim i, j, k As Integer
		Dim alteEWxPos, alteEWyPos As Integer
		Dim EWxPos, EWyPos As Integer
		Dim FarbFlag As Integer
		Dim Farbe, FarbeGut, Farbe100 As System.Drawing.Brush
		Dim Farbe_Pen_Schwarz, Farbe_Pen_Rot As System.Drawing.Pen
		Dim FontHeight As Integer
		Dim drawFont As System.Drawing.Font
		Dim drawSize As New System.Drawing.SizeF
		Dim strTextAo, strTextAu As String
		Dim Y, BildAchseO, BildAchseU As Integer
		Dim drawBrush As System.Drawing.Brush
		Dim EtiketteTextwidth, YAchseX, YAchseY, YAchsekurzX, YAchseXText As Integer
		Dim xq, BFaktor As Single
		Dim X, EWY As Integer
		Dim oBereichNo, uBereichNo As Long
		Dim SchriftBreiteTextOT As Integer
		Dim MultiAnzeige As Boolean
		Dim OTOTitemStoY, OTUTitemStoY As Integer
		Dim YAchse, YAchseMessDurchmesser, Y100proz As Integer
		Dim LinieX, LinieY As Integer
		Dim BFakt, UA, OA As Single
		Dim AchseUTx, AchseUTy As Integer
		Dim Mitellinie As Integer

		' Stored module-wide so the EWIndex size and the column spacing below match this call.
		AnzTeilungEW = AnzTeilungen
		' j counts the dots actually drawn, starting at 1, so the first dot sits one column right
		' of the y-axis.
		j = 1
		MultiAnzeige = False

		FarbeGut = System.Drawing.Brushes.DarkGreen
		Farbe100 = System.Drawing.Brushes.Red
		drawBrush = System.Drawing.Brushes.Black
		Farbe_Pen_Schwarz = System.Drawing.Pens.Black
		Farbe_Pen_Rot = System.Drawing.Pens.Red

		FontHeight = 10
		If Mulitanzeige = True Then
			FontHeight = 7
		Else
			FontHeight = 10
		End If

		drawFont = New System.Drawing.Font("Arial", FontHeight, System.Drawing.FontStyle.Regular)

		drawSize = New System.Drawing.SizeF(0, 0)
		' ReDim without Preserve clears EWIndex, so only positions from this paint remain.
		ReDim EWIndex(AnzTeilungEW + 1)
		Dim MaxX As Integer
		Dim MaxY As Integer
		' MaxY receives the width and MaxX the height. All horizontal extents below use MaxY and
		' all vertical ones use MaxX.
		MaxY = e.ClipRectangle.Width
		MaxX = e.ClipRectangle.Height
		drawSize = e.Graphics.MeasureString("Ao", drawFont)
		BildAchseO = MaxX / 2
		' The left margin is 1.2 times the width of "Ao". The y-axis and the start of every
		' horizontal line sit at this x.
		EtiketteTextwidth = drawSize.Width * 1.2
		YAchseX = 1
		' Top margin of about 1/60 of the height, e.g. 300 * 0.016666 ≈ 5. The axis line stops
		' twice that margin above the bottom.
		AchseUTx = MaxX * 0.016666

		YAchseXText = 2 * EtiketteTextwidth
		AchseUTy = 2 * AchseUTx
		' Both limit lines sit 80% of the way from the centre toward the top margin. For a height
		' of 300 that is 150 - 145 * 0.8 = 34 and 150 + 116 = 266.
		OTOTitemStoY = MaxX / 2 - (MaxX / 2 - AchseUTx) * 0.8
		OTUTitemStoY = MaxX / 2 + (MaxX / 2 - AchseUTx) * 0.8

		' Column width is the space right of the labels divided by the division count. For
		' example, (600 - 1.2 * 20) / 50 = 11.52 px.
		BFaktor = (MaxY - 1.2 * EtiketteTextwidth) / AnzTeilungEW
		YAchse = EtiketteTextwidth

		strTextAo = "Ao"
		strTextAu = "Au"
		With lngDLL
			strTextAo = .loadtext(2112)
			strTextAu = .loadtext(2111)
		End With
		' The dot is 80% of a column, e.g. 11.52 * 0.8 → 9. Its radius 4.5 becomes 4 under VB's
		' round-half-to-even Integer conversion.
		DotDurchmesser = BFaktor * 0.8
		DotRadius = DotDurchmesser / 2
		' Pixels per measurement unit between the two limit lines. For example, 232 px / (10.5 -
		' 9.5) = 232. If OT equals UT, this becomes infinite and the later Integer pixel
		' assignment overflows.
		xq = (OTUTitemStoY - OTOTitemStoY) / (OT - UT)

		e.Graphics.Clear(System.Drawing.Color.White)

		e.Graphics.DrawLine(Farbe_Pen_Schwarz, EtiketteTextwidth, AchseUTx, EtiketteTextwidth, MaxX - AchseUTy)
		e.Graphics.DrawLine(Farbe_Pen_Rot, EtiketteTextwidth, OTOTitemStoY, MaxY, OTOTitemStoY)
		e.Graphics.DrawString(strTextAo, drawFont, drawBrush, YAchseX, OTOTitemStoY - drawSize.Height / 2)

		' MIni(MNr, 6) = 1 selects the two-sided layout, with a centre axis, an Au line and ticks
		' on the centre line. Otherwise ticks sit on the lower limit line.
		If Module_Merkmal.MIni(MNr, 6) = 1 Then
			e.Graphics.DrawLine(Farbe_Pen_Schwarz, EtiketteTextwidth, BildAchseO, MaxY, BildAchseO)
			e.Graphics.DrawLine(Farbe_Pen_Rot, EtiketteTextwidth, OTUTitemStoY, MaxY, OTUTitemStoY)
			e.Graphics.DrawString(strTextAu, drawFont, drawBrush, YAchseX, OTUTitemStoY - drawSize.Height / 2)

			For k = 1 To AnzTeilungEW
				e.Graphics.DrawLine(Farbe_Pen_Schwarz, YAchse + CInt(k * BFaktor), BildAchseO - YEinteilung, YAchse + CInt(k * BFaktor), BildAchseO + YEinteilung)
			Next k

			MultiAnzeige = True
		Else
			e.Graphics.DrawLine(Farbe_Pen_Schwarz, EtiketteTextwidth, OTUTitemStoY, MaxY, OTUTitemStoY)
			For k = 1 To AnzTeilungEW
				e.Graphics.DrawLine(Farbe_Pen_Schwarz, YAchse + CInt(k * BFaktor), OTUTitemStoY - YEinteilung, YAchse + CInt(k * BFaktor), OTUTitemStoY + YEinteilung)
			Next k
		End If

		' Starts at the last slot of DateiEinzelwerte's second dimension.
		oBereichNo = UBound(DateiEinzelwerte, 2)
		' The bounds are evaluated once, so this runs AllgAnzSTP + 1 times. Each pass steps
		' oBereichNo down only while the entry at it has Tag 0, which trims trailing empty slots.
		' For example, with slots 98..100 empty, the value goes 100 → 99 → 98 → 97 and then stays.
		For X = oBereichNo To oBereichNo - AllgAnzSTP Step -1
			If DateiEinzelwerte(MNr, oBereichNo).Tag = 0 Then
				oBereichNo = oBereichNo - 1
			End If
		Next X

		If oBereichNo <= AnzTeilungEW Then
			uBereichNo = 1
		Else
			' Shows the last AnzTeilungEW entries. For example oBereichNo 120 with 50
			' divisions draws 71 to 120, which is 50 dots. Shorter series start at 1, so index 0
			' is never drawn.
			uBereichNo = oBereichNo - AnzTeilungEW + 1
		End If

		' Entries with Tag 0 inside the range draw nothing and do not advance j, but the bottom of
		' the loop still copies the last dot's position. As a result, the next connecting line
		' starts at the last visible dot.
		For k = uBereichNo To oBereichNo

			Farbe = FarbeGut
			' Tag 3 or 4 draws the dot red. Every other positive Tag draws it dark green.
			If DateiEinzelwerte(MNr, k).Tag > 0 Then

				If DateiEinzelwerte(MNr, k).Tag = 3 Or DateiEinzelwerte(MNr, k).Tag = 4 Then
					Farbe = Farbe100
				End If
				' The x-position comes from the dot count j, not from k. For example, j = 1 gives
				' 20 + 11.52 - 4 → 28.
				EWxPos = YAchse + j * BFaktor - DotRadius
				EWIndex(j).XIndex = k
				EWIndex(j).XPos = EWxPos
				' Signed pixel offset of the value from the midpoint of OT and UT, positive when
				' the value lies above it.
				EWyPos = (DateiEinzelwerte(MNr, k).IstWert - (OT + UT) / 2) * xq

				' Two-sided mode measures from the centre axis. One-sided mode measures up from
				' the lower line, so the value becomes OTUTitemStoY - (IstWert - UT) * xq. With
				' the example numbers, both put OT at y 34 and UT at y 266.
				If MultiAnzeige = True Then
					EWyPos = BildAchseO - EWyPos
				Else
					EWyPos = OTUTitemStoY - EWyPos - (OT - UT) / 2 * xq
				End If
				' Converts the centre y into the top of the dot's bounding box, as FillEllipse
				' expects.
				EWyPos = EWyPos - DotRadius

				' Values beyond the picture are pinned. Above the top, the box top is clamped to
				' DotRadius; below the bottom, it is set to MaxX - 2 * DotDurchmesser, e.g. 300 -
				' 18 = 282.
				If EWyPos < DotRadius Then EWyPos = DotRadius
				If EWyPos > MaxX - DotRadius Then EWyPos = MaxX - 2 * DotDurchmesser
				' The connecting line joins the two dot centres and is skipped for the first entry
				' of the range.
				If k > uBereichNo Then
					e.Graphics.DrawLine(Farbe_Pen_Schwarz, alteEWxPos + DotRadius, alteEWyPos + DotRadius, EWxPos + DotRadius, EWyPos + DotRadius)
				End If
				e.Graphics.FillEllipse(Farbe, EWxPos, EWyPos, DotDurchmesser, DotDurchmesser)
				j = j + 1
			End If
			alteEWxPos = EWxPos
			alteEWyPos = EWyPos
		Next k
		' Only the font is created here. The brushes and pens are the shared System.Drawing
		' instances.
		drawFont.Dispose()
	End Sub


	''' <summary>
	''' Draws the control chart. The upper band plots each sample mean xq against intervention and
	''' warning lines, and the lower band plots s or r against its limit. Sample Y is drawn at
	''' column Y of a fixed AnzTeilungSTP-column grid.
	''' </summary>
	Public Sub MKPicRKFormular(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal MNr As Integer)

		Dim Farbe As System.Drawing.Brush
		Dim DotDurchmesser, DotRadius As Integer
		Dim Farbe_Pen As System.Drawing.Pen
		Dim EWxPos, EWyPos, BildhöheHalbe, Bildhöhe100, Bildhöhe75, Bildhöhe95, BildbreiteWhole, YBalkenHöhe As Integer
		Dim YOETDistance, OEOUTDistance As Single
		Dim OEBildhöhe, UEBildhöhe, MaxBildbreite, LinieY_alt, LinieX_alt, Lagemerk, AktYPos, LinieY, LinieX, EtiketteTextwidth, XAchse, X12Sektion, Bildhöhe5, Bildhöhe15, Bildhöhe35, Bildhöhe40, Bildhöhe45, BildHöheVx, Bildhöhe60, BildhöheBalkenunten, Hoehe, i, Y, FontHeight As Integer
		Dim BFaktor As Single
		Dim xq As Single
		Dim YAchse, YAchsekurzX, YAchseXText As Integer
		Dim ZweiTVx As Single
		Dim strTextAo, strTextOEG, strTextAu, strTextUEG, strTextxq, strTextEG, strTexts, strTextr As String
		Dim drawFont As System.Drawing.Font
		Dim drawSize As New System.Drawing.SizeF
		Dim Farbe_Pen_Strich_Rot As System.Drawing.Pen
		Dim OEG, UEG, xq_alt, OEG_alt, UEG_alt As Single
		Dim MaxX As Integer
		Dim MaxY As Integer
		Dim MultiAnzeige As Boolean
		Dim OEGy, UEGy, EGy As Integer
		Dim OEGytemp, UEGytemp, EGytemp, OEGYtempalt, OEGYposalt As Integer
		Dim UEGyAlt, UEGyPosAlt, EGyAlt, EGyPosAlt, OEGyAlt As Integer
		Dim UAOEGYPos, UAOEGY, UAUEGYPos, UAUEGY, AktXPos As Integer
		Dim Stunde As Long
		Dim OEGytempMulti As Single
		Dim UEGytempMulti As Single
		Dim EGytempMulti As Single
		Dim UEGy_Multi, EGy_Multi, OEGy_Multi As Long
		Dim Y_Multi As Integer
		Dim MultiEntnahme As Boolean
		Dim STPYWertBalkenHoehe, BFakt As Single
		Dim OA As Single
		Dim UAOEGy0Multi, UAUEGy0Multi As Long
		Dim AStpUEG(), xqYPos(), srYPos() As Long
		' Size of the per-sample y arrays (0..25). Sample Y is stored at index Y - 1.
		Const AnzStkEntn As Integer = 25

		' Größe des Darstellungsbereich feststellen
		MaxY = e.ClipRectangle.Width
		' As in the run chart, MaxY holds the width and MaxX the height.
		MaxX = e.ClipRectangle.Height


		' Left label margin of 1/15 of the width, e.g. 600 → 40. The y-axis stands there.
		X12Sektion = MaxY * 0.066666
		XAchse = 1
		' Upper band geometry for a height of 300. The centre Bildhöhe5 is at 100. Bildhöhe15 and
		' Bildhöhe75 lie 70% away at 30 and 170, and Bildhöhe35 and Bildhöhe40 lie 90% away at 10
		' and 190. Bildhöhe95 uses the same formula as Bildhöhe75.
		Bildhöhe5 = MaxX / 3
		Bildhöhe15 = Bildhöhe5 - (Bildhöhe5 * 0.7)
		Bildhöhe75 = Bildhöhe5 + (Bildhöhe5 * 0.7)
		Bildhöhe95 = Bildhöhe5 + (Bildhöhe5 * 0.7)
		Bildhöhe35 = Bildhöhe5 - (Bildhöhe5 * 0.9)
		Bildhöhe40 = Bildhöhe5 + (Bildhöhe5 * 0.9)
		' Lower band for a height of 300. The baseline Bildhöhe100 is at 270, and the band height
		' is 270 - 200 = 70. The EG line Bildhöhe60 is at 221, and the dashed top line Bildhöhe45
		' is at 207.
		Bildhöhe100 = MaxX * 0.9
		YBalkenHöhe = Bildhöhe100 - (2 * Bildhöhe5)
		Bildhöhe60 = Bildhöhe100 - (YBalkenHöhe * 0.7)
		Bildhöhe45 = Bildhöhe100 - (YBalkenHöhe * 0.9)

		' Column width is (600 - 40) / 25 = 22.4. LinieX sits half a column left of the axis, so
		' sample Y falls at LinieX + Y * BFaktor, the middle of column Y.
		BFaktor = (MaxY - X12Sektion) / AnzTeilungSTP
		LinieX = X12Sektion - (BFaktor / 2)
		' Dot diameter is about 1.5% of the width, e.g. 600 / 100 * 2 / 1.3 → 9, with a radius of
		' 4.
		DotDurchmesser = MaxY / 100 * 2 / 1.3
		DotRadius = DotDurchmesser / 2
		Hoehe = 1
		UAOEGYPos = 0
		UAOEGY = 0
		UAUEGYPos = 0
		UAUEGY = 0
		i = 1
		' Y_Multi stays 1, so the "* Y_Multi" factors below leave positions unchanged.
		Y_Multi = 1
		ReDim AStpUEG(AnzStkEntn)
		ReDim xqYPos(AnzStkEntn)
		ReDim srYPos(AnzStkEntn)
		MultiEntnahme = False
		FontHeight = 10
		If Mulitanzeige = True Then
			FontHeight = 6
		Else
			FontHeight = 10
		End If

		drawFont = New System.Drawing.Font("Arial", FontHeight, System.Drawing.FontStyle.Regular)
		drawSize = New System.Drawing.SizeF(0, 0)
		' Farbe_Pen becomes the dashed red pen for the Ao, Au and upper s/r lines. Both pens are
		' created here and disposed at the end.
		Farbe_Pen = New System.Drawing.Pen(System.Drawing.Color.Red)
		Farbe_Pen_Strich_Rot = New System.Drawing.Pen(System.Drawing.Color.Green)
		strTextAo = "Ao"
		strTextOEG = "OEG"
		strTextAu = "Au"
		strTextUEG = "UEG"
		strTextxq = "xq"
		strTextEG = "EG"
		strTexts = "s"
		strTextr = "r"
		With lngDLL
			strTextAo = .loadtext(1711)
			strTextOEG = .loadtext(1713)
			strTextAu = .loadtext(1712)
			strTextUEG = .loadtext(1714)
			strTextxq = .loadtext(1717)
			strTextEG = .loadtext(1729)
			strTexts = .loadtext(1727)
			strTextr = .loadtext(1728)
		End With
		drawSize = e.Graphics.MeasureString("OEG", drawFont)
		Farbe_Pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
		' Maximale bzw. minimale Y-Koordinate für Obere Eingriffsgrenze berechnen

		OEG = Val(Module_Merkmal.MIni(MNr, 7))
		OEG_alt = Val(Module_Merkmal.MIni(MNr, 8))
		UEG = Val(Module_Merkmal.MIni(MNr, 9))
		UEG_alt = Val(Module_Merkmal.MIni(MNr, 10))
		e.Graphics.Clear(System.Drawing.Color.White)
		' The axis is drawn in two segments, one per band. Each is extended by 5 pixels at both
		' ends.
		e.Graphics.DrawLine(Pens.Black, X12Sektion, Y2Koord \ 2, X12Sektion, Bildhöhe5 * 2 - (Y2Koord \ 2)) 'Vertikale   "Y-Achse"  oben
		e.Graphics.DrawLine(Pens.Black, X12Sektion, Bildhöhe45 - Y2Koord \ 2, X12Sektion, Bildhöhe100 + (Y2Koord \ 2)) 'Vertikale   "Y-Achse"  unten

		e.Graphics.DrawLine(Farbe_Pen, X12Sektion, Bildhöhe35, MaxY, Bildhöhe35)  ' Linie Ao
		e.Graphics.DrawString(strTextAo, drawFont, Brushes.Black, XAchse, Bildhöhe35 - drawSize.Height / 2) ' Text "Ao"

		e.Graphics.DrawLine(Pens.Green, X12Sektion, Bildhöhe15, MaxY, Bildhöhe15)  ' Linie OEG
		e.Graphics.DrawString(strTextOEG, drawFont, Brushes.Black, XAchse, Bildhöhe15 - drawSize.Height / 2)  ' Text "OEG"

		' Same two-sided switch as the run chart. It adds the centre line, the Au and UEG lines,
		' and ticks on the centre line.
		If Module_Merkmal.MIni(MNr, 6) = 1 Then
			e.Graphics.DrawLine(Pens.Black, X12Sektion, Bildhöhe5, MaxY, Bildhöhe5)
			e.Graphics.DrawLine(Farbe_Pen, X12Sektion, Bildhöhe40, MaxY, Bildhöhe40) ' Linie Au
			e.Graphics.DrawString(strTextAu, drawFont, Brushes.Black, XAchse, Bildhöhe40 - drawSize.Height / 2)

			e.Graphics.DrawLine(Pens.Green, X12Sektion, Bildhöhe75, MaxY, Bildhöhe75) 'Linie UEG
			e.Graphics.DrawString(strTextUEG, drawFont, Brushes.Black, XAchse, Bildhöhe75 - drawSize.Height / 2)
			e.Graphics.DrawString(strTextxq, drawFont, Brushes.Black, XAchse, Bildhöhe5 - drawSize.Height / 2) 'Text "xq"


			For Y = 1 To AnzTeilungSTP + 1 ' +1 wegen Mitte der 1.Spalte
				e.Graphics.DrawLine(Pens.Black, LinieX + CInt(Y * BFaktor), Bildhöhe5 - YEinteilung, LinieX + CInt(Y * BFaktor), Bildhöhe5 + YEinteilung)
			Next Y

			MultiEntnahme = True
			' xq, UG, OG (Einzelkurve mit 3 Kurven + Wert)
		Else
			' In the one-sided layout, the xq baseline and its ticks sit at Bildhöhe95.
			e.Graphics.DrawLine(Pens.Black, X12Sektion, Bildhöhe95, MaxY, Bildhöhe95)
			e.Graphics.DrawString(strTextxq, drawFont, Brushes.Black, XAchse, Bildhöhe95 - drawSize.Height / 2) ' Text "xq"
			For Y = 1 To AnzTeilungSTP + 1 ' +1 wegen Mitte der 1.Spalte
				e.Graphics.DrawLine(Pens.Black, LinieX + CInt(Y * BFaktor), Bildhöhe95 - YEinteilung, LinieX + CInt(Y * BFaktor), Bildhöhe95 + YEinteilung)
			Next Y
		End If
		' s,r (Einzelkurve s oder r + Warte)
		e.Graphics.DrawLine(Farbe_Pen, X12Sektion, Bildhöhe45, MaxY, Bildhöhe45)
		e.Graphics.DrawLine(Pens.Green, X12Sektion, Bildhöhe60, MaxY, Bildhöhe60)
		e.Graphics.DrawString(strTextEG, drawFont, Brushes.Black, XAchse, Bildhöhe60 - drawSize.Height / 2)
		e.Graphics.DrawLine(Pens.Black, X12Sektion, Bildhöhe100, MaxY, Bildhöhe100)
		For Y = 1 To AnzTeilungSTP + 1 ' +1 wegen Mitte der 1.Spalte
			e.Graphics.DrawLine(Pens.Black, LinieX + CInt(Y * BFaktor), Bildhöhe100 - YEinteilung, LinieX + CInt(Y * BFaktor), Bildhöhe100 + YEinteilung)
			' Column numbers 1..26 are printed along the bottom. Option Strict Off lets the
			' Integer Y pass as the string.
			e.Graphics.DrawString(Y, drawFont, Brushes.Black, X12Sektion + CInt((Y - 1) * BFaktor), MaxX - (drawSize.Height * 1.1))
		Next Y
		' MIni(MNr, 19) = 1 labels the lower band s. Any other value labels it r.
		If Module_Merkmal.MIni(MNr, 19) = 1 Then
			e.Graphics.DrawString(strTexts, drawFont, Brushes.Black, XAchse, Bildhöhe100 - drawSize.Height / 2)
		Else
			e.Graphics.DrawString(strTextr, drawFont, Brushes.Black, XAchse, Bildhöhe100 - drawSize.Height / 2)
		End If
		For Y = 1 To RK(MNr).AktSTPNr
			Farbe = Brushes.DarkGreen
			' Abweichung oder Warn-, OK oder NIO-Brushes für xq
			If RKSTP(MNr, Y).xq > OEG Or RKSTP(MNr, Y).xq < OEG_alt Then 'Eingriffsgrenze überschritten
				Farbe = Brushes.Red
				If RKSTP(MNr, Y).xq > OEG Then
					xqYPos(Y - 1) = Bildhöhe35 - (DotRadius) ' Position für NIO
				Else
					xqYPos(Y - 1) = Bildhöhe40 + (DotRadius)
				End If
			ElseIf RKSTP(MNr, Y).xq > UEG Or RKSTP(MNr, Y).xq < UEG_alt Then ' Warngrenze überschritten
				If RKSTP(MNr, Y).xq > UEG Then
					OEGytempMulti = ((Bildhöhe15 - Bildhöhe35) / (OEG - UEG))
					OEGytempMulti = Bildhöhe15 - (OEGytempMulti * (RKSTP(MNr, Y).xq - UEG))
					xqYPos(Y - 1) = OEGytempMulti * Y_Multi
				Else
					UEGytempMulti = ((Bildhöhe40 - Bildhöhe75) / (UEG_alt - OEG_alt))
					UEGytempMulti = Bildhöhe75 + (UEGytempMulti * (UEG_alt - RKSTP(MNr, Y).xq))
					xqYPos(Y - 1) = UEGytempMulti * Y_Multi
				End If
				'xq kein NIO oder Warn
			Else
				' Normal zone. The midpoint of UEG and UEG_alt maps to the band centre Bildhöhe5,
				' and UEG maps to Bildhöhe15. Below the midpoint, UEG_alt maps to Bildhöhe75 in
				' the two-sided layout or to Bildhöhe40 otherwise.
				If RKSTP(MNr, Y).xq > ((UEG + UEG_alt) / 2) Then
					EGytempMulti = ((Bildhöhe5 - Bildhöhe15) / (UEG - ((UEG + UEG_alt) / 2)))
					EGytempMulti = Bildhöhe5 - (EGytempMulti * (RKSTP(MNr, Y).xq - ((UEG + UEG_alt) / 2)))
					xqYPos(Y - 1) = EGytempMulti * Y_Multi 'ganzer Bereich
				Else
					If Module_Merkmal.MIni(MNr, 6) = 1 Then
						EGytempMulti = ((Bildhöhe75 - Bildhöhe5) / (((UEG + UEG_alt) / 2) - UEG_alt))
					Else
						EGytempMulti = ((Bildhöhe40 - Bildhöhe5) / (((UEG + UEG_alt) / 2) - UEG_alt))
					End If
					EGytempMulti = Bildhöhe5 + (EGytempMulti * (((UEG + UEG_alt) / 2) - RKSTP(MNr, Y).xq))
					xqYPos(Y - 1) = EGytempMulti * Y_Multi
				End If
			End If
			' Uses the same x as the tick for column Y, so dots sit on the ticks.
			EWxPos = LinieX + (Y * BFaktor) - DotRadius
			UEGyPosAlt = xqYPos(Y - 1) - DotRadius
			STPIndex(Y).XIndex = Y
			STPIndex(Y).XPos = EWxPos
			e.Graphics.FillEllipse(Farbe, EWxPos, UEGyPosAlt, DotDurchmesser, DotDurchmesser)
			' Joins this dot's centre to the previous sample's dot, whose top-left corner is held
			' in UAOEGYPos and UAOEGY.
			If Y > 1 Then e.Graphics.DrawLine(Pens.Black, UAOEGYPos + DotRadius, UAOEGY + DotRadius, EWxPos + DotRadius, UEGyPosAlt + DotRadius)
			UAOEGYPos = EWxPos
			UAOEGY = UEGyPosAlt


			' Abweichung oder Warn-, OK oder NIO-Brushes für s/r

			If Module_Merkmal.MIni(MNr, 19) = 1 Then
				OA = RKSTP(MNr, Y).sabw
			End If
			If Module_Merkmal.MIni(MNr, 19) = 2 Then
				OA = RKSTP(MNr, Y).range
			End If
			' The s/r curve is drawn only when its limit MIni(MNr, 13) is positive. 0 maps to
			' Bildhöhe100 and the limit maps to the EG line Bildhöhe60. For example, a limit of
			' 0.05 gives 49 / 0.05 = 980 px per unit, so OA 0.03 → 270 - 29.4 ≈ 241.
			If Module_Merkmal.MIni(MNr, 13) > 0 Then
				BFakt = ((Bildhöhe100 - Bildhöhe60) / Val(Module_Merkmal.MIni(MNr, 13)))
				BFakt = Bildhöhe100 - (BFakt * OA)
				' Values far above the limit are held at the dashed top line. For example, OA 0.1
				' → 172 is raised to 207.
				If BFakt < Bildhöhe45 Then BFakt = Bildhöhe45
				srYPos(Y - 1) = BFakt * Y_Multi
				If OA > Val(Module_Merkmal.MIni(MNr, 13)) Then Farbe = Brushes.Red Else Farbe = Brushes.Green
				AktXPos = LinieX + (Y * BFaktor) - DotRadius
				AktYPos = srYPos(Y - 1) - DotRadius
				e.Graphics.FillEllipse(Farbe, AktXPos, AktYPos, DotDurchmesser, DotDurchmesser)
				If Y > 1 Then e.Graphics.DrawLine(Pens.Black, UAUEGYPos + DotRadius, UAUEGY + DotRadius, AktXPos + DotRadius, AktYPos + DotRadius)
				UAUEGYPos = AktXPos
				UAUEGY = AktYPos
			End If
		Next Y
		Farbe_Pen.Dispose()
		Farbe_Pen_Strich_Rot.Dispose()

	End Sub


	''' <summary>
	''' Draws a histogram with MIni(MNr, 18) class bars. It adds a red bar for counts below Au in
	''' column 0 and one for counts above Ao in the column after the last class. Bar heights are
	''' scaled to the largest count, and class numbers and counts are written as vertical text.
	''' </summary>
	Public Sub MKPicHisFormular(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal MNr As Integer)

		Dim MaxlY, MaxlX, BalkenHoehe As Integer
		Dim BalkenAbzug As Integer
		Dim BFaktor As Single
		Dim BalkenFaktor As Single
		Dim BalkenBreite, BalkenBildhöhe, HisBildbreite, HisBildhöhe As Integer
		Dim Farbe As System.Drawing.Brush
		Dim klasse, BaBx, BBy, BalkenbreiteHalbe As Integer
		Dim Ymaxwert As Long
		Dim FontHeight, i As Integer
		Dim DrawFormat As System.Drawing.StringFormat
		Dim drawFont As System.Drawing.Font
		Dim drawsize As New System.Drawing.SizeF
		Dim strTextAu, strTextAo As String
		Dim OTDistance, UTDistance As Single
		Dim BalkenX, BalkenY, BalkenX_alt As Integer
		Dim BalkenHisY, HisAbstandLinks, HisAbstandRechts As Integer
		Dim DrawFont2 As System.Drawing.Font
		Dim BildhöheSUT, BildhöheSOT As Integer
		Dim OTentarten As Boolean

		' MaxlY holds the width and MaxlX the height.
		MaxlY = e.ClipRectangle.Width
		MaxlX = e.ClipRectangle.Height
		BalkenBildhöhe = MaxlY * 0.066666

		' Side margin of 1/60 of the width, e.g. 600 → 10, so the axis runs from 10 to 590.
		HisAbstandRechts = MaxlY / 60
		HisBildbreite = MaxlY - HisAbstandRechts
		BFaktor = 0.8
		If Mulitanzeige = True Then
			BFaktor = 0.8
		Else
			BFaktor = 0.85
		End If
		' Baseline at 80% (Mulitanzeige) or 85% of the height. The label row sits 2% below it and
		' the count row 15% above it. For a height of 300 at 85%, that gives 255, 261 and 210.
		BalkenHisY = MaxlX * BFaktor
		' Every bar is shortened by 1/120 of the width (600 → 5), so the tallest bar stops 5 px
		' below the top edge.
		BalkenAbzug = MaxlY / 120
		BildhöheSOT = MaxlX * (BFaktor + 0.02)
		BildhöheSUT = MaxlX * (BFaktor - 0.15)

		BaBx = BalkenHisY
		BBy = MaxlY - (2 * HisAbstandRechts)
		klasse = 1
		BalkenY = 0
		BalkenX = 0
		Ymaxwert = 0
		BalkenFaktor = 0
		OTentarten = False

		drawFont = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular)
		drawsize = New System.Drawing.SizeF(0, 0)
		strTextAu = "Au"
		strTextAo = "Ao"
		With lngDLL
			strTextAu = .loadtext(1817)
			strTextAo = .loadtext(1822)
		End With

		'Hintergrund weiß färben.
		e.Graphics.Clear(System.Drawing.Color.White)

		' Ymaxwert becomes the largest of the below-Au count, the above-Ao count and all class
		' counts. If every count is 0, BalkenFaktor turns infinite, but each bar is then skipped
		' by its "> 0" test.
		If His(MNr).ueberOT > Ymaxwert Then Ymaxwert = His(MNr).ueberOT
		If His(MNr).unterUT > Ymaxwert Then Ymaxwert = His(MNr).unterUT

		' Max Wert in Klassen suchen
		'--------------------------
		For i = 1 To Val(Module_Merkmal.MIni(MNr, 18))
			If HisKlasse(MNr, i) > Ymaxwert Then Ymaxwert = HisKlasse(MNr, i)
		Next i

		BalkenFaktor = BaBx / Ymaxwert ' Resultat: Faktor zur Berechnung der Balken => Höhe je Balken
		' Column width is the usable width over classes + 2, e.g. 580 / 12 → 48 for 10 classes.
		AbstandTeilungHis = BBy / (Val(Module_Merkmal.MIni(MNr, 18)) + 2)
		e.Graphics.DrawLine(Pens.Black, HisAbstandRechts, BalkenHisY, HisBildbreite, BalkenHisY)
		' Draws classes + 3 ticks, which bound the below-Au column, each class column and the
		' above-Ao column.
		For i = 0 To Val(Module_Merkmal.MIni(MNr, 18)) + 2
			e.Graphics.DrawLine(Pens.Black, HisAbstandRechts + i * AbstandTeilungHis, BalkenHisY - YEinteilung, HisAbstandRechts + i * AbstandTeilungHis, BalkenHisY + YEinteilung)
		Next i

		' Balken OT zeichnen
		'-------------------
		On Error Resume Next
		' The above-Ao bar fills column classes + 1 and is recorded in HisIndex(99).
		If His(MNr).ueberOT > 0 Then
			Farbe = Brushes.Red
			BalkenBreite = HisAbstandRechts + ((Val(Module_Merkmal.MIni(MNr, 18)) + 1) * AbstandTeilungHis)
			BalkenBildhöhe = BalkenHisY
			BalkenHoehe = CInt(BalkenFaktor * His(MNr).ueberOT) - BalkenAbzug
			e.Graphics.FillRectangle(Farbe, BalkenBreite, BalkenBildhöhe - BalkenHoehe, AbstandTeilungHis, BalkenHoehe)
			HisIndex(99).XIndex = 99
			HisIndex(99).XPos = BalkenBreite
		End If


		' Balken UT zeichnen
		'-------------------
		If His(MNr).unterUT > 0 Then
			Farbe = Brushes.Red
			BalkenBreite = HisAbstandRechts
			BalkenBildhöhe = BalkenHisY
			BalkenHoehe = CInt(BalkenFaktor * His(MNr).unterUT) - BalkenAbzug
			e.Graphics.FillRectangle(Farbe, BalkenBreite, BalkenBildhöhe - BalkenHoehe, AbstandTeilungHis, BalkenHoehe)
			HisIndex(1).XIndex = 1
			HisIndex(1).XPos = BalkenBreite
		End If

		' Balken Klassen zeichnen
		'------------------------
		Farbe = Brushes.Green
		' Class i fills column i, right after the below-Au column, and is recorded in HisIndex(i +
		' 1).
		For i = 1 To Val(Module_Merkmal.MIni(MNr, 18))

			If HisKlasse(MNr, i) > 0 Then
				BalkenBreite = HisAbstandRechts + (i * AbstandTeilungHis)
				BalkenBildhöhe = BalkenHisY
				BalkenHoehe = CInt(BalkenFaktor * HisKlasse(MNr, i)) - BalkenAbzug
				e.Graphics.FillRectangle(Farbe, BalkenBreite, BalkenBildhöhe - BalkenHoehe, AbstandTeilungHis, BalkenHoehe)
				e.Graphics.DrawRectangle(Pens.Black, BalkenBreite, BalkenBildhöhe - BalkenHoehe, AbstandTeilungHis, BalkenHoehe)
				HisIndex(i + 1).XIndex = i + 1
				HisIndex(i + 1).XPos = BalkenBreite
			End If
		Next i


		' Font für Beschriftung unter His-Kurve
		'---------------------------------------

		DrawFormat = New System.Drawing.StringFormat(System.Drawing.StringFormatFlags.DirectionVertical)
		FontHeight = 10

		' The label font shrinks with the column width. Columns narrower than 7 px keep size 10,
		' but the check below then skips all labels.
		If Mulitanzeige = True Then
			If AbstandTeilungHis >= 12 Then
				FontHeight = 7
			ElseIf AbstandTeilungHis >= 10 Then
				FontHeight = 6
			ElseIf AbstandTeilungHis >= 9 Then
				FontHeight = 5
			ElseIf AbstandTeilungHis >= 7 Then
				FontHeight = 4
			End If
		Else
			If AbstandTeilungHis >= 17 Then
				FontHeight = 10
			ElseIf AbstandTeilungHis >= 15 Then
				FontHeight = 9
			ElseIf AbstandTeilungHis >= 14 Then
				FontHeight = 8
			ElseIf AbstandTeilungHis >= 12 Then
				FontHeight = 7
			ElseIf AbstandTeilungHis >= 10 Then
				FontHeight = 6
			ElseIf AbstandTeilungHis >= 9 Then
				FontHeight = 5
			ElseIf AbstandTeilungHis >= 7 Then
				FontHeight = 4
			End If
		End If
		DrawFont2 = New System.Drawing.Font("Arial", FontHeight, System.Drawing.FontStyle.Bold)

		' Writes "< Au", each class number and "> Ao" on the label row. Counts are written on the
		' count row only where they are non-zero.
		If AbstandTeilungHis >= 7 Then
			e.Graphics.DrawString("< " & strTextAu, DrawFont2, Brushes.Black, HisAbstandRechts, BildhöheSOT, DrawFormat)

			If His(MNr).unterUT > 0 Then
				e.Graphics.DrawString(His(MNr).unterUT, DrawFont2, Brushes.Black, HisAbstandRechts, BildhöheSUT, DrawFormat)
			End If
			For i = 1 To Val(Module_Merkmal.MIni(MNr, 18))
				e.Graphics.DrawString(i, DrawFont2, Brushes.Black, HisAbstandRechts + i * AbstandTeilungHis, BildhöheSOT, DrawFormat)
				If HisKlasse(MNr, i) > 0 Then
					e.Graphics.DrawString(HisKlasse(MNr, i), DrawFont2, Brushes.Black, HisAbstandRechts + i * AbstandTeilungHis, BildhöheSUT, DrawFormat)
				End If
			Next i

			e.Graphics.DrawString("> " & strTextAo, DrawFont2, Brushes.Black, HisAbstandRechts + ((Val(Module_Merkmal.MIni(MNr, 18)) + 1) * AbstandTeilungHis), BildhöheSOT, DrawFormat)
			If His(MNr).ueberOT > 0 Then
				e.Graphics.DrawString(His(MNr).ueberOT, DrawFont2, Brushes.Black, HisAbstandRechts + ((Val(Module_Merkmal.MIni(MNr, 18)) + 1) * AbstandTeilungHis), BildhöheSUT, DrawFormat)
			End If

		End If
	End Sub


	''' <summary>
	''' Draws one bar per characteristic on a 10-column chart. Status selects GSGut (green), GSAus
	''' (red) or GSNach (violet) as GSBalken; any other Status leaves GSBalken and the green brush
	''' as they were. In GSBalken, row 1 holds the characteristic number, row 2 a label, row 3 a
	''' value in tenths of a percent, and row 4 the bar's column position.
	''' </summary>
	Public Sub MKPicGesStatFormular(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal MNr As Integer, ByVal Status As Integer)

		Dim maxlX, maxlY, BalkenHeight As Integer
		Dim BFaktor As Integer
		Dim BalkenBreite, BalkenBildhöhe, GesStatBreite As Integer
		Dim GesStatXEnde, BalkenBasisY As Integer
		Dim Farbe As System.Drawing.Brush
		Dim Balkennummer, BaBx, BaBy, BBy, BalkenbreiteHalbe As Integer
		Dim Ymaxwert As Long
		Dim FontHeight, i, Balkenbuchstabe As Integer
		Dim DrawFormat As System.Drawing.StringFormat
		Dim drawFont As System.Drawing.Font
		Dim drawSize As New System.Drawing.SizeF
		Dim OTDistance, UTDistance As Single
		Dim BalkenX, BalkenY, BalkenX_alt As Integer
		Dim BalkenGesStatY, GesStatAbstandLinks, GesStatAbstandRechts, GesStatAbstandUnten As Integer
		Dim DrawFont2 As System.Drawing.Font
		Dim MultiEntnahme As Boolean

		maxlX = e.ClipRectangle.Width
		maxlY = e.ClipRectangle.Height
		' For a 600 × 300 picture, the side margin is 10 and the baseline sits at 255.
		' BalkenBreite 5 is used only to shorten the full bar height to BFaktor = 250.
		BalkenHeight = maxlX * 0.066666
		GesStatAbstandLinks = maxlX / 60
		GesStatXEnde = maxlX - GesStatAbstandLinks
		GesStatAbstandUnten = maxlY * 0.85
		BalkenBreite = maxlX / 120
		BalkenBildhöhe = maxlY * 0.87
		BalkenGesStatY = maxlY * 0.5
		GesStatBreite = maxlX - (2 * GesStatAbstandLinks)
		BFaktor = GesStatAbstandUnten - BalkenBreite
		Balkennummer = 1
		Balkenbuchstabe = 1
		BalkenY = 0
		BalkenX_alt = 0
		Ymaxwert = 0
		OTDistance = 0
		MultiEntnahme = False

		'Balken und GesStat-Hoehe
		Farbe = Brushes.Green
		FontHeight = 10
		If Mulitanzeige = True Then
			FontHeight = 7
		Else
			FontHeight = 10
		End If

		drawFont = New System.Drawing.Font("Arial", FontHeight, System.Drawing.FontStyle.Regular)
		drawSize = New System.Drawing.SizeF(0, 0)
		DrawFormat = New System.Drawing.StringFormat(System.Drawing.StringFormatFlags.DirectionVertical)

		' Column width is (600 - 20) / 10 = 58.
		AbstandTeilungGesStat = GesStatBreite / MaxGesStatBaken

		e.Graphics.Clear(System.Drawing.Color.White)
		e.Graphics.DrawLine(System.Drawing.Pens.Black, GesStatAbstandLinks, GesStatAbstandUnten, GesStatXEnde, GesStatAbstandUnten)
		For i = 0 To MaxGesStatBaken
			e.Graphics.DrawLine(System.Drawing.Pens.Black, GesStatAbstandLinks + CInt(i * AbstandTeilungGesStat), GesStatAbstandUnten - YEinteilung, GesStatAbstandLinks + CInt(i * AbstandTeilungGesStat), GesStatAbstandUnten + YEinteilung)
		Next i

		' hier wird abhängig vom status die Rotine ist zuerst für GEsStat und dann für Gesamt
		Select Case Status
			Case 1
				Farbe = Brushes.Green
				GSBalken = GSGut
			Case 2
				Farbe = Brushes.Red
				GSBalken = GSAus
			Case 3
				Farbe = Brushes.Violet
				GSBalken = GSNach
		End Select

		' Jede Zelle wird bis zur max Anzahl durchsucht-kofrolle
		On Error Resume Next

		' For each column position from 1 upward, the inner loop searches every GSBalken row for
		' the one whose row 4 equals that position. Bars therefore come out in column order, not
		' in row order.
		For Balkenbuchstabe = Balkenbuchstabe To AllgAnzMerk
			For Balkennummer = 1 To AllgAnzMerk
				If GSBalken(4, Balkennummer) = Balkenbuchstabe Then
					' Only characteristics whose own MIni(…, 15) is 1 get a bar.
					If Val(MIni(GSBalken(1, Balkennummer), 15)) = 1 Then
						BalkenX = GesStatAbstandLinks + ((Balkenbuchstabe - 1) * AbstandTeilungGesStat)
						BalkenBasisY = GesStatAbstandUnten
						' A value of 1000 fills BFaktor. For example, 873 → 250 * 873 / 1000 ≈ 218
						' px, and the text shows 87.3%.
						BalkenHeight = BFaktor * GSBalken(3, Balkennummer) / 1000

						e.Graphics.FillRectangle(Farbe, BalkenX, BalkenBasisY - BalkenHeight, CInt(AbstandTeilungGesStat), BalkenHeight)
						e.Graphics.DrawRectangle(System.Drawing.Pens.Black, BalkenX, BalkenBasisY - BalkenHeight, CInt(AbstandTeilungGesStat), BalkenHeight)
						' The label and percentage are written vertically from the column middle
						' at half height. The characteristic number is written below the baseline
						' at 87% of the height.
						e.Graphics.DrawString(GSBalken(2, Balkennummer) & "  " & (GSBalken(3, Balkennummer) / 10) & "%", drawFont, Brushes.Black, BalkenX + CInt(AbstandTeilungGesStat / 2), BalkenGesStatY, DrawFormat)
						e.Graphics.DrawString(lngDLL.loadtext(1911) & GSBalken(1, Balkennummer), drawFont, Brushes.Black, BalkenX + CInt(AbstandTeilungGesStat / 3), BalkenBildhöhe)

						' Stores the characteristic number, not the GSBalken row, for this column.
						GesStatIndex(Balkenbuchstabe).XIndex = GSBalken(1, Balkennummer)
						GesStatIndex(Balkenbuchstabe).XPos = BalkenX
					End If
				End If
			Next Balkennummer
		Next Balkenbuchstabe


	End Sub


	''' <summary>
	''' Draws a grey horizontal track with ticks for Au, the middle and Ao. A coloured bar shows
	''' Istwert's deviation from MIni(MNr, 4), growing from the middle toward Ao or Au. Optional UWG
	''' and OWG markers come from MIni 11 and 12.
	''' </summary>
	Public Sub MKPicSaeuleFormular(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal MNr As Integer, ByVal Istwert As Single, ByVal Tag As String)

		Dim MaxliX, MaxliY, BaBx As Integer
		Dim BFaktor As Single
		Dim Farbe As System.Drawing.Brush
		Dim FontHeight As Integer
		Dim Text As String
		Dim Farbe_OK, Farbe_NIO, Farbe_Erg_zugelassen As System.Drawing.Brush
		Dim Farbe_Pen_Schwarz, Farbe_Pen_Rot As System.Drawing.Pen
		Dim Balkennummer, Balkenbreite, Balkenhöhe As Integer
		Dim drawsize As System.Drawing.SizeF
		Dim BalkenHoeheNum As Single
		Dim Balkenhoehe5, Balkenhoehe12, Balkenhoehe40 As Integer
		Dim Balkenhoehe35, Balkenhoehe45, Balkenhoehe60 As Integer
		Dim strTextAo, strTextmit, strTextAu, strTextUWG, strTextOWG As String
		Dim Drawfont As System.Drawing.Font
		Dim DrawHeight, DrawWidth As Integer
		Dim drawBrush As System.Drawing.Brush
		Dim DrawX, DrawY As Integer
		Dim AchsenAbstOben, AchsenAbstRechts, AchsenAbstLinks, AchsenAbstUnten As Integer
		Dim AchseNullY, Aktlage, AnzeigeAkt As Integer
		Dim BFakthoehe, UALag, AlAnLage As Integer
		Dim AchsenAbstMitte, MaxliX12 As Integer
		Dim RueckAchsenAbstMitte, HisAbstandRechts As Integer
		Dim Balkenhoehe15, Balkenhoehe25, MaxSpeicherHister As Integer
		Dim BalkenhoeheMinus, BalkenbuchstabeX, BalkenbuchstabeY As Integer
		Dim Balkenhoehe As Integer

		Dim GesBreite As Single
		Dim GesHoehe As Single
		Dim YStopStrich, YKostop, YkoStr As Integer
		Dim XkoStr, UALagi, NachLaKel As Integer

		MaxliX = e.ClipRectangle.Width
		MaxliY = e.ClipRectangle.Height
		' For a 600-wide picture, the side margin is 20 and the track is 560 wide. The Au tick
		' sits at 10% of the track (76), the Ao tick at 90% (524) and the middle tick at 50%
		' (300).
		AchsenAbstOben = MaxliX / 30
		AchsenAbstRechts = MaxliX - AchsenAbstOben
		' The track spans 30% to 70% of the height. Ticks run from 25% (Balkenhoehe35) to 70%, and
		' the UWG/OWG markers run from 30% to 75%.
		Balkenhoehe25 = (MaxliY * 0.7)
		MaxliX12 = MaxliX - (2 * AchsenAbstOben)
		Balkenhoehe15 = MaxliY * 0.4
		AchsenAbstLinks = AchsenAbstOben + CInt(0.1 * MaxliX12)
		AchsenAbstMitte = AchsenAbstOben + CInt(0.9 * MaxliX12)
		RueckAchsenAbstMitte = AchsenAbstOben + CInt(0.5 * MaxliX12)
		Balkenhoehe35 = Balkenhoehe25 - CInt(MaxliY * 0.45)
		Balkenhoehe45 = Balkenhoehe25 - Balkenhoehe15 'Profil
		Balkenhoehe60 = Balkenhoehe45 + CInt(MaxliY * 0.45)
		Balkenhoehe40 = Balkenhoehe25
		Balkenhoehe5 = 0
		Balkenhoehe = 0
		AnzeigeAkt = 0
		Farbe = System.Drawing.Brushes.Black
		Farbe_OK = System.Drawing.Brushes.GreenYellow
		Farbe_NIO = System.Drawing.Brushes.Red
		Farbe_Erg_zugelassen = System.Drawing.Brushes.Violet
		drawBrush = System.Drawing.Brushes.Black
		Farbe_Pen_Schwarz = System.Drawing.Pens.Black
		Farbe_Pen_Rot = System.Drawing.Pens.Red

		FontHeight = 10
		If Mulitanzeige = True Then
			FontHeight = 7
		Else
			FontHeight = 10
		End If

		Drawfont = New System.Drawing.Font("Arial", FontHeight, System.Drawing.FontStyle.Bold)
		drawsize = New System.Drawing.SizeF(0, 0)

		DrawHeight = drawsize.Height
		DrawWidth = drawsize.Width
		strTextAo = "Ao"
		strTextmit = "MT"
		strTextAu = "Au"
		strTextUWG = "UWG"
		strTextOWG = "OWG"
		With lngDLL
			strTextAo = .loadtext(3010)
			strTextmit = .loadtext(3011)
			strTextAu = .loadtext(3012)
			strTextUWG = .loadtext(3013)
			strTextOWG = .loadtext(3014)
		End With
		' Pixels per unit, mapping the span MIni 8 .. MIni 7 onto the Au..Ao ticks. For example,
		' 448 px / (0.2 - (-0.2)) = 1120.
		BFaktor = (AchsenAbstMitte - AchsenAbstLinks) / (Val(Module_Merkmal.MIni(MNr, 7)) - Val(Module_Merkmal.MIni(MNr, 8)))

		e.Graphics.Clear(System.Drawing.Color.White)
		'Berechnen das Balkenhoehe Vereinfacht
		e.Graphics.FillRectangle(System.Drawing.Brushes.LightGray, AchsenAbstOben, Balkenhoehe25 - Balkenhoehe15, MaxliX12, Balkenhoehe15)
		e.Graphics.DrawRectangle(System.Drawing.Pens.Black, AchsenAbstOben, Balkenhoehe25 - Balkenhoehe15, MaxliX12, Balkenhoehe15)
		' With Option Strict Off, Tag "0" compares equal to 0. Only the empty track is drawn then,
		' with no ticks or labels.
		If Tag = 0 Then Exit Sub

		BalkenHoeheNum = Istwert - Val(Module_Merkmal.MIni(MNr, 4))

		' Tag "1" is green-yellow, "3" red and "4" violet. Any other Tag keeps black.
		Select Case Tag
			Case "1"
				Farbe = Farbe_OK
			Case "3"
				Farbe = Farbe_NIO
			Case "4"
				Farbe = Farbe_Erg_zugelassen
		End Select
		'Balkenhoehe vereinfacht weil man es vorher ausmultipliziert hat

		' Balken zeichnen wenn Ao verwechselt wird
		If Val(Module_Merkmal.MIni(MNr, 17)) = 2 Then
			Balkenbreite = BalkenHoeheNum * BFaktor
			' At or above the midpoint of MIni 7 and 8, the bar starts at the middle tick and
			' grows right. Two-sided (MIni 6 = 1), its length is deviation * BFaktor, e.g. 0.1 *
			' 1120 = 112 px. Otherwise, half the span is subtracted first. The length is capped at
			' half the track minus 2.
			If BalkenHoeheNum >= (Val(Module_Merkmal.MIni(MNr, 7)) + Val(Module_Merkmal.MIni(MNr, 8))) / 2 Then
				If Val(Module_Merkmal.MIni(MNr, 6)) = 1 Then
					Balkenhoehe = Balkenbreite
				Else
					Balkenhoehe = ((BalkenHoeheNum - ((Val(Module_Merkmal.MIni(MNr, 7)) - Val(Module_Merkmal.MIni(MNr, 8))) / 2)) * BFaktor)
				End If
				If Balkenhoehe > ((MaxliX12 / 2) - 2) Then Balkenhoehe = (MaxliX12 / 2) - 2
				e.Graphics.FillRectangle(Farbe, RueckAchsenAbstMitte, Balkenhoehe25 + 2 - Balkenhoehe15, Balkenhoehe, Balkenhoehe15 - 4)
			End If

			' At or below the midpoint, the bar ends at the middle tick and grows left. Two-sided,
			' it starts |deviation| pixels left of the middle. Otherwise, it starts at
			' AchsenAbstLinks + Balkenbreite. A value exactly at the midpoint runs both branches.
			If BalkenHoeheNum <= (Val(Module_Merkmal.MIni(MNr, 7)) + Val(Module_Merkmal.MIni(MNr, 8))) / 2 Then
				If Val(Module_Merkmal.MIni(MNr, 6)) = 1 Then
					Balkenhoehe5 = (RueckAchsenAbstMitte - (Math.Abs(Balkenbreite)))
					Balkenhoehe = Math.Abs(Balkenbreite)
				Else
					Balkenhoehe5 = (RueckAchsenAbstMitte - (RueckAchsenAbstMitte - (AchsenAbstLinks + Balkenbreite)))
					Balkenhoehe = (RueckAchsenAbstMitte - (AchsenAbstLinks + Balkenbreite))
				End If
				' If the start would pass the left margin, the bar is held at the margin + 2 and
				' given half the track width minus 2.
				If Balkenhoehe5 < AchsenAbstOben + 2 Then
					Balkenhoehe5 = AchsenAbstOben + 2
					Balkenhoehe = ((MaxliX12 / 2) - 2)
				End If

				e.Graphics.FillRectangle(Farbe, Balkenhoehe5, Balkenhoehe25 + 2 - Balkenhoehe15, Balkenhoehe, Balkenhoehe15 - 4) ' +Balkenkopf
			End If
		End If

		' Each tick's label is centred horizontally on the tick and placed one text height above
		' the tick's top.
		e.Graphics.DrawLine(Farbe_Pen_Schwarz, AchsenAbstLinks, Balkenhoehe35, AchsenAbstLinks, Balkenhoehe40) 'Abstand Vertikalteilung Links +
		Text = strTextAu

		drawsize = e.Graphics.MeasureString(Text, Drawfont)
		XkoStr = AchsenAbstLinks - (drawsize.Width / 2)
		YStopStrich = Balkenhoehe35 - drawsize.Height
		' Text reinmachen
		e.Graphics.DrawString(Text, Drawfont, drawBrush, XkoStr, YStopStrich)

		e.Graphics.DrawLine(Farbe_Pen_Schwarz, AchsenAbstMitte, Balkenhoehe35, AchsenAbstMitte, Balkenhoehe40) 'Abstand Vertikalteilung Rechts + (Vertikale, horizontale, vertikale, hor)
		Text = strTextAo

		drawsize = e.Graphics.MeasureString(Text, Drawfont)
		XkoStr = AchsenAbstMitte - (drawsize.Width / 2)
		YStopStrich = Balkenhoehe35 - drawsize.Height
		' Text reinmachen
		e.Graphics.DrawString(Text, Drawfont, drawBrush, XkoStr, YStopStrich)

		e.Graphics.DrawLine(Farbe_Pen_Schwarz, RueckAchsenAbstMitte, Balkenhoehe35, RueckAchsenAbstMitte, Balkenhoehe40)
		Text = strTextmit
		drawsize = e.Graphics.MeasureString(Text, Drawfont)
		XkoStr = RueckAchsenAbstMitte - (drawsize.Width / 2)
		YStopStrich = Balkenhoehe35 - drawsize.Height
		e.Graphics.DrawString(Text, Drawfont, drawBrush, XkoStr, YStopStrich)

		' MIni(MNr, 16) = 1 adds two markers with labels below the track. UWG is measured from the
		' Au tick by MIni 12 - MIni 8, e.g. 0.05 * 1120 = 56 → x 132. OWG is measured back from
		' the Ao tick by MIni 7 - MIni 11.
		If Val(Module_Merkmal.MIni(MNr, 16)) = 1 Then
			'Sollwert Balken zeichnen und Hehe
			XkoStr = AchsenAbstLinks + CInt((Val(Module_Merkmal.MIni(MNr, 12)) - Val(Module_Merkmal.MIni(MNr, 8))) * BFaktor)
			e.Graphics.DrawLine(Farbe_Pen_Schwarz, XkoStr, Balkenhoehe45, XkoStr, Balkenhoehe60)

			Text = strTextUWG
			drawsize = e.Graphics.MeasureString(Text, Drawfont)
			XkoStr = XkoStr - (drawsize.Width / 2)
			YStopStrich = Balkenhoehe60
			e.Graphics.DrawString(Text, Drawfont, drawBrush, XkoStr, YStopStrich)


			' Zeichnen OEG Balken
			XkoStr = AchsenAbstMitte - CInt((Val(Module_Merkmal.MIni(MNr, 7)) - Val(Module_Merkmal.MIni(MNr, 11))) * BFaktor)

			e.Graphics.DrawLine(Farbe_Pen_Schwarz, XkoStr, Balkenhoehe45, XkoStr, Balkenhoehe60)

			Text = strTextOWG
			drawsize = e.Graphics.MeasureString(Text, Drawfont)
			XkoStr = XkoStr - drawsize.Width / 2
			YStopStrich = Balkenhoehe60
			e.Graphics.DrawString(Text, Drawfont, drawBrush, XkoStr, YStopStrich)
		End If
	End Sub

End Module
