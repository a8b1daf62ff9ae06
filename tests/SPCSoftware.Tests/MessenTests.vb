Imports System.Windows.Forms

' Measuring in demo mode with the keyboard, then the rules it rests on.
Public Class MessenTests

    ''' <summary>
    ''' A plan written through the program's own routines (PutAllgDaten, PutMerkmalDaten) and
    ''' loaded as MDIParent1 loads it: characteristics Laenge 10 and Breite 20, tolerance ±0.1.
    ''' </summary>
    Private Sub PlanAnlegen(AnzSTP As Integer)
        NeuerProgrammordner()
        DemoDescriptorWaehlen()
        GetAktPPName()
        GetAllgDaten()
        AllgAnzSTP = AnzSTP
        AllgAnzMerk = 2
        AllgKeineDatenablage = False
        AllgTXTDatenablage = True
        PutAllgDaten()
        GetMerkmalDaten()
        MIni(1, 3) = "Laenge"
        MIni(2, 3) = "Breite"
        MIni(2, 4) = "20"
        PutMerkmalDaten()
        Aufrufen(Hauptfenster(), "AktuPPDaten")
        InitSprachDLL(0)
        LastAuftrag = "A-1"
        LastPruefername = "Meier"
    End Sub

    ''' <summary>
    ''' FormMessen after its Load. Load only adds the demo notice (a MsgBox) for demomode.dcp,
    ''' so the descriptor name is held back while it runs.
    ''' </summary>
    Private Function MessenOeffnen() As FormMessen
        Dim Fenster As New FormMessen
        Discriptorname = ""
        Aufrufen(Fenster, "FormMessen_Load", Fenster, EventArgs.Empty)
        Discriptorname = "demomode.dcp"
        Return Fenster
    End Function

    ''' <summary>A value typed into the value cell of a row, as the grid ends the edit.</summary>
    Private Sub Eintippen(Fenster As FormMessen, Zeile As Integer, Wert As String)
        Fenster.DataGridViewMW.Rows(Zeile).Cells(6).Value = Wert
        Aufrufen(Fenster, "DataGridViewMW_CellEndEdit", Fenster.DataGridViewMW, New DataGridViewCellEventArgs(6, Zeile))
    End Sub

    <Fact>
    Public Sub StichprobeMessenUndSpeichern()
        PlanAnlegen(2)
        Dim Fenster = MessenOeffnen()
        Assert.Equal(4, Fenster.DataGridViewMW.RowCount)
        ' Before the first value the histogram text shows shares of 0.
        Assert.Contains("0.00%" & vbTab & " " & lngDLL.loadtext(1814), AnzeigeHisDaten(1, 1))

        Eintippen(Fenster, 0, "10.05")
        Eintippen(Fenster, 1, "20.09")
        Eintippen(Fenster, 2, "10.15")
        Eintippen(Fenster, 3, "19.97")
        Assert.Equal({1, 1, 3, 1}, Enumerable.Range(0, 4).Select(Function(z) CInt(Fenster.DataGridViewMW.Rows(z).Cells(8).Tag)))

        ' "Neue Stichprobe" answered with Yes.
        EinzelwerteSpeichern()
        Messdatenablage()
        StatistikDatenSpeichern()
        Fenster.Dispose()

        EinzelwerteEinlesen()
        Assert.Equal(2, LastEW)
        Assert.Equal(10.05F, DateiEinzelwerte(1, 1).IstWert)
        Assert.Equal(20.09F, DateiEinzelwerte(2, 1).IstWert)
        Assert.Equal(10.15F, DateiEinzelwerte(1, 2).IstWert)
        Assert.Equal(3, DateiEinzelwerte(1, 2).Tag)
        Assert.Equal("A-1", DateiEinzelwerte(2, 2).Auftrag)
        Assert.Equal(2, IO.File.ReadAllLines(Datenablagepath & "\" & DefaultProjekt & ".txt").Count(Function(l) l.Contains("Meier")))

        ' Opened again, the form builds the statistics of both characteristics from the stored
        ' parts; the next sample's save puts them into the statistics files.
        MessenOeffnen().Dispose()
        StatistikDatenSpeichern()
        ReDim His(49)
        StatistikDatenEinlesen()
        Assert.Equal(2L, His(1).NGesamt)
        Assert.Equal(1L, His(1).Ausschuss)
        Assert.Equal(2L, His(2).NGesamt)
        Assert.Equal(0L, His(2).Ausschuss)
    End Sub

    <Fact>
    Public Sub ToleranzBewertung()
        ReDim MIni(2, 28)
        ' Characteristic 1 two-sided ±0.1, characteristic 2 one-sided 0 .. 0.1.
        MIni(1, 7) = "0.1" : MIni(1, 8) = "-0.1"
        MIni(2, 7) = "0.1" : MIni(2, 8) = "0"
        Dim Bewertung = Function(MNr As Integer, Reaktion As String, Wert As Single) As String
                            MIni(MNr, 14) = Reaktion
                            MerkmalAuswerten(MNr, Wert)
                            Return If(MerkIO, "gut", "") & If(MerkAuschuss, "aus", "") & If(MerkNacharbeit, "nach", "")
                        End Function

        Assert.Equal("gut", Bewertung(1, "1", 0.05F))
        Assert.Equal("gut", Bewertung(1, "1", 0.09F))   ' in the warning band
        Assert.Equal("gut", Bewertung(1, "1", 0.1F))
        Assert.Equal("aus", Bewertung(1, "1", 0.15F))
        Assert.Equal("aus", Bewertung(1, "1", -0.15F))
        Assert.Equal("nach", Bewertung(1, "2", 0.15F))
        Assert.Equal("aus", Bewertung(1, "2", -0.15F))
        Assert.Equal("aus", Bewertung(1, "3", 0.15F))
        Assert.Equal("nach", Bewertung(1, "3", -0.15F))
        Assert.Equal("nach", Bewertung(1, "4", -0.15F))
        Assert.Equal("gut", Bewertung(2, "1", 0.05F))
        Assert.Equal("aus", Bewertung(2, "1", -0.01F))
        Assert.Equal("nach", Bewertung(2, "4", 0.12F))
    End Sub

    <Fact>
    Public Sub UnfertigeStichprobeBleibtErhalten()
        PlanAnlegen(2)
        Dim Fenster = MessenOeffnen()
        Eintippen(Fenster, 0, "10.05")
        Eintippen(Fenster, 1, "20.2")
        ' "Messen beenden" on an unfinished sample, answered with Yes.
        MesswerteZwischenSpeichern()
        Fenster.Dispose()

        ' Opened again: the kept values are offered and stand in the grid.
        Fenster = MessenOeffnen()
        Assert.True(AlteStichprobe)
        Assert.Equal("10.05", Fenster.DataGridViewMW.Rows(0).Cells(6).Value)
        Assert.Equal("20.20", Fenster.DataGridViewMW.Rows(1).Cells(6).Value)
        Assert.Equal({1, 3, 0, 0}, Enumerable.Range(0, 4).Select(Function(z) CInt(Fenster.DataGridViewMW.Rows(z).Cells(8).Tag)))
        Assert.Equal(2, AktRowMerk)
        Assert.Equal(1L, His(2).Ausschuss)
        Fenster.Dispose()

        ' Once the sample is saved the intermediate file is gone, and nothing is offered.
        IO.File.Delete(ProjektPath & "\" & DefaultProjekt & "\ZWEinzel.Dat")
        MessenOeffnen().Dispose()
        Assert.False(AlteStichprobe)

        ' A kept sample whose last row is measured goes on at the first unmeasured row.
        Fenster = MessenOeffnen()
        Eintippen(Fenster, 3, "20.01")
        MesswerteZwischenSpeichern()
        Fenster.Dispose()
        Fenster = MessenOeffnen()
        Assert.Equal("20.01", Fenster.DataGridViewMW.Rows(3).Cells(6).Value)
        Assert.Equal(0, AktRowMerk)
        Fenster.Dispose()
    End Sub

    <Fact>
    Public Sub NMinusEinsLoeschtDasLetzteTeil()
        PlanAnlegen(2)
        Dim Fenster = MessenOeffnen()
        Eintippen(Fenster, 0, "10.05")
        Eintippen(Fenster, 1, "20.2")
        Assert.Equal(2, AktRowMerk)

        Aufrufen(Fenster, "CmdNMinusEins_Click", Fenster.CmdNMinusEins, EventArgs.Empty)

        Assert.Equal(1, AktRowMerk)
        Assert.Equal("", Fenster.DataGridViewMW.Rows(1).Cells(6).Value)
        Assert.Equal(0, CInt(Fenster.DataGridViewMW.Rows(1).Cells(8).Tag))
        Assert.Equal(0, DateiEinzelwerte(2, LastEW + 1).Tag)
        Assert.Equal(1, DateiEinzelwerte(1, LastEW + 1).Tag)
        Assert.False(Fenster.CmdNMinusEins.Enabled)

        Eintippen(Fenster, 1, "20.03")
        Assert.Equal(1, CInt(Fenster.DataGridViewMW.Rows(1).Cells(8).Tag))
        Assert.Equal(20.03F, DateiEinzelwerte(2, LastEW + 1).IstWert)
        Fenster.Dispose()
    End Sub

    <Fact>
    Public Sub ReferenzNachStueckzahlUndZeit()
        PlanAnlegen(2)
        AllgRefStart = False
        AllgRefMuss = True
        AllgRefStueck = 4
        AllgRefZeit = 0
        AllgRefAnzStueck = 0
        Assert.True(CheckReferenz())
        Assert.Equal(4, AllgRefAnzStueck)
        Assert.False(CheckReferenz())

        ' The measuring form counts down one per part.
        Dim Fenster = MessenOeffnen()
        For Teil = 0 To 1
            Eintippen(Fenster, 2 * Teil, "10")
            Eintippen(Fenster, 2 * Teil + 1, "20")
        Next
        Fenster.Dispose()
        Assert.Equal(3, AllgRefAnzStueck)
        AllgRefAnzStueck = 0
        Assert.True(CheckReferenz())
        Assert.Equal(4, Val(GetPrivINI(ProjektPath & "\" & DefaultProjekt & "\" & ProjektIni, ProjectIni_AllgmeineDaten, ProjectIni_RefAnzStueck, "")))

        AllgRefStueck = 0
        AllgRefZeit = 10
        AllgRefTicks = Now.AddMinutes(-9).Ticks
        Assert.False(CheckReferenz())
        AllgRefTicks = Now.AddMinutes(-11).Ticks
        Assert.True(CheckReferenz())
        Assert.False(CheckReferenz())
    End Sub

    ' TXT storage goes to the plan's "Pfad Datenablage", and each caption of the header stands
    ' above its column (the rows end with a tab).
    <Fact>
    Public Sub DatenablageTXTImPfadDesPruefplans()
        PlanAnlegen(1)
        Dim Ablage = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "SPCAblage_" & Guid.NewGuid().ToString("N"))).FullName
        AllgPfadDatenablage = Ablage
        PutAllgDaten()
        Aufrufen(Hauptfenster(), "AktuPPDaten")
        Dim Fenster = MessenOeffnen()
        Eintippen(Fenster, 0, "10.05")
        Eintippen(Fenster, 1, "20.09")
        Fenster.Dispose()

        Messdatenablage()

        Dim Zeilen = IO.File.ReadAllLines(IO.Path.Combine(Ablage, DefaultProjekt & ".txt"))
        Dim Kopf = Zeilen(2).Split(vbTab)
        Dim Werte = Zeilen(3).TrimEnd(vbTab).Split(vbTab)
        Assert.Equal(Kopf.Length, Werte.Length)
        Assert.Equal({lngDLL.loadtext(3002), lngDLL.loadtext(3003) & "2", lngDLL.loadtext(3005)}, {Kopf(1), Kopf(5), Kopf(7)})
        Assert.Equal({"20.09", "Meier"}, {Werte(5), Werte(7)})
    End Sub

    <Fact>
    Public Sub DatenablageCSV()
        PlanAnlegen(2)
        AllgTXTDatenablage = False
        AllgCSVDatenablage = True
        Dim Fenster = MessenOeffnen()
        Eintippen(Fenster, 0, "10.05")
        Eintippen(Fenster, 1, "20.09")
        Eintippen(Fenster, 2, "9.98")
        Eintippen(Fenster, 3, "19.97")
        Fenster.Dispose()

        Messdatenablage()

        Dim Zeilen = IO.File.ReadAllLines(Datenablagepath & "\" & DefaultProjekt & ".csv")
        Dim S = GetListSeparator()
        Assert.Equal(4, Zeilen.Length)
        Assert.Equal(lngDLL.loadtext(3000) & " : " & DefaultProjekt, Zeilen(0))
        Dim Teil1 = Zeilen(2).Split(S)
        Assert.Equal({"10.05", "20.09", "A-1", "Meier", ""}, {Teil1(2), Teil1(5), Teil1(6), Teil1(7), Teil1(8)})
        Dim Teil2 = Zeilen(3).Split(S)
        Assert.Equal({"9.98", "19.97"}, {Teil2(2), Teil2(5)})
    End Sub

    ''' <summary>
    ''' The measuring form's single-value chart shows the last AnzTeilungen values; in the one-sided
    ''' layout a value on the upper limit lies on the upper limit line.
    ''' </summary>
    <Fact>
    Public Sub EinzelwertgrafikZeigtDieLetztenTeilungen()
        InitSprachDLL(0)
        ReDim MIni(1, 28)
        MIni(1, 6) = "2"
        AllgAnzSTP = 1
        Mulitanzeige = False
        ReDim DateiEinzelwerte(1, 25)
        For k = 1 To 25
            DateiEinzelwerte(1, k).Tag = TagMessungGUT
            DateiEinzelwerte(1, k).IstWert = 10.1F
        Next
        Using Bild As New Drawing.Bitmap(300, 200), g = Drawing.Graphics.FromImage(Bild)
            MKPicEWFormular(New PaintEventArgs(g, New Drawing.Rectangle(0, 0, 300, 200)), 1, 10, 10.1F, 10.0F, 20)
            Assert.Equal(6, EWIndex(1).XIndex)
            Assert.Equal(25, EWIndex(20).XIndex)
            ' The upper limit line lies 80 % of the half height above the middle: y 22 at height 200.
            Assert.Equal(Drawing.Color.DarkGreen.ToArgb(), Bild.GetPixel(EWIndex(20).XPos + DotRadius, 22).ToArgb())
        End Using
    End Sub

    ''' <summary>
    ''' The control limits that measuring computes per sample: x-bar/R chart of five parts, so
    ''' A2 = 0.577 and D4 = 2.114 (written "0,577" in the tables), under the running culture.
    ''' </summary>
    <Fact>
    Public Sub RegelkartengrenzenEinerStichprobe()
        PlanAnlegen(5)
        MIni(1, 19) = 2
        MIni(1, 26) = 5
        ReDim RK(0 To 49)
        ReDim RKSTP(0 To 49, 0 To 25)
        For Each Wert In {9.98F, 10.0F, 10.02F, 10.04F, 9.96F}
            Statistikberechnen(1, False, Wert, "1")
        Next
        Assert.Equal(10.0, RK(1).xqq, 4)
        Assert.Equal(0.08, RK(1).qrange, 4)
        Assert.Equal(10.0 + 0.577 * 0.08, RK(1).OEGx, 4)
        Assert.Equal(2.114 * 0.08, RK(1).OEGSR, 4)
        ' The measuring form's chart text shows EG R and the R limit without the nominal.
        FStr = "###0.00"
        Assert.Contains(lngDLL.loadtext(1732) & ": 0.17", AnzeigeRKDaten(1, 1))
        ' Samples of 20 parts take A2(20) = 0.180.
        MIni(1, 26) = 20
        ReDim RK(0 To 49)
        For i = 1 To 20
            Statistikberechnen(1, False, If(i = 1, 10.05F, 10.0F), "1")
        Next
        Assert.Equal(10.0025 + 0.18 * 0.05, RK(1).OEGx, 4)
        ' Equal values: rounding must not turn the zero spread into NaN; Cm is capped at 9999.
        ReDim His(0 To 49)
        For i = 1 To 5
            Statistikberechnen(1, False, 0.001F, "1")
        Next
        Assert.Equal(9999.0F, His(1).cm)
    End Sub

End Class
