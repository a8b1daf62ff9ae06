' The evaluations of the Auswerten menu over values stored as FormMessen stores a
' sample (ErweitereEinzelwerte per value, then EinzelwerteSpeichern), and the rules they rest on.
Public Class AuswertungTests

    ''' <summary>Start of the stored samples: sample k (from 1) is stamped k hours later.</summary>
    Private Shared ReadOnly Beginn As Date = New Date(2024, 3, 4, 8, 0, 0)

    ''' <summary>
    ''' The current plan gets three characteristics of 5 parts per sample, nominal 10 with
    ''' tolerance +-0.1 (the default record), the third attributive.
    ''' </summary>
    Private Shared Sub PlanAnlegen()
        NeuerProgrammordner()
        DemoDescriptorWaehlen()
        Aufrufen(Hauptfenster(), "AktuPPDaten")
        AllgAnzMerk = 3
        AllgAnzSTP = 5
        PutAllgDaten()
        GetMerkmalDaten()
        MIni(1, 3) = "Durchmesser"
        MIni(2, 3) = "Laenge"
        MIni(3, 3) = "Sichtpruefung"
        MIni(3, 2) = "2"
        PutMerkmalDaten()
        Aufrufen(Hauptfenster(), "AktuPPDaten")
    End Sub

    ''' <summary>
    ''' Stores one sample of five parts as FormMessen does when it is saved: characteristic 1 gets
    ''' Werte1, characteristic 2 ten thousandths more, characteristic 3 passes except where
    ''' Schlecht says. Every value carries the time Zeit.
    ''' </summary>
    Private Shared Sub StichprobeSpeichern(Auftrag As String, Pruefer As String, Zeit As Date, Werte1 As Single(), Optional Schlecht As Integer = 0)
        Dim STPNr, MNr As Integer
        EinzelwerteEinlesen()
        LastAuftrag = Auftrag
        LastPruefername = Pruefer
        For STPNr = 1 To AllgAnzSTP
            ErweitereEinzelwerte(1, STPNr, False, Werte1(STPNr - 1), False, If(Math.Abs(Werte1(STPNr - 1) - 10) <= 0.1, TagMessungGUT, TagMessungAusschuss))
            ErweitereEinzelwerte(2, STPNr, False, Werte1(STPNr - 1) + 0.01, False, TagMessungGUT)
            If STPNr = Schlecht Then
                ErweitereEinzelwerte(3, STPNr, True, 10.11, False, TagAttributNOK)
            Else
                ErweitereEinzelwerte(3, STPNr, True, 10, True, TagAttributOK)
            End If
            For MNr = 1 To AllgAnzMerk
                DateiEinzelwerte(MNr, LastEW + STPNr).Datum = Zeit
            Next
        Next
        EinzelwerteSpeichern()
    End Sub

    ''' <summary>Four samples: two of order A100 by Meier, two of order A200 by Schulz, an hour apart.</summary>
    Private Shared Sub PlanMitWertenAnlegen()
        PlanAnlegen()
        StichprobeSpeichern("A100", "MEIER", Beginn.AddHours(1), {10.01, 10.03, 9.98, 10.0, 10.02})
        StichprobeSpeichern("A100", "MEIER", Beginn.AddHours(2), {9.99, 10.04, 10.02, 9.97, 10.01}, 2)
        StichprobeSpeichern("A200", "SCHULZ", Beginn.AddHours(3), {10.05, 10.0, 9.96, 10.03, 10.12})
        StichprobeSpeichern("A200", "SCHULZ", Beginn.AddHours(4), {10.02, 9.99, 10.01, 10.0, 9.98})
    End Sub

    ''' <summary>
    ''' The stored values read back and chosen as the menu does: EinzelwerteEinlesen, then
    ''' FormAuswKriterien with the given inspector, order and time window (Nothing: the whole range).
    ''' </summary>
    Private Shared Function Auswaehlen(Pruefer As String, Auftrag As String, Optional Vom As Date? = Nothing, Optional Bis As Date? = Nothing) As FormAuswKriterien
        Dim Kriterien As New FormAuswKriterien
        EinzelwerteEinlesen()
        Aufrufen(Kriterien, "FormAuswKriterien_Load", Nothing, EventArgs.Empty)
        Kriterien.ComboBoxPruefer.Text = Pruefer
        Kriterien.ComboBoxAuftrag.Text = Auftrag
        If Vom.HasValue Then
            Kriterien.DateTimePickerVom.Value = Vom.Value
            Kriterien.DateTimePickerVomTime.Value = Vom.Value
        End If
        If Bis.HasValue Then
            Kriterien.DateTimePickerBis.Value = Bis.Value
            Kriterien.DateTimePickerBisTime.Value = Bis.Value
        End If
        Aufrufen(Kriterien, "CmdUebernahme_Click", Nothing, EventArgs.Empty)
        Return Kriterien
    End Function

    Private Shared Function Spalte(MNr As Integer, Feld As Func(Of DataGridViewMWEinzelwerte, Object)) As List(Of Object)
        Dim Werte As New List(Of Object)
        For i = 1 To UBound(DateiEinzelwerteAusw, 2)
            Werte.Add(Feld(DateiEinzelwerteAusw(MNr, i)))
        Next
        Return Werte
    End Function

    Private Shared Function GrafikVorhanden(Form As FormAuswEW) As Boolean
        Return CBool(GetType(FormAuswEW).GetField("GrafikVorhanden", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Form))
    End Function

    ' FormAuswEW shows the chosen values of each characteristic; the attributive one without chart.
    <Fact>
    Public Sub EinzelwerteZeigtTabelleJeMerkmal()
        PlanMitWertenAnlegen()
        InitSprachDLL(0)
        Auswaehlen("", "")
        Dim Form As New FormAuswEW
        Aufrufen(Form, "FormAuswEW_Load", Nothing, EventArgs.Empty)
        Assert.Equal(20, Form.DataGridViewEW.Rows.Count)
        Assert.Equal("20", Form.LblGesamtWert.Text)
        Assert.Equal("10.12", Form.DataGridViewEW.Rows(14).Cells(2).Value)
        Assert.Equal("A200", Form.DataGridViewEW.Rows(14).Cells(4).Value)
        Assert.Equal("Durchmesser", Form.LblMerkBenenn.Text)
        Assert.True(GrafikVorhanden(Form))
        Aufrufen(Form, "CmdPlus_Click", Nothing, EventArgs.Empty)
        Aufrufen(Form, "CmdPlus_Click", Nothing, EventArgs.Empty)
        Assert.Equal("Sichtpruefung", Form.LblMerkBenenn.Text)
        Assert.Equal("nok", Form.DataGridViewEW.Rows(6).Cells(3).Value)
        Assert.False(GrafikVorhanden(Form))
    End Sub

    ' The control chart of the samples of order A100 (s chart, n = 5), cp and cpk with c4(5) = 0.94.
    <Fact>
    Public Sub RegelkarteRechnetStichprobenUndCpCpk()
        PlanMitWertenAnlegen()
        InitSprachDLL(0)
        Auswaehlen("", "A100")
        Dim Form As New FormAuswStatistikRK
        Aufrufen(Form, "FormAuswStatistikRK_Load", Nothing, EventArgs.Empty)
        Assert.Equal(2, RKAusw(1).GesamtSTP)
        ' Mean s 0.023127 of the samples 0.019235 and 0.027019, sigma = 0.023127 / 0.94, xqq 0.007.
        Assert.Equal(0.2 / (6 * 0.023127 / 0.94), RKAusw(1).cp, 3)
        Assert.Equal((0.1 - 0.007) / (3 * 0.023127 / 0.94), RKAusw(1).cpk, 3)
        Assert.Equal(0.007, RKAusw(1).xqq, 4)
        Assert.Equal(2, Form.HScrollBar1.Maximum)
    End Sub

    ''' <summary>The chart of characteristic 1 drawn as its paint handler draws it.</summary>
    Private Shared Sub RegelkarteZeichnen(Form As FormAuswStatistikRK)
        Using Bild As New Drawing.Bitmap(720, 400), Grafik = Drawing.Graphics.FromImage(Bild)
            Aufrufen(Form, "MKPicAuswRKFormular", New Windows.Forms.PaintEventArgs(Grafik, New Drawing.Rectangle(0, 0, 720, 400)), 1)
        End Using
    End Sub

    ' "Sortierkriterium wählen" in the chart: the chart behind the dialog is painted while the bar
    ' still stands at sample 4 of 4, then shows the 2 samples of order A200. EG s and the s limit
    ' carry no nominal.
    <Fact>
    Public Sub RegelkarteNachEngeremKriterium()
        PlanMitWertenAnlegen()
        InitSprachDLL(0)
        MIni(1, 13) = "0.03"
        Auswaehlen("", "")
        Dim Form As New FormAuswStatistikRK
        Aufrufen(Form, "FormAuswStatistikRK_Load", Nothing, EventArgs.Empty)
        Assert.Equal(4, Form.HScrollBar1.Value)
        Auswaehlen("", "A200")
        RegelkarteZeichnen(Form)
        Aufrufen(Form, "AktuAnzeige")
        Assert.Equal(2, Form.HScrollBar1.Maximum)
        Assert.Equal(2, Form.HScrollBar1.Value)
        RegelkarteZeichnen(Form)
        Assert.Equal("10.00", Form.LblXqWert.Text)
        Assert.Equal("0.02", Form.LblsWert.Text)
        Assert.Equal("0.03", Form.LblEGsWert.Text)
        ' B4(5) = 2.089 times the mean s of 0.05975 and 0.01581.
        Assert.Equal("0.08", Form.LblEGs1Wert.Text)
    End Sub

    ' A value on a class edge lands in the class above it: tolerance +-0.5 in 10 classes, in the
    ' evaluation (FormAuswKriterien, absolute values) and in measuring (ModuleStatistik, offsets).
    <Fact>
    Public Sub HistogrammKlassenkanteGehoertZurOberenKlasse()
        PlanAnlegen()
        MIni(1, 7) = "0.5"
        MIni(1, 8) = "-0.5"
        MIni(1, 18) = "10"
        ReDim RKAusw(49) : ReDim RKSTPAusw(49, 2) : ReDim HisAusw(49) : ReDim HisKlasseAusw(49, 99)
        ReDim RK(49) : ReDim RKSTP(49, 25) : ReDim His(49) : ReDim HisKlasse(49, 99)
        Dim Kriterien As New FormAuswKriterien
        For Each Wert In {9.8F, 9.9F, 10.0F, 10.1F, 10.2F, 10.3F}
            Kriterien.StatistikberechnenAusw(1, False, Wert, Beginn, Beginn, TagMessungGUT.ToString())
            Statistikberechnen(1, False, CSng(Math.Round(Wert - 10.0F, 2)), TagMessungGUT.ToString())
        Next
        Dim Erwartet As Long() = {0, 0, 0, 1, 1, 1, 1, 1, 1, 0}
        Assert.Equal(Erwartet, Enumerable.Range(1, 10).Select(Function(i) HisKlasseAusw(1, i)).ToArray())
        Assert.Equal(Erwartet, Enumerable.Range(1, 10).Select(Function(i) HisKlasse(1, i)).ToArray())
    End Sub

    ' The histogram classes of characteristic 1 over all values (10 classes of 0.02 from 9.90).
    <Fact>
    Public Sub HistogrammZaehltKlassen()
        PlanMitWertenAnlegen()
        InitSprachDLL(0)
        Auswaehlen("", "")
        Dim Form As New FormAuswStatistikHis
        Aufrufen(Form, "FormAuswStatistikHis_Load", Nothing, EventArgs.Empty)
        Dim Klassen = Enumerable.Range(1, 10).Select(Function(i) HisKlasseAusw(1, i)).ToArray()
        Assert.Equal(New Long() {0, 0, 0, 2, 4, 6, 5, 2, 0, 0}, Klassen)
        Assert.Equal(1, HisAusw(1).ueberOT)
        Assert.Equal("19", Form.LblGutWert.Text)
        Assert.Equal("1", Form.LblAusschussWert.Text)
        Assert.Equal("10.12", Form.LblMaxWert.Text)
        ' The attributive characteristic counts its one failed part as scrap.
        Assert.Equal(19, HisAusw(3).Gut)
        Assert.Equal(1, HisAusw(3).Ausschuss)
    End Sub

    ' One row per characteristic; with option KuOp001NoCP the cp/cpk/cm/cmk columns are hidden.
    <Fact>
    Public Sub GesamtstatistikEineZeileJeMerkmal()
        PlanMitWertenAnlegen()
        InitSprachDLL(0)
        Auswaehlen("SCHULZ", "")
        For Each Ausblenden In {False, True}
            KuOp001NoCP = Ausblenden
            Dim Form As New FormAuswStatistikGesamtstatistik
            Aufrufen(Form, "FormAuswStatistikGesamtstatistik_Load", Nothing, EventArgs.Empty)
            Assert.Equal(3, Form.DataGridViewGS.Rows.Count)
            Assert.Equal(10L, Form.DataGridViewGS.Rows(0).Cells(2).Value)
            Assert.Equal("90.00%", Form.DataGridViewGS.Rows(0).Cells(4).Value)
            Assert.Null(Form.DataGridViewGS.Rows(2).Cells(9).Value)
            Assert.Equal(Not Ausblenden, Form.Colcp.Visible)
            Assert.Equal(Not Ausblenden, Form.Colcmk.Visible)
        Next
        KuOp001NoCP = False
    End Sub

    ' A print without "in Datei drucken" goes to the chosen printer, also after a print to a file.
    <Fact>
    Public Sub DruckerWaehlenDrucktWiederAufDemDrucker()
        Dim Dokument As New Drawing.Printing.PrintDocument
        Dim Form As New FormDruckerWaehlen
        InitSprachDLL(0)
        Dokument.PrinterSettings.PrintToFile = True
        Form.prdoc = Dokument
        Aufrufen(Form, "ButtonOK_Click", Nothing, EventArgs.Empty)
        Assert.Equal(System.Windows.Forms.DialogResult.OK, Form.DialogResult)
        Assert.False(Dokument.PrinterSettings.PrintToFile)
    End Sub

    ' A plan without stored values: the menu shows its notice (Text4) instead of the evaluation.
    <Fact>
    Public Sub PlanOhneWerteHatKeineEinzelwertdatei()
        PlanAnlegen()
        Assert.False(CheckEWDatei())
        StichprobeSpeichern("A1", "P", Beginn, {10, 10, 10, 10, 10})
        Assert.True(CheckEWDatei())
    End Sub

    ' FormAuswKriterien: inspector (case ignored), order (exact) and time window, whose bounds belong to it.
    <Fact>
    Public Sub KriterienFilternPrueferAuftragUndZeitfenster()
        PlanMitWertenAnlegen()
        InitSprachDLL(0)
        Auswaehlen("meier", "")
        Assert.Equal(10, UBound(DateiEinzelwerteAusw, 2))
        Assert.All(Spalte(1, Function(w) w.Pruefername), Sub(p) Assert.Equal("MEIER", p))
        Auswaehlen("", "A200")
        Assert.Equal(10, UBound(DateiEinzelwerteAusw, 2))
        Assert.All(Spalte(2, Function(w) w.Auftrag), Sub(a) Assert.Equal("A200", a))
        Auswaehlen("SCHULZ", "A100")
        ' No value of both: the order pass keeps the values of the inspector.
        Assert.All(Spalte(1, Function(w) w.Pruefername), Sub(p) Assert.Equal("SCHULZ", p))
        Auswaehlen("", "", Beginn.AddHours(2), Beginn.AddHours(3))
        Assert.Equal(10, UBound(DateiEinzelwerteAusw, 2))
        Assert.Equal({Beginn.AddHours(2), Beginn.AddHours(3)}, Spalte(3, Function(w) w.Datum).Distinct().Cast(Of Date)())
        Assert.Equal(2, AuswAnzSTP)
        Auswaehlen("", "", Beginn.AddHours(2).AddSeconds(1), Beginn.AddHours(4).AddSeconds(-1))
        Assert.Equal({Beginn.AddHours(3)}, Spalte(1, Function(w) w.Datum).Distinct().Cast(Of Date)())
    End Sub

    <Fact>
    Public Sub DateTimeVergleichAufGanzeSekunden()
        Dim t = Beginn.AddSeconds(7)
        Assert.Equal(0, DateTimeVergleich(t, t.AddMilliseconds(999)))
        Assert.Equal(1, DateTimeVergleich(t, t.AddSeconds(1)))
        Assert.Equal(-1, DateTimeVergleich(t, t.AddMilliseconds(-1)))
    End Sub

    ' Mean, standard deviation and range of a sample and cp/cpk from them (range chart: d2(5) = 2.326).
    <Fact>
    Public Sub StichprobenstatistikAufBekanntenWerten()
        PlanAnlegen()
        MIni(1, 19) = "2"
        ReDim RKAusw(49) : ReDim RKSTPAusw(49, 2) : ReDim HisAusw(49) : ReDim HisKlasseAusw(49, 99)
        Dim Kriterien As New FormAuswKriterien
        For Each Wert In {10.01F, 10.03F, 9.98F, 10.0F, 10.02F, 9.99F, 10.04F, 10.02F, 9.97F, 10.01F}
            Kriterien.StatistikberechnenAusw(1, False, Wert, Beginn, Beginn, TagMessungGUT.ToString())
        Next
        Assert.Equal(0.008, RKSTPAusw(1, 1).xq, 5)
        Assert.Equal(0.019235, RKSTPAusw(1, 1).sabw, 4)
        Assert.Equal(0.05, RKSTPAusw(1, 1).range, 5)
        Assert.Equal(0.06, RKAusw(1).qrange, 5)
        ' sigma = 0.06 / 2.326, cp = 0.2 / (6 sigma), cpk = (0.1 - 0.007) / (3 sigma).
        Assert.Equal(0.2 / (6 * 0.06 / 2.326), RKAusw(1).cp, 3)
        Assert.Equal((0.1 - 0.007) / (3 * 0.06 / 2.326), RKAusw(1).cpk, 3)
        Assert.Equal(0.007 + 0.577 * 0.06, RKAusw(1).OEGx, 4)
        Assert.Equal(0.007, HisAusw(1).Mittelwert, 5)
        Assert.Equal(0.04 - -0.03, HisAusw(1).max - HisAusw(1).min, 5)
        ' Equal values: rounding must not turn the zero spread into NaN; Cm is capped at 9999.
        ReDim RKAusw(49) : ReDim RKSTPAusw(49, 2) : ReDim HisAusw(49)
        For i = 1 To 5
            Kriterien.StatistikberechnenAusw(1, False, 10.001F, Beginn, Beginn, TagMessungGUT.ToString())
        Next
        Assert.Equal(9999.0F, HisAusw(1).cm)
        ' Samples of 20 parts: A2(20) = 0.180.
        MIni(1, 26) = "20"
        ReDim RKAusw(49) : ReDim RKSTPAusw(49, 2)
        For i = 1 To 20
            Kriterien.StatistikberechnenAusw(1, False, If(i = 1, 10.05F, 10.0F), Beginn, Beginn, TagMessungGUT.ToString())
        Next
        Assert.Equal(0.0025 + 0.18 * 0.05, RKAusw(1).OEGx, 4)
    End Sub

    <Fact>
    Public Sub FuehrendeLeerzeichenRichtenProzenteRechtsBuendig()
        Assert.Equal("  ", FuehrendeLeerzeichenProzent(5))
        Assert.Equal(" ", FuehrendeLeerzeichenProzent(95))
        Assert.Equal("", FuehrendeLeerzeichenProzent(100))
        Assert.Equal("", FuehrendeLeerzeichenProzent(250))
        Assert.Equal(Len(Format(1, "0.00%")), Len(FuehrendeLeerzeichenProzent(5) & Format(0.05, "0.00%")))
    End Sub

End Class
