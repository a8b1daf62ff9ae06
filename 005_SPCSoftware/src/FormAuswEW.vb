''' <summary>
''' Single-value evaluation. It shows one characteristic at a time: the chart of the single values
''' chosen in FormAuswKriterien (DateiEinzelwerteAusw), the characteristic data and a table of the
''' values, and prints chart, table or both.
''' </summary>
Public Class FormAuswEW

    ''' <summary>
    ''' Current characteristic, counted from 1. The plus and minus buttons keep it between 1 and
    ''' AllgAnzMerk.
    ''' </summary>
    Dim MNr As Integer = 1
    ''' <summary>
    ''' Text1 prefixes the characteristic number, Text2 and Text3 are the in/out of tolerance status
    ''' texts of the measuring table.
    ''' </summary>
    Dim Text1, Text2, Text3 As String
    ''' <summary>
    ''' False for an attributive characteristic or one without values; then no chart is shown or
    ''' printed.
    ''' </summary>
    Dim GrafikVorhanden As Boolean
    ''' <summary>
    ''' Choice from DialogDruckEW, the first page flag and the next table row to print.
    ''' </summary>
    Dim DruckGrafik, DruckTabelle, ErsteSeite As Boolean
    Dim DruckZeile As Integer

    ''' <summary>
    ''' Divisions of the chart, the default of ModuleGrafik.AnzTeilungEW.
    ''' </summary>
    Const AnzTeilungenAusw As Integer = 50
    ''' <summary>
    ''' Size of the printed chart in hundredths of an inch, inside the page frame from x 70.
    ''' </summary>
    Const EWGrafikBreite As Integer = 700
    Const EWGrafikHoehe As Integer = 300

#Region "Sprache"
    Private Sub Sprache_anpassen()
        With lngDLL
            Me.Text = .loadtext(2100)
            CmdSortKrit.Text = .loadtext(2101)
            CmdEnd.Text = .loadtext(2102)
            Text1 = .loadtext(2110)
            LblUT.Text = .loadtext(2111)
            LblOT.Text = .loadtext(2112)
            GroupBox1.Text = .loadtext(2113)
            LblNennmass.Text = .loadtext(2114)
            LblGesamt.Text = .loadtext(2115)
            GroupBox2.Text = .loadtext(2120)
            ColDatum.HeaderText = .loadtext(2121)
            ColZeit.HeaderText = .loadtext(2122)
            ColIstwert.HeaderText = .loadtext(2123)
            ColStatus.HeaderText = .loadtext(2124)
            ColAuftrag.HeaderText = .loadtext(2125)
            ColPruefer.HeaderText = .loadtext(2126)
            ' The status texts of the measuring table (FormMessen).
            Text2 = .loadtext(820)
            Text3 = .loadtext(821)
        End With
    End Sub
#End Region

#Region "Anzeigen"
    ''' <summary>
    ''' Fills the characteristic data and the table for MNr from the filtered values and redraws
    ''' the chart. Values with Tag 0 were never measured and are left out, as the chart does.
    ''' </summary>
    Private Sub AktuAnzeige()
        Dim i, Zeile As Integer
        Dim Anzahl As Integer = 0
        Dim Variabel As Boolean

        LblMerkNr.Text = Text1 & " " & CStr(MNr)
        LblMerkBenenn.Text = MIni(MNr, 3)
        ' Limits are shown as nominal (column 4) plus their offsets, as the measuring table does.
        LblOTWert.Text = Format(Val(MIni(MNr, 4)) + Val(MIni(MNr, 7)), FStr)
        LblNennmassWert.Text = Format(Val(MIni(MNr, 4)), FStr)
        LblUTWert.Text = Format(Val(MIni(MNr, 4)) + Val(MIni(MNr, 8)), FStr)

        DataGridViewEW.Rows.Clear()
        For i = 1 To UBound(DateiEinzelwerteAusw, 2)
            If DateiEinzelwerteAusw(MNr, i).Tag <> 0 Then
                With DateiEinzelwerteAusw(MNr, i)
                    Zeile = DataGridViewEW.Rows.Add(Format(.Datum, "Short Date"), Format(.Datum, "Long Time"), _
                                                    Format(.IstWert, FStr), "", .Auftrag, .Pruefername)
                    StatusAnzeigen(DataGridViewEW.Rows(Zeile).Cells(3), .Tag)
                End With
                Anzahl += 1
            End If
        Next
        LblGesamtWert.Text = CStr(Anzahl)

        ' Attributive characteristics (column 2 = "2") have no tolerances, so chart and limits
        ' are hidden for them.
        Variabel = (MIni(MNr, 2) <> "2")
        GrafikVorhanden = Variabel And Anzahl > 0
        PicAuswEW.Visible = GrafikVorhanden
        LblOT.Visible = Variabel
        LblOTWert.Visible = Variabel
        LblNennmass.Visible = Variabel
        LblNennmassWert.Visible = Variabel
        LblUT.Visible = Variabel
        LblUTWert.Visible = Variabel

        PicAuswEW.Refresh()
    End Sub

    ''' <summary>
    ''' Status text and colour from the Tag, as FormMessen colours its status cell.
    ''' </summary>
    Private Sub StatusAnzeigen(ByVal Zelle As DataGridViewCell, ByVal Tag As Integer)
        Select Case Tag
            Case 1 ' Gruen; innerhalb Toleranz
                Zelle.Style.BackColor = Color.GreenYellow
                Zelle.Value = Text2
            Case 3 ' Rot
                Zelle.Style.BackColor = Color.Red
                Zelle.Value = Text3
            Case 4 ' Violett
                Zelle.Style.BackColor = Color.Violet
                Zelle.Value = Text3
            Case 301 ' Bestanden
                Zelle.Style.BackColor = Color.GreenYellow
                Zelle.Value = MIni(MNr, 24)
            Case 302 ' Nicht Bestanden
                Zelle.Style.BackColor = Color.Red
                Zelle.Value = MIni(MNr, 25)
        End Select
    End Sub

    ''' <summary>
    ''' MKPicEWFormular draws from DateiEinzelwerte. For the evaluation it is pointed at the
    ''' filtered values for the length of the call and set back afterwards, so the measured values
    ''' stay untouched.
    ''' </summary>
    Private Sub ZeichneEWGrafik(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Messwerte(,) As DataGridViewMWEinzelwerte = DateiEinzelwerte
        Try
            DateiEinzelwerte = DateiEinzelwerteAusw
            MKPicEWFormular(e, MNr, Val(MIni(MNr, 4)), Val(MIni(MNr, 4)) + Val(MIni(MNr, 7)), _
                            Val(MIni(MNr, 4)) + Val(MIni(MNr, 8)), AnzTeilungenAusw)
        Finally
            DateiEinzelwerte = Messwerte
        End Try
    End Sub
#End Region

#Region "Ereignisse"
    Private Sub FormAuswEW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim SmallFont As New Font("Sans Serif", 8, FontStyle.Bold)
        Dim MeduimFont As New Font("Sans Serif", 10, FontStyle.Bold)
        Dim BigFont As New Font("Sans Serif", 12, FontStyle.Bold)

        ' auf erstes Merkmal setzen
        MNr = 1
        Select Case NationKenn
            Case "ES"
                Me.CmdSortKrit.Font = SmallFont
            Case "IT"
                Me.CmdSortKrit.Font = MeduimFont
            Case Else
                Me.CmdSortKrit.Font = BigFont
        End Select

        ' Texts and FStr first, because AktuAnzeige uses both.
        Call Sprache_anpassen()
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

        CmdMinus.Visible = False
        CmdPlus.Visible = False
        If AllgAnzMerk > 1 Then CmdPlus.Visible = True
    End Sub

    Private Sub PicAuswEW_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PicAuswEW.Paint
        Call ZeichneEWGrafik(e)
    End Sub

    Private Sub CmdPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPlus.Click
        If MNr < AllgAnzMerk Then
            MNr += 1
            CmdMinus.Visible = True
            Call AktuAnzeige()
        End If
        If MNr >= AllgAnzMerk Then CmdPlus.Visible = False
    End Sub

    Private Sub CmdMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdMinus.Click
        If MNr > 1 Then
            MNr -= 1
            CmdPlus.Visible = True
            Call AktuAnzeige()
        End If
        If MNr = 1 Then CmdMinus.Visible = False
    End Sub

    Private Sub CmdSortKrit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSortKrit.Click
        FormAuswKriterien.ShowDialog()
        ' The criteria dialog has rebuilt DateiEinzelwerteAusw.
        Call AktuAnzeige()
    End Sub

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub
#End Region

#Region "Button Drucken"
    ''' <summary>
    ''' DialogDruckEW answers OK for the chart only, Cancel for the table only and Abort for both.
    ''' Then FormDruckerWaehlen picks the printer.
    ''' </summary>
    Private Sub DruckenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripButton.Click
        Dim DruckAuswahl As DialogDruckEW = New DialogDruckEW
        Dim DruckerWahlForm As FormDruckerWaehlen = New FormDruckerWaehlen

        Select Case DruckAuswahl.ShowDialog()
            Case DialogResult.OK
                DruckGrafik = True
                DruckTabelle = False
            Case DialogResult.Cancel
                DruckGrafik = False
                DruckTabelle = True
            Case Else
                DruckGrafik = True
                DruckTabelle = True
        End Select
        DruckAuswahl.Dispose()
        If Not GrafikVorhanden Then DruckGrafik = False

        DruckerWahlForm.prdoc = Me.PrintDocument1
        If DruckerWahlForm.ShowDialog = DialogResult.OK Then
            ' Hochformat, like the other evaluations.
            PrintDocument1.DefaultPageSettings.Landscape = False
            Me.PrintDocument1.Print()
        End If
        DruckerWahlForm.Dispose()
    End Sub
#End Region

#Region "Druckmodule"
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ErsteSeite = True
        DruckZeile = 0
        pageNr = 1
    End Sub

    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        pageNr = -1
    End Sub

    ''' <summary>
    ''' Every page gets the characteristic data. The chart goes on the first page at y 380, and the
    ''' table follows it there or starts at y 380 on the pages after.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim YTabelle As Integer = EWY1Tab

        Call PrintMerkAuswEWFormular(e)
        If DruckGrafik And ErsteSeite Then
            Call PrintPicAuswEWFormular(e, EWX1Tab, EWY1Tab)
            YTabelle = EWY1Tab + EWGrafikHoehe + 20
        End If
        If DruckTabelle Then
            Call PrintEWTabelle(e, YTabelle)
        End If
        ErsteSeite = False

        Call PrinterFormular(e)
    End Sub

    ''' <summary>
    ''' Prints heading, characteristic number and name, limits and total from the labels, captions
    ''' at x 70 and values right-aligned at x 260 with the unit after them.
    ''' </summary>
    Private Sub PrintMerkAuswEWFormular(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim MeinFontBold As New Font("Arial", 14, FontStyle.Bold)
        Dim MeinFontBoldunderline As New Font(MeinFontBold, FontStyle.Underline)
        Dim MeinFont As New Font("Arial", 10, FontStyle.Bold)
        Dim MeinBrush As Brush = Brushes.Black
        Dim TextSize As SizeF
        Dim Zeile As String

        Zeile = Me.Text
        TextSize = g.MeasureString(Zeile, MeinFontBoldunderline)
        g.DrawString(Zeile, MeinFontBoldunderline, MeinBrush, X1TXT, Y1TXT - TextSize.Height * 1)

        TextSize = g.MeasureString(LblMerkNr.Text, MeinFont)
        g.DrawString(LblMerkNr.Text, MeinFont, MeinBrush, X1TXT, Y1TXT + TextSize.Height * 1)
        g.DrawString(LblMerkBenenn.Text, MeinFont, MeinBrush, X1TXT, Y1TXT + TextSize.Height * 2)

        If MIni(MNr, 2) <> "2" Then
            Call PrintWertZeile(g, MeinFont, LblOT.Text, LblOTWert.Text, Einheit(MIni(MNr, 5)), Y1TXT + TextSize.Height * 4)
            Call PrintWertZeile(g, MeinFont, LblNennmass.Text, LblNennmassWert.Text, Einheit(MIni(MNr, 5)), Y1TXT + TextSize.Height * 5)
            Call PrintWertZeile(g, MeinFont, LblUT.Text, LblUTWert.Text, Einheit(MIni(MNr, 5)), Y1TXT + TextSize.Height * 6)
        End If
        Call PrintWertZeile(g, MeinFont, LblGesamt.Text, LblGesamtWert.Text, "", Y1TXT + TextSize.Height * 7)
    End Sub

    Private Sub PrintWertZeile(ByVal g As Graphics, ByVal MeinFont As Font, ByVal Benennung As String, ByVal Wert As String, ByVal Einh As String, ByVal Y As Single)
        Dim TextSize As SizeF
        g.DrawString(Benennung, MeinFont, Brushes.Black, X1TXT, Y)
        TextSize = g.MeasureString(Wert, MeinFont)
        g.DrawString(Wert, MeinFont, Brushes.Black, X2TXT - TextSize.Width, Y)
        g.DrawString(Einh, MeinFont, Brushes.Black, X2TXT + 5, Y)
    End Sub

    ''' <summary>
    ''' MKPicEWFormular draws into PaintEventArgs, so the chart is drawn into a bitmap of the print
    ''' size, which is then placed on the page.
    ''' </summary>
    Private Sub PrintPicAuswEWFormular(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal XOffset As Integer, ByVal YOffset As Integer)
        Dim Bild As New Bitmap(EWGrafikBreite, EWGrafikHoehe)
        Dim BildGrafik As Graphics = Graphics.FromImage(Bild)

        Call ZeichneEWGrafik(New PaintEventArgs(BildGrafik, New Rectangle(0, 0, EWGrafikBreite, EWGrafikHoehe)))
        BildGrafik.Dispose()
        e.Graphics.DrawImage(Bild, XOffset, YOffset, EWGrafikBreite, EWGrafikHoehe)
        e.Graphics.DrawRectangle(Pens.Black, XOffset, YOffset, EWGrafikBreite, EWGrafikHoehe)
        Bild.Dispose()
    End Sub

    ''' <summary>
    ''' Prints the table rows from DruckZeile on, as many as fit above the page number, at the
    ''' column positions EWX1Tab to EWX6Tab. The value is right-aligned at EWX3Tab.
    ''' </summary>
    Private Sub PrintEWTabelle(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal YTabelle As Integer)
        Dim g As Graphics = e.Graphics
        Dim midfont As New Font("Arial", 10, FontStyle.Bold)
        Dim myBrush As Brush = Brushes.Black
        Dim druckSize As SizeF = g.MeasureString("XXX", midfont)
        Dim druckstr As String
        Dim Y As Single = YTabelle

        Call PrintTabellenZeile(g, midfont, ColDatum.HeaderText, ColZeit.HeaderText, ColIstwert.HeaderText, _
                                ColStatus.HeaderText, ColAuftrag.HeaderText, ColPruefer.HeaderText, Y)
        Y += druckSize.Height * 1.5

        Do While DruckZeile < DataGridViewEW.Rows.Count And Y + druckSize.Height <= 1060 - druckSize.Height * 2
            With DataGridViewEW.Rows(DruckZeile)
                Call PrintTabellenZeile(g, midfont, CStr(.Cells(0).Value), CStr(.Cells(1).Value), CStr(.Cells(2).Value), _
                                        CStr(.Cells(3).Value), CStr(.Cells(4).Value), CStr(.Cells(5).Value), Y)
            End With
            DruckZeile += 1
            Y += druckSize.Height
        Loop

        ' The page number is centred on x = 425, one line above y = 1060, as in the measuring table.
        druckstr = pageNr.ToString
        druckSize = g.MeasureString(druckstr, midfont)
        g.DrawString(druckstr, midfont, myBrush, 425 - (druckSize.Width / 2), 1060 - (druckSize.Height * 1))
        pageNr += 1

        e.HasMorePages = (DruckZeile < DataGridViewEW.Rows.Count)
    End Sub

    Private Sub PrintTabellenZeile(ByVal g As Graphics, ByVal midfont As Font, ByVal Datum As String, ByVal Zeit As String, ByVal Wert As String, _
                                   ByVal Status As String, ByVal Auftrag As String, ByVal Pruefer As String, ByVal Y As Single)
        Dim myBrush As Brush = Brushes.Black
        g.DrawString(Datum, midfont, myBrush, EWX1Tab, Y)
        g.DrawString(Zeit, midfont, myBrush, EWX2Tab, Y)
        g.DrawString(Wert, midfont, myBrush, EWX3Tab - g.MeasureString(Wert, midfont).Width, Y)
        g.DrawString(Status, midfont, myBrush, EWX4Tab, Y)
        g.DrawString(Auftrag, midfont, myBrush, EWX5Tab, Y)
        g.DrawString(Pruefer, midfont, myBrush, EWX6Tab, Y)
    End Sub
#End Region

End Class
