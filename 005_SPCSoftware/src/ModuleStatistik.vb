''' <summary>
''' Keeps running SPC statistics for the channels indexed 0 to 49. Each channel has two parts:
''' control-chart state with a rolling window of 25 completed subgroups, and overall totals with a
''' class histogram over the tolerance band. Statistikberechnen takes one measured value per call
''' and updates both parts in RK, RKSTP, His and HisKlasse, using the channel settings in MIni.
''' AktStatInBak and BakStatInAkt copy the whole state to and from the Bak arrays, the save and load
''' routines keep channels 1 to 49 in four random-access files, and Statistikloeschen deletes those
''' files. The Anzeige functions turn the state into localized text, and MkGesamtStatistik derives
''' cross-channel counts and ranks, which AnzeigeGesStatDaten reads through GsTeilGUT.
''' </summary>
Module ModuleStatistik


    ''' <summary>
    ''' One completed subgroup: its time stamp, mean, standard deviation and range, all written by
    ''' Statistikberechnen; Massnahme is only carried along in this module when the window scrolls.
    ''' </summary>
    Public Structure RKStichprobenDaten
        Public DatTime As Date
        Public xq As Single
        Public sabw As Single
        Public range As Single
        Public Massnahme As Integer
    End Structure
    ''' <summary>
    ''' Control-chart state of one channel. sumx, sumxq, qsumx, xmin and xmax describe the subgroup
    ''' being filled and are reset on its first value. sumxqq, sumsabw and sumrange add up every
    ''' completed subgroup since the start, not just the 25 kept in RKSTP. xqq, sqabw and qrange are
    ''' those sums divided by GesamtSTP. AnzMerk and Version are stamped on save and checked on
    ''' load.
    ''' </summary>
    Public Structure RKStat
        Public AnzMerk As Integer
        Public Version As Integer
        Public RKTyp As Boolean
        Public NGesamt As Long
        Public GesamtSTP As Long
        Public AktSTPNr As Integer
        Public AktMessungInSTP As Integer
        Public xqq As Single
        Public sumxqq As Single
        Public sumx As Single
        Public qsumx As Single
        Public sumxq As Single
        Public xmin As Single
        Public xmax As Single
        Public sqabw As Single
        Public sumsabw As Single
        Public sumrange As Single
        Public qrange As Single
        Public cp As Single
        Public cpk As Single
        Public OEGx As Single
        Public UEGx As Single
        Public OEGSR As Single
        Public UEGSR As Single
        Public EGNIO As Boolean
        Public MinAnzGlMw As Integer
    End Structure
    ''' <summary>
    ''' Overall statistics of one channel over every value passed to Statistikberechnen, attributive
    ''' or not: running sums for mean and standard deviation, counters that classify each value
    ''' against the tolerance, and min and max seeded by the first value.
    ''' </summary>
    Public Structure HisStat
        Public AnzMerk As Integer
        Public Version As Integer
        Public AnfDatTime As Date
        Public EndDatTime As Date
        Public sumx As Single
        Public qsumx As Single
        Public sumxq As Single
        Public sqabw As Single
        Public NGesamt As Long
        Public Gut As Long
        Public Ausschuss As Long
        Public Nacharbeit As Long
        Public ueberOT As Long
        Public unterUT As Long
        Public xqplus3s As Single
        Public xqminus3s As Single
        Public xqplus4s As Single
        Public xqminus4s As Single
        Public min As Single
        Public max As Single
        Public Mittelwert As Single
        Public Streuung As Single
        Public cm As Single
        Public cmk As Single
    End Structure
    ''' <summary>
    ''' Number of subgroup slots kept per channel; once AktSTPNr passes it, the window scrolls and
    ''' each new subgroup is written to slot 25 from then on.
    ''' </summary>
    Public Const MaxAnzSTP As Integer = 25
    ''' <summary>
    ''' Highest histogram class index copied by the backup routines; the file routines store classes
    ''' 1 to 99.
    ''' </summary>
    Public Const MaxHisKlassen As Integer = 99
    Public Const MinSTP As Integer = 1
    Public Const MaxSTP As Integer = 10
    ''' <summary>
    ''' Sigma multiple for cp and cpk, copied into cpFaktor on each variable-data call, so cp =
    ''' tolerance / (2 * 3 * sigma) before any doubling.
    ''' </summary>
    Public Const cp_Faktor As Integer = 3
    Public cpFaktor As Integer
    Public Const StatVersion As Integer = 1
    ''' <summary>
    ''' Live statistics, indexed by channel 0 to 49. RKSTP holds the subgroup window in slots 1 to
    ''' 25 of each row, and HisKlasse holds histogram classes from 1 upward.
    ''' </summary>
    Public RK(0 To 49) As RKStat
    Public RKSTP(0 To 49, 0 To 25) As RKStichprobenDaten
    Public His(0 To 49) As HisStat
    Public HisKlasse(0 To 49, 0 To 99) As Long
    'Daten in die Bak Kopiert
    Public BakRK(0 To 49) As RKStat
    ''' <summary>
    ''' Each Bak array mirrors the live array of the same shape; AktStatInBak fills it and
    ''' BakStatInAkt writes it back.
    ''' </summary>
    Public BakRKSTP(0 To 49, 0 To 25) As RKStichprobenDaten
    Public BakHis(0 To 49) As HisStat
    Public BakHisKlasse(0 To 49, 0 To 99) As Long
    'Gemittelte Werte
    'anzeige demo
    Public RKAusw(0 To 49) As RKStat
    Public RKSTPAusw(0 To 49, 0) As RKStichprobenDaten
    Public HisAusw(0 To 49) As HisStat
    Public HisKlasseAusw(0 To 49, 0 To 99) As Long
    ''' <summary>
    ''' Cross-channel totals set by MkGesamtStatistik: the fewest good parts over all channels and
    ''' the most scrap and rework. AnzeigeGesStatDaten reads GsTeilGUT.
    ''' </summary>
    Public GsTeilGUT As Long
    Public GsTeilNIO As Long
    Public GsTeilAusschuss As Long
    Public GsTeilNacharbeit As Long
    ''' <summary>
    ''' Rank tables filled by MkGesamtStatistik, one column per display position 1 to AllgAnzMerk.
    ''' Row 1 is the channel number, row 2 the count, row 3 the share in tenths of a percent (0 to
    ''' 1000), row 4 the rank.
    ''' </summary>
    Public GSGut(,) As Long
    Public GSAus(,) As Long
    Public GSNach(,) As Long
    Public GSBalken(,) As Long
    Public SortKriterium As Integer
    ''' <summary>
    ''' Highest rank handed out for good, scrap and rework in the last MkGesamtStatistik run, which
    ''' is how many positions had a stored share of at least 1; left unchanged when none did.
    ''' </summary>
    Public ZGut As Integer
    Public ZAus As Integer
    Public ZNach As Integer


    ''' <summary>
    ''' Adds one measured value Istwert to channel MNr. For variable data it advances the current
    ''' subgroup; when the subgroup is full it stores it in RKSTP and recomputes averages, control
    ''' limits, cp and cpk. On every call it then updates the overall totals, good/scrap/rework
    ''' counts and histogram. MIni(MNr, 26) is the subgroup size and also indexes the factor tables,
    ''' which reach only index 25.
    ''' </summary>
    Public Sub Statistikberechnen(ByVal MNr As Integer, ByVal attributiv As Boolean, Istwert As Single, Tag As String)

        ' Object arrays so each table can first hold text and then, after the conversion loop,
        ' numbers.
        Dim t(25) As Object
        Dim d2(25) As Object
        Dim D3(25) As Object
        Dim D4(25) As Object
        Dim D6(25) As Object
        Dim d4q(25) As Object
        Dim d3q(25) As Object
        Dim DekFak(25) As Object
        Dim KlassenBreite As Single
        Dim N As Integer

        Dim j As Integer
        Dim dif As Single
        Dim ugr, ogr As Single
        Dim g2 As Single
        Dim g1 As Single
        Dim sig As Single

        ' These factor tables are indexed by the sample size MIni(MNr, 26), with zeros at 0 and 1.
        ' They are written with a decimal comma and turned into numbers below, so the result is
        ' the same under every culture. Each holds entries up to 25.
        t(0) = "0"
        t(1) = "0"
        t(2) = "1,88"
        t(3) = "1,023"
        t(4) = "0,729"
        t(5) = "0,577"
        t(6) = "0,483"
        t(7) = "0,419"
        t(8) = "0,373"
        t(9) = "0,337"
        t(10) = "0,308"
        t(11) = "0,285"
        t(12) = "0,266"
        t(13) = "0,249"
        t(14) = "0,235"
        t(15) = "0,223"
        t(16) = "0,212"
        t(17) = "0,203"
        t(18) = "0,194"
        t(19) = "0,187"
        t(20) = "0,18"
        t(21) = "0,173"
        t(22) = "0,167"
        t(23) = "0,162"
        t(24) = "0,157"
        t(25) = "0,153"
        d2(0) = "0"
        d2(1) = "0"
        d2(2) = "2,659"
        d2(3) = "1,954"
        d2(4) = "1,628"
        d2(5) = "1,427"
        d2(6) = "1,287"
        d2(7) = "1,182"
        d2(8) = "1,099"
        d2(9) = "1,032"
        d2(10) = "0,975"
        d2(11) = "0,927"
        d2(12) = "0,886"
        d2(13) = "0,85"
        d2(14) = "0,817"
        d2(15) = "0,789"
        d2(16) = "0,763"
        d2(17) = "0,739"
        d2(18) = "0,718"
        d2(19) = "0,698"
        d2(20) = "0,68"
        d2(21) = "0,663"
        d2(22) = "0,647"
        d2(23) = "0,633"
        d2(24) = "0,619"
        d2(25) = "0,606"
        D3(0) = "0"
        D3(1) = "0"
        D3(2) = "0"
        D3(3) = "0"
        D3(4) = "0"
        D3(5) = "0"
        D3(6) = "0,03"
        D3(7) = "0,118"
        D3(8) = "0,185"
        D3(9) = "0,239"
        D3(10) = "0,284"
        D3(11) = "0,321"
        D3(12) = "0,354"
        D3(13) = "0,382"
        D3(14) = "0,406"
        D3(15) = "0,428"
        D3(16) = "0,448"
        D3(17) = "0,466"
        D3(18) = "0,482"
        D3(19) = "0,497"
        D3(20) = "0,51"
        D3(21) = "0,523"
        D3(22) = "0,534"
        D3(23) = "0,545"
        D3(24) = "0,555"
        D3(25) = "0,565"
        D4(0) = "0"
        D4(1) = "0"
        D4(2) = "3,267"
        D4(3) = "2,568"
        D4(4) = "2,266"
        D4(5) = "2,089"
        D4(6) = "1,97"
        D4(7) = "1,882"
        D4(8) = "1,815"
        D4(9) = "1,761"
        D4(10) = "1,716"
        D4(11) = "1,679"
        D4(12) = "1,646"
        D4(13) = "1,618"
        D4(14) = "1,594"
        D4(15) = "1,572"
        D4(16) = "1,552"
        D4(17) = "1,534"
        D4(18) = "1,518"
        D4(19) = "1,503"
        D4(20) = "1,49"
        D4(21) = "1,477"
        D4(22) = "1,466"
        D4(23) = "1,455"
        D4(24) = "1,445"
        D4(25) = "1,435"
        D6(0) = "0"
        D6(1) = "0"
        D6(2) = "1,128"
        D6(3) = "1,693"
        D6(4) = "2,059"
        D6(5) = "2,326"
        D6(6) = "2,534"
        D6(7) = "2,704"
        D6(8) = "2,847"
        D6(9) = "2,97"
        D6(10) = "3,078"
        D6(11) = "3,173"
        D6(12) = "3,258"
        D6(13) = "3,336"
        D6(14) = "3,407"
        D6(15) = "3,472"
        D6(16) = "3,532"
        D6(17) = "3,588"
        D6(18) = "3,64"
        D6(19) = "3,689"
        D6(20) = "3,735"
        D6(21) = "3,778"
        D6(22) = "3,819"
        D6(23) = "3,858"
        D6(24) = "3,895"
        D6(25) = "3,931"
        d4q(0) = "0"
        d4q(1) = "0"
        d4q(2) = "0"
        d4q(3) = "0"
        d4q(4) = "0"
        d4q(5) = "0"
        d4q(6) = "0"
        d4q(7) = "0,076"
        d4q(8) = "0,136"
        d4q(9) = "0,184"
        d4q(10) = "0,223"
        d4q(11) = "0,256"
        d4q(12) = "0,283"
        d4q(13) = "0,307"
        d4q(14) = "0,328"
        d4q(15) = "0,347"
        d4q(16) = "0,363"
        d4q(17) = "0,378"
        d4q(18) = "0,391"
        d4q(19) = "0,403"
        d4q(20) = "0,415"
        d4q(21) = "0,425"
        d4q(22) = "0,434"
        d4q(23) = "0,443"
        d4q(24) = "0,451"
        d4q(25) = "0,459"
        D3q(0) = "0"
        D3q(1) = "0"
        D3q(2) = "3,267"
        D3q(3) = "2,574"
        D3q(4) = "2,282"
        D3q(5) = "2,114"
        D3q(6) = "2,004"
        D3q(7) = "1,924"
        D3q(8) = "1,864"
        D3q(9) = "1,816"
        D3q(10) = "1,777"
        D3q(11) = "1,744"
        D3q(12) = "1,717"
        D3q(13) = "1,693"
        D3q(14) = "1,672"
        D3q(15) = "1,653"
        D3q(16) = "1,637"
        D3q(17) = "1,622"
        D3q(18) = "1,608"
        D3q(19) = "1,597"
        D3q(20) = "1,585"
        D3q(21) = "1,575"
        D3q(22) = "1,566"
        D3q(23) = "1,557"
        D3q(24) = "1,548"
        D3q(25) = "1,541"

        DekFak(0) = "0"
        DekFak(1) = "0"
        DekFak(2) = "0,7979"
        DekFak(3) = "0,8862"
        DekFak(4) = "0,9213"
        DekFak(5) = "0,94"
        DekFak(6) = "0,9515"
        DekFak(7) = "0,9594"
        DekFak(8) = "0,965"
        DekFak(9) = "0,9693"
        DekFak(10) = "0,9727"
        DekFak(11) = "0,9754"
        DekFak(12) = "0,9776"
        DekFak(13) = "0,9794"
        DekFak(14) = "0,981"
        DekFak(15) = "0,9823"
        DekFak(16) = "0,9835"
        DekFak(17) = "0,9845"
        DekFak(18) = "0,9854"
        DekFak(19) = "0,9862"
        DekFak(20) = "0,9869"
        DekFak(21) = "0,9876"
        DekFak(22) = "0,9882"
        DekFak(23) = "0,9887"
        DekFak(24) = "0,9892"
        DekFak(25) = "0,9896"
        ' Tabelle refers to the same array object as t, d2 and the others, so writing Tabelle(j)
        ' converts each table in place.
        For Each Tabelle As Object() In {t, d2, D3, D4, D6, d4q, d3q, DekFak}
            For j = 0 To UBound(Tabelle)
                Tabelle(j) = Val(Replace(Tabelle(j), ",", "."))
            Next
        Next

        ' Attributive data skip the control-chart part and only reach the overall statistics
        ' further down.
        If attributiv = True Then
        Else
            ' From here on, a runtime error in this procedure moves on to the next statement
            ' instead of ending the call, so a failing step leaves its target fields unchanged.
            On Error Resume Next
            cpFaktor = cp_Faktor
            'Einzelstatstik
            'Statistikdaten für den Chart die in der Messdatei stehen Berechnen

            j = MNr

            ' Einmal für die aktuelle Messung;
            'Einmal zur Berechnung der z werte im Histrogramm auf der rechten Seite

            ' wichtig ist das die Bandlaufdatei für ez erneuert wird bei veränderung der Audo daten im Einrichtmodus.

            'Anzahl der aufnahmen innerhalb eines Stichprobenpackets (STP)10(initialisatzion)
            'Anzahl der Messungen die als Stichprobe gelten = Stichprobenumfang
            RK(MNr).AktMessungInSTP = RK(MNr).AktMessungInSTP + 1

            ' The position counter wraps: with subgroup size 5 it runs 1, 2, 3, 4, 5, and the
            ' sixth call starts a new subgroup at 1.
            If RK(MNr).AktMessungInSTP > MIni(MNr, 26) Then
                RK(MNr).AktMessungInSTP = 1
            End If
            'neue Stichprobe anlegen
            If RK(MNr).AktMessungInSTP = 1 Then
                'Stichprobe neu anfangen
                RK(MNr).sumx = 0.0
                RK(MNr).qsumx = 0.0
                RK(MNr).sumxq = 0.0
                ' min and max start at the first value, so a one-value subgroup has range 0.
                RK(MNr).xmin = Istwert
                RK(MNr).xmax = Istwert
            End If
            'Summen Bilden
            'MEssungen innerhalb der Stichprobe aufsummieren
            RK(MNr).sumx = RK(MNr).sumx + Istwert
            ' sumxq collects squares, and qsumx is recomputed as the square of the running sum;
            ' both feed the variance when the subgroup completes.
            RK(MNr).sumxq = RK(MNr).sumxq + Istwert ^ 2
            RK(MNr).qsumx = RK(MNr).sumx ^ 2
            'Minimal und Maximalwert in der akt. STP
            If Istwert > RK(MNr).xmax Then
                RK(MNr).xmax = Istwert
            End If
            If Istwert < RK(MNr).xmin Then
                RK(MNr).xmin = Istwert
            End If
            'Neue Stichprobe hat angefangen XQ und Sabw, der letzen STP berechnen
            If RK(MNr).AktMessungInSTP = MIni(MNr, 26) Then
                ' Runs once per completed subgroup, on its last value. GesamtSTP counts every
                ' subgroup ever completed, while AktSTPNr is only the slot used in RKSTP.
                RK(MNr).GesamtSTP = RK(MNr).GesamtSTP + 1
                'akt. STP Nummer Bilden
                RK(MNr).AktSTPNr = RK(MNr).AktSTPNr + 1
                'Mehr als 25 STP muss eine STP geschoben werden
                If RK(MNr).AktSTPNr > MaxAnzSTP Then
                    ' Scrolls the window: each slot from 2 upward is copied one slot down, so slot
                    ' 1 is discarded. AktSTPNr is then held at MaxAnzSTP so the new subgroup
                    ' overwrites slot 25.
                    N = 2 'ab ller zweiten STP -1
                    Do
                        RKSTP(MNr, N - 1).DatTime = RKSTP(MNr, N).DatTime
                        RKSTP(MNr, N - 1).xq = RKSTP(MNr, N).xq
                        RKSTP(MNr, N - 1).sabw = RKSTP(MNr, N).sabw
                        RKSTP(MNr, N - 1).range = RKSTP(MNr, N).range
                        RKSTP(MNr, N - 1).Massnahme = RKSTP(MNr, N).Massnahme
                        N = N + 1
                    Loop Until N > 26
                    ' AktSTPNr aufsummierung belese
                    RK(MNr).AktSTPNr = MaxAnzSTP
                End If
                ' besetzen der STP Daten
                ' Zeit der STP beschriften
                RKSTP(MNr, RK(MNr).AktSTPNr).DatTime = Date.Now
                ' x quer berechnen
                RKSTP(MNr, RK(MNr).AktSTPNr).xq = RK(MNr).sumx / Val(MIni(MNr, 26))

                'sabw
                If MIni(MNr, 26) > 1 Then
                    ' Sample variance from the sums: (sum of squares - sum^2 / n) / (n - 1). For
                    ' values 1, 2, 3 this is (14 - 36 / 3) / 2 = 1, so sabw = 1 and range = 3 - 1
                    ' = 2. Abs keeps a slightly negative rounding result out of Sqrt.
                    dif = (RK(MNr).sumxq - RK(MNr).qsumx / Val(MIni(MNr, 26))) / (Val(MIni(MNr, 26)) - 1)
                    RKSTP(MNr, RK(MNr).AktSTPNr).sabw = System.Math.Sqrt(System.Math.Abs(dif))
                    RKSTP(MNr, RK(MNr).AktSTPNr).range = (RK(MNr).xmax - RK(MNr).xmin)
                Else
                    ' A one-value subgroup has no spread, so both are 0 and sabw is then raised by
                    ' the floor below.
                    RKSTP(MNr, RK(MNr).AktSTPNr).sabw = 0.0
                    RKSTP(MNr, RK(MNr).AktSTPNr).range = 0.0
                End If
                'FEHLERVORBEUGUNG- kein 0 wert darf in die sabw kommen, da die fehler weiterziehen.
                If RKSTP(MNr, RK(MNr).AktSTPNr).sabw <= 0.0 Then
                    RKSTP(MNr, RK(MNr).AktSTPNr).sabw = 0.00001
                End If

                'Aufsummieren der Gesamtstatistik
                'Beist berechnen der Grenzen werden immer alle werte einer Statistik zusammengefasst
                RK(MNr).sumxqq = RK(MNr).sumxqq + RKSTP(MNr, RK(MNr).AktSTPNr).xq
                ' These sums cover every completed subgroup, including those already scrolled out
                ' of RKSTP, so xqq, sqabw and qrange are averages over the whole run.
                RK(MNr).sumsabw = RK(MNr).sumsabw + RKSTP(MNr, RK(MNr).AktSTPNr).sabw
                RK(MNr).sumrange = RK(MNr).sumrange + RKSTP(MNr, RK(MNr).AktSTPNr).range
                'verhindert den Fehler Division durch 0
                RK(MNr).sqabw = RK(MNr).sumsabw / RK(MNr).GesamtSTP
                RK(MNr).qrange = RK(MNr).sumrange / RK(MNr).GesamtSTP
                RK(MNr).xqq = RK(MNr).sumxqq / RK(MNr).GesamtSTP
                g1 = 0
                g2 = 0
                ' Default sigma for when MIni(MNr, 19) is neither 1 nor 2 or the factor is 0. In
                ' that case g1 and g2 stay 0, cpk becomes 0 and cp comes out near 0.
                sig = 99999999
                '%%%%%%%%%%%%%% Abskhnitt neu ,%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
                '%%%%%%%%% KAPAZITÄTS BERECNUNG IN DER STATISTIK NEU %%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
                If MIni(MNr, 19) = 1 And DekFak(MIni(MNr, 26)) <> 0 Then
                    ' sig is sigma times 1000, and g1 and g2 multiply by 1000 again, so the scale
                    ' cancels. g1 = (MIni(MNr, 7) - xqq) / sigma and g2 = (xqq - MIni(MNr, 8)) /
                    ' sigma. With n = 5, sqabw 0.94 and DekFak(5) = 0.94, sigma = 1.
                    sig = RK(MNr).sqabw / DekFak(MIni(MNr, 26)) * 1000
                    g1 = (Val(MIni(MNr, 7)) - RK(MNr).xqq) / (sig) * 1000
                    g2 = (RK(MNr).xqq - Val(MIni(MNr, 8))) / (sig) * 1000
                End If
                If MIni(MNr, 19) = 2 And D6(MIni(MNr, 26)) <> 0 Then
                    ' Same as the branch above, but sigma is the average range divided by the D6
                    ' entry; with n = 5 and qrange 2.326, sigma = 1.
                    sig = RK(MNr).qrange / D6(MIni(MNr, 26)) * 1000
                    g1 = (Val(MIni(MNr, 7)) - RK(MNr).xqq) / (sig) * 1000
                    g2 = (RK(MNr).xqq - Val(MIni(MNr, 8))) / (sig) * 1000
                End If
                'alle kapazitätswerte immer anzeigen, auch wenn einer inaktiv ist.
                RK(MNr).cp = (Val(MIni(MNr, 7)) - Val(MIni(MNr, 8))) / (2 * cpFaktor * sig) * 1000
                'cp und cpk auswerten
                If MIni(MNr, 6) = 1 Then
                    'cpk berechnen
                    'Bei einseitigem Istwert wird pk einseitiger pk
                    If g1 > g2 Then
                        ' When MIni(MNr, 6) = 1: cp = (MIni(MNr, 7) - MIni(MNr, 8)) / (6 sigma),
                        ' and cpk is the smaller of g1 and g2 divided by 3. With limits 10 and 0,
                        ' mean 4 and sigma 1: g1 = 6, g2 = 4, cp = 1.667, cpk = 1.333.
                        RK(MNr).cpk = g2 / cpFaktor
                    Else
                        RK(MNr).cpk = g1 / cpFaktor
                    End If
                Else
                    'CpK bei zweiseitigem Istwert
                    RK(MNr).cp = (2 * RK(MNr).cp)
                    ' Otherwise cp is doubled to tolerance / (3 sigma), and cpk uses only g1, the
                    ' distance to MIni(MNr, 7). With the same values, cp = 3.333 and cpk = 2.
                    RK(MNr).cpk = g1 / cpFaktor
                End If
                'MW + Dk3* sigmac
                'MW + V12,5/d2(2)*Sigmac
                'Eingriffs- und Entnahmegrenzen Berechnen nach DIN BEUTH kurveninterpretation S 189
                If MIni(MNr, 19) = 1 Then
                    'R Karte
                    RK(MNr).OEGx = RK(MNr).xqq + CSng(d2(MIni(MNr, 26))) * RK(MNr).sqabw
                    ' Limits from the average standard deviation: the mean chart sits at xqq plus
                    ' and minus the d2 entry times sqabw, and the spread chart uses the D4 and D3
                    ' entries. For n = 5 and sqabw 1: xqq +/- 1.427, upper spread limit 2.089,
                    ' lower 0, since D3 is 0 up to n = 5.
                    RK(MNr).UEGx = RK(MNr).xqq - CSng(d2(MIni(MNr, 26))) * RK(MNr).sqabw
                    RK(MNr).OEGSR = CSng(D4(MIni(MNr, 26))) * RK(MNr).sqabw
                    RK(MNr).UEGSR = CSng(D3(MIni(MNr, 26))) * RK(MNr).sqabw

                Else
                    ' R Karte
                    RK(MNr).OEGx = RK(MNr).xqq + CSng(t(MIni(MNr, 26))) * RK(MNr).qrange
                    ' Limits from the average range, using the t, d3q and d4q entries; d3q gives
                    ' the upper and d4q the lower spread limit. For n = 5 and qrange 2: xqq +/-
                    ' 1.154, upper 4.228, lower 0.
                    RK(MNr).UEGx = RK(MNr).xqq - CSng(t(MIni(MNr, 26))) * RK(MNr).qrange
                    RK(MNr).OEGSR = CSng(d3q(MIni(MNr, 26))) * RK(MNr).qrange
                    RK(MNr).UEGSR = CSng(d4q(MIni(MNr, 26))) * RK(MNr).qrange
                End If
                ' jetzt EGrenzen für die einzelmesswerte
                RK(MNr).EGNIO = False
                ' EGNIO is cleared on each completed subgroup. It is set when MIni(MNr, 15) = 1
                ' and the new mean lies above MIni(MNr, 9) or below MIni(MNr, 10); between
                ' completions it keeps its last value.
                If MIni(MNr, 15) = 1 Then
                    ' eigriffs und Entnahme... kontinuirliche laufende Anzeige
                    If RK(MNr).AktMessungInSTP = MIni(MNr, 26) Then
                        If RKSTP(MNr, RK(MNr).AktSTPNr).xq > Val(MIni(MNr, 9)) _
Or RKSTP(MNr, RK(MNr).AktSTPNr).xq < Val(MIni(MNr, 10)) Then
                            RK(MNr).EGNIO = True
                        End If
                    End If
                End If
                'jetzt Gesamtstatistik
            End If
        End If

        ' A Date that was never set has year 1, so the first call after a reset stamps the start
        ' time.
        If His(MNr).AnfDatTime.Year < 2000 Then
            His(MNr).AnfDatTime = Date.Now
        End If

        His(MNr).EndDatTime = Date.Now
        ' Histogramm der rechten Seite
        ' z- Werte werden allrdings noch nicht hier gerechnet,
        ' sondern ezu Übertragung in den Farbsplitter im Chart
        ' Gesamtstatistik
        His(MNr).NGesamt = His(MNr).NGesamt + 1
        'Summenaufstellungen
        His(MNr).sumx = His(MNr).sumx + Istwert
        ' Same sum scheme as for the subgroup but never reset here, so the mean and standard
        ' deviation cover every value since the statistics were started or loaded.
        His(MNr).sumxq = His(MNr).sumxq + Istwert ^ 2
        His(MNr).qsumx = His(MNr).sumx ^ 2
        ' mittelwert
        His(MNr).Mittelwert = His(MNr).sumx / His(MNr).NGesamt
        'sigma

        If His(MNr).NGesamt > 1 Then
            On Error Resume Next
            ' Overall sample standard deviation; values 1, 2, 3 give sqrt((14 - 36 / 3) / 2) = 1.
            ' The tiny floor for NaN, zero and the first value keeps the cm and cmk divisions
            ' finite.
            His(MNr).sqabw = System.Math.Sqrt((His(MNr).sumxq - His(MNr).qsumx / His(MNr).NGesamt) / (His(MNr).NGesamt - 1))
            'verhindert eine nullDivision von 0. vor langjahren
            If His(MNr).sqabw <= 0 Or Single.IsNaN(His(MNr).sqabw) Then
                His(MNr).sqabw = 0.0000001
            End If
        Else
            His(MNr).sqabw = 0.0000001
        End If

        'lokale Gut Nacharbeit- Ausschuss statistik
        ugr = Val(MIni(MNr, 7))
        ' ugr takes MIni(MNr, 7) and ogr takes MIni(MNr, 8); the checks below treat ugr as the
        ' upper and ogr as the lower tolerance. A value exactly on either limit counts as good.
        ogr = Val(MIni(MNr, 8))
        If Istwert <= ugr And Istwert >= ogr Then
            His(MNr).Gut = His(MNr).Gut + 1
        End If
        ' A value above the upper limit counts in ueberOT and, depending on MIni(MNr, 14), in
        ' scrap (1 or 3) or rework (2 or 4). Below the lower limit, 1 or 2 mean scrap and 3 or 4
        ' mean rework. So 1 makes both sides scrap, 4 makes both rework, 2 and 3 split them, and
        ' any other setting counts only ueberOT or unterUT.
        If Istwert > ugr Then
            His(MNr).ueberOT = His(MNr).ueberOT + 1
            'her ni tmehr in NIO sondern nu rin ausschuss nacharbeit!
            If Val(MIni(MNr, 14)) = 1 Or Val(MIni(MNr, 14)) = 3 Then
                His(MNr).Ausschuss = His(MNr).Ausschuss + 1
            End If
            If Val(MIni(MNr, 14)) = 2 Or Val(MIni(MNr, 14)) = 4 Then
                His(MNr).Nacharbeit = His(MNr).Nacharbeit + 1
            End If
        End If
        If Istwert < ogr Then
            His(MNr).unterUT = His(MNr).unterUT + 1
            'gen ni tmehr in NIO sondern nu rin ausschuss nacharbeit!
            If Val(MIni(MNr, 14)) = 1 Or Val(MIni(MNr, 14)) = 2 Then
                His(MNr).Ausschuss = His(MNr).Ausschuss + 1
            End If
            If Val(MIni(MNr, 14)) = 3 Or Val(MIni(MNr, 14)) = 4 Then
                His(MNr).Nacharbeit = His(MNr).Nacharbeit + 1
            End If
        End If
        ' Histogramm rechte seite
        KlassenBreite = (ugr - ogr) / Val(MIni(MNr, 18))
        'bei Graph Control 5
        '5 Toleranz
        '10 Kassen
        '1 Klasse = 5/10 = 0,5
        'das ist die summe für jeden einzelwert
        'wenn ein einzelwert ugr>=G1>og  dann Hisklasse=1 ... 2...3 usw
        For N = 1 To Val(MIni(MNr, 18))
            ' In Decimal, so a value on a class edge lands in the class above it.
            If CDec(Istwert) >= CDec(ogr) + (N - 1) * CDec(KlassenBreite) And CDec(Istwert) < CDec(ogr) + N * CDec(KlassenBreite) Then
                ' Class N covers ogr + (N - 1) * width up to, but not including, ogr + N * width,
                ' with width = (ugr - ogr) / MIni(MNr, 18). Limits 0 and 5 with 10 classes give
                ' width 0.5, so 1.2 goes to class 3. Values outside the tolerance band land in no
                ' class.
                HisKlasse(MNr, N) = HisKlasse(MNr, N) + 1
                Exit For
            End If
        Next N
        ' The half-open classes leave out the upper limit itself, so a value exactly on ugr is
        ' added to the last class here.
        If Istwert = ugr Then
            HisKlasse(MNr, Val(MIni(MNr, 18))) = HisKlasse(MNr, Val(MIni(MNr, 18))) + 1
        End If

        'Grenzen und Toleranzen berechnen
        His(MNr).xqplus3s = His(MNr).Mittelwert + 3 * His(MNr).sqabw
        'CM und CMK KAPAZITÄTSWERTE Berechnen
        His(MNr).xqminus3s = His(MNr).Mittelwert - 3 * His(MNr).sqabw
        ' cm = tolerance / (6 s), and cmk is the smaller distance from the mean to a limit over 3
        ' s. With limits 10 and 0, mean 4 and s 1: cm = 1.667, g1 = 2, g2 = 1.333, cmk = 1.333. g1
        ' and g2 are reused here, overwriting the control-chart values.
        His(MNr).cm = (Val(MIni(MNr, 7)) - Val(MIni(MNr, 8))) / (6 * His(MNr).sqabw)
        g1 = (Val(MIni(MNr, 7)) - His(MNr).Mittelwert) / (3 * His(MNr).sqabw)
        g2 = (His(MNr).Mittelwert - Val(MIni(MNr, 8))) / (3 * His(MNr).sqabw)
        If g1 > g2 Then
            His(MNr).cmk = g2
        Else
            His(MNr).cmk = g1
        End If
        ' The caps bound the results while s sits at its 0.0000001 floor, as after the first
        ' value.
        If His(MNr).cm > 9999 Then
            His(MNr).cm = 9999
        End If
        If His(MNr).cmk > 9999 Then
            His(MNr).cmk = 9999
        End If
        ' min and max start at the first value, and later values only widen them; a loaded or
        ' restored His keeps its earlier extremes because its NGesamt is already above 1.
        If His(MNr).NGesamt > 1 Then
            ' kanndie maxima entstand
            ' die statustik beim ersten messwert zur null.
            If Istwert > His(MNr).max Then
                His(MNr).max = Istwert
            End If
            If Istwert < His(MNr).min Then His(MNr).min = Istwert

        Else
            His(MNr).max = Istwert
            His(MNr).min = Istwert
        End If

    End Sub
    ''' <summary>
    ''' Copies the complete live state of channels 0 to 49 into the Bak arrays: control chart,
    ''' subgroup slots 0 to 25, overall totals and classes 0 to 99. The structures hold only
    ''' value-type fields, so each assignment is a full copy, and later updates to the live arrays
    ''' leave the backup unchanged.
    ''' </summary>
    Public Sub AktStatInBak()
        'die Statistik von 0- 49 in Bak kopieren
        'bei begin der Statistodkreierung, die jeweils aktuelle statistik in den Bak  bereich für Veränderungsvergleiche
        Dim i As Integer
        Dim N As Integer
        For i = 0 To 49
            'wi r brauchen nurdie letzten 25 Stichprobendaten Kopieren
            For N = 0 To MaxAnzSTP
                BakRKSTP(i, N) = RKSTP(i, N)

            Next N
            ' 50 kanäle mit je 25 stichproben daten
            BakRK(i) = RK(i)
        Next i
        'Histogramm werte zurückführen
        ' nicht aber die Histogrammstatisitk
        ' und die klassen
        'die statistikzähler werden emglichst gespart für klassen
        For i = 0 To 49
            For N = 0 To MaxHisKlassen
                BakHisKlasse(i, N) = HisKlasse(i, N)
            Next N
            BakHis(i) = His(i)
        Next i
    End Sub

    ''' <summary>
    ''' Reverse of AktStatInBak, with the same ranges and the same full-copy behaviour: overwrites
    ''' the whole live state with the backup, discarding everything recorded since the last
    ''' AktStatInBak.
    ''' </summary>
    Public Sub BakStatInAkt()
        'die Statistik von 0- 49 in Bak kopieren

        'bei begin der $tatistikkreierung, die jeweils aktuelle statistik in den Bak  bereich für Veränderungsvergleiche
        Dim i As Integer
        Dim N As Integer
        For i = 0 To 49
            'wirbrnauchen nurdie letzten 25 Stichprobendaten Kopieren
            For N = 0 To MaxAnzSTP
                RKSTP(i, N) = BakRKSTP(i, N)

            Next N
            ' 50 kanäle mit je 25 stichproben daten
            RK(i) = BakRK(i)
        Next i
        'Histogramm werte zurückführen
        ' nicht aber die Histogramm statisitk
        ' und die stati,sktik klassen
        'die statistikzähler werden emglichst gespart für klassen
        For i = 0 To 49
            For N = 0 To MaxHisKlassen
                HisKlasse(i, N) = BakHisKlasse(i, N)
            Next N
            His(i) = BakHis(i)
        Next i
    End Sub
    ''' <summary>
    ''' Writes the live statistics of channels 1 to 49 to four random-access files in the project
    ''' folder. RK records go to .DR1, subgroup slots 1 to 25 to .DR2, His records to .DH1 and
    ''' histogram classes 1 to 99 to .DH2. Channel 0, slot 0 and class 0 are not stored.
    ''' StatistikDatenEinlesen reads the same layout back.
    ''' </summary>
    Public Sub StatistikDatenSpeichern()
        Dim Datei1 As String
        Dim Datei2 As String
        Dim Datei1Ex As String
        Dim Datei2Ex As String
        Dim fnr As Integer
        Dim MNr As Integer
        Dim i As Long
        Dim RKtmp As RKStat
        Dim Histmp As HisStat
        Dim RKStmptmp As RKStichprobenDaten
        Dim HisKlassetmp As Long
        Datei1 = ProjektPath + "\" + aktProjektFileName + "\Statistik.DR1"
        Datei2 = ProjektPath + "\" + aktProjektFileName + "\Statistik.DR2"
        Datei1Ex = ProjektPath + "\" + aktProjektFileName + "\Statistik.DH1"
        Datei2Ex = ProjektPath + "\" + aktProjektFileName + "\Statistik.DH2"
        ' Errors are skipped, so an unwritable folder leaves the files missing or incomplete, and
        ' the caller gets no sign of it.
        On Error Resume Next
        fnr = FreeFile()
        FileOpen(fnr, Datei1, OpenMode.Random)
        For MNr = 1 To 49
            ' AnzMerk = 49 and Version = 1 are the marks StatistikDatenEinlesen checks; the record
            ' number equals the channel number.
            RK(MNr).AnzMerk = 49
            RK(MNr).Version = 1
            RKtmp = RK(MNr)
            i = MNr
            FilePut(fnr, RKtmp, i)
        Next MNr
        FileClose(fnr)

        fnr = FreeFile()
        FileOpen(fnr, Datei2, OpenMode.Random)
        For MNr = 1 To 49
            For i = 1 To 25
                RKStmptmp = RKSTP(MNr, i)
                ' Record number (slot - 1) * 49 + channel groups all channels of one slot
                ' together: channel 3 in slot 2 goes to record 52. Loading uses the same formula.
                Call FilePut(fnr, RKStmptmp, (i - 1) * 49 + MNr)
            Next i
        Next MNr
        FileClose(fnr)
        fnr = FreeFile()
        FileOpen(fnr, Datei1Ex, OpenMode.Random)
        For MNr = 1 To 49
            ' Same check marks as the .DR1 records.
            His(MNr).AnzMerk = 49
            His(MNr).Version = 1
            Histmp = His(MNr)
            i = MNr
            FilePut(fnr, Histmp, i)
        Next MNr
        FileClose(fnr)

        fnr = FreeFile()
        FileOpen(fnr, Datei2Ex, OpenMode.Random)
        For MNr = 1 To 49
            For i = 1 To 99 'bis 99
                HisKlassetmp = HisKlasse(MNr, i)
                ' Same interleaved layout as .DR2, with classes in place of slots: channel 3,
                ' class 2 is record 52.
                Call FilePut(fnr, HisKlassetmp, (i - 1) * 49 + MNr)
            Next i
        Next MNr
        FileClose(fnr)

    End Sub
    ''' <summary>
    ''' Loads the four statistics files written by StatistikDatenSpeichern, in the order DR1, DR2,
    ''' DH1, DH2. A missing file resets the matching live array to empty records. If a .DR1 or .DH1
    ''' record lacks AnzMerk 49 and Version 1, the routine stops at once: channels before it are
    ''' already replaced, and the later files are not read.
    ''' </summary>
    Public Sub StatistikDatenEinlesen()
        Dim Datei1 As String
        Dim Datei2 As String
        Dim Datei1Ex As String
        Dim Datei2EX As String
        Dim fnr As Integer
        Dim MNr As Integer
        Dim i As Long
        Dim RKtmp As RKStat
        Dim Histmp As HisStat
        Dim RKStmptmp As RKStichprobenDaten
        Dim HisKlassetmp As Long
        Datei1 = ProjektPath + "\" + aktProjektFileName + "\Statistik.DR1"
        Datei2 = ProjektPath + "\" + aktProjektFileName + "\Statistik.DR2"
        Datei1Ex = ProjektPath + "\" + aktProjektFileName + "\Statistik.DH1"
        Datei2EX = ProjektPath + "\" + aktProjektFileName + "\Statistik.DH2"
        i = 0
        On Error Resume Next
        If My.Computer.FileSystem.FileExists(Datei1) Then
            fnr = FreeFile()
            FileOpen(fnr, Datei1, OpenMode.Random)
            For MNr = 1 To 49
                i = MNr
                FileGet(fnr, RKtmp, i)
                'Datensatz prüfen ob es notwendig ist ihn zunachst zulesen
                If RKtmp.AnzMerk <> 49 Or RKtmp.Version <> 1 Then
                    FileClose(fnr)
                    Exit Sub
                End If
                RK(MNr) = RKtmp
            Next MNr
            FileClose(fnr)
        Else
            ' ReDim without Preserve gives a new array of default records, clearing every channel.
            ReDim RK(0 To 49)
        End If
        If My.Computer.FileSystem.FileExists(Datei2) Then
            fnr = FreeFile()
            FileOpen(fnr, Datei2, OpenMode.Random)
            For MNr = 1 To 49
                For i = 1 To 25
                    ' Mirror of the write formula, so record (i - 1) * 49 + MNr returns slot i of
                    ' channel MNr.
                    Call FileGet(fnr, RKStmptmp, (i - 1) * 49 + MNr)
                    RKSTP(MNr, i) = RKStmptmp
                Next i
            Next MNr
            FileClose(fnr)
        Else
            ReDim RKSTP(0 To 49, 0 To 25)
        End If
        If My.Computer.FileSystem.FileExists(Datei1Ex) Then
            fnr = FreeFile()
            FileOpen(fnr, Datei1Ex, OpenMode.Random)
            For MNr = 1 To 49
                i = MNr
                FileGet(fnr, Histmp, i)
                If Histmp.AnzMerk <> 49 Or Histmp.Version <> 1 Then
                    FileClose(fnr)
                    Exit Sub
                End If
                His(MNr) = Histmp
            Next MNr
            FileClose(fnr)
        Else
            ReDim His(0 To 49)
        End If
        If My.Computer.FileSystem.FileExists(Datei2EX) Then
            fnr = FreeFile()
            FileOpen(fnr, Datei2EX, OpenMode.Random)
            For MNr = 1 To 49
                For i = 1 To 99 'bis 99
                    Call FileGet(fnr, HisKlassetmp, (i - 1) * 49 + MNr)
                    HisKlasse(MNr, i) = HisKlassetmp
                Next i
            Next MNr
            FileClose(fnr)
        Else
            ReDim HisKlasse(0 To 49, 0 To 99)
        End If
    End Sub
    ''' <summary>
    ''' Deletes the files holding the statistics and single values of the current project, including
    ''' the _EW.svd file in Einzelwertpath. The live arrays are not touched and still hold the old
    ''' values afterwards.
    ''' </summary>
    Public Sub Statistikloeschen()
        Dim Datei1 As String
        Dim Datei2 As String
        Dim Datei1Ex As String
        Dim Datei2Ex As String
        Datei1 = ProjektPath + "\" + aktProjektFileName + "\" + "Statistik.DR1"
        Datei2 = ProjektPath + "\" + aktProjektFileName + "\" + "Statistik.DR2"
        Datei1Ex = ProjektPath + "\" + aktProjektFileName + "\" + "Statistik.DH1"
        Datei2Ex = ProjektPath + "\" + aktProjektFileName + "\" + "Statistik.DH2"
        If My.Computer.FileSystem.FileExists(ProjektPath + "\" + aktProjektFileName + "\" + "ZWEinzel.Dat") = True Then My.Computer.FileSystem.DeleteFile(ProjektPath + "\" + aktProjektFileName + "\" + "ZWEinzel.Dat")
        If My.Computer.FileSystem.FileExists(ProjektPath + "\" + aktProjektFileName + "\" + "Statistik.DR1") = True Then My.Computer.FileSystem.DeleteFile(ProjektPath + "\" + aktProjektFileName + "\" + "Statistik.DR1")
        If My.Computer.FileSystem.FileExists(ProjektPath + "\" + aktProjektFileName + "\" + "Statistik.DR2") = True Then My.Computer.FileSystem.DeleteFile(ProjektPath + "\" + aktProjektFileName + "\" + "Statistik.DR2")
        If My.Computer.FileSystem.FileExists(ProjektPath + "\" + aktProjektFileName + "\" + "Statistik.DH1") = True Then My.Computer.FileSystem.DeleteFile(ProjektPath + "\" + aktProjektFileName + "\" + "Statistik.DH1")
        If My.Computer.FileSystem.FileExists(ProjektPath + "\" + aktProjektFileName + "\" + "Statistik.DH2") = True Then My.Computer.FileSystem.DeleteFile(ProjektPath + "\" + aktProjektFileName + "\" + "Statistik.DH2")
        If My.Computer.FileSystem.FileExists(Einzelwertpath + "\" + aktProjektFileName + "_EW.svd") = True Then My.Computer.FileSystem.DeleteFile(Einzelwertpath + "\" + aktProjektFileName + "_EW.svd")
    End Sub

    ''' <summary>
    ''' Builds the text for single value i of channel MNr from DateiEinzelwerte: channel, date,
    ''' time, the value in FStr format, order and examiner. Each label is fetched by number through
    ''' loadtext of lngDLL, and the lines are separated by blank lines.
    ''' </summary>
    Public Function AnzeigeEWDaten(ByVal i As Integer, ByVal MNr As Integer) As String
        ' Einzelwertdaten anzeigen
        Dim AnzStr As String
        ' Declared as Object, so loadtext is resolved by late binding at run time.
        Dim lngDLLStr As Object
        AnzStr = ""
        lngDLLStr = lngDLL

        AnzStr = AnzStr & lngDLLStr.loadtext(2130) & ": " & MNr & vbNewLine
        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(2121) & ": " & Format(DateiEinzelwerte(MNr, i).Datum, "Short Date") & vbNewLine
        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(2122) & ": " & Format(DateiEinzelwerte(MNr, i).Datum, "Short Time") & vbNewLine
        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(2123) & ": " & Format(DateiEinzelwerte(MNr, i).IstWert, FStr) & vbNewLine
        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(2125) & ": " & DateiEinzelwerte(MNr, i).Auftrag & vbNewLine
        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(2126) & ": " & DateiEinzelwerte(MNr, i).Pruefername & vbNewLine

        AnzeigeEWDaten = AnzStr

        lngDLLStr = Nothing
    End Function
    ''' <summary>
    ''' Text for subgroup slot i of channel MNr. The mean, the control limits and the limits in
    ''' MIni(MNr, 9) and (10) are shown with MIni(MNr, 4) added; spreads, cp and cpk are shown as
    ''' stored. MIni(MNr, 19) = 1 selects the standard-deviation lines, any other value the range
    ''' lines.
    ''' </summary>
    Public Function AnzeigeRKDaten(ByVal i As Integer, ByVal MNr As Integer) As String
        ' Einzelwertdaten anzeigen
        Dim AnzStr As String
        Dim lngDLLStr As Object
        AnzStr = ""
        lngDLLStr = lngDLL

        AnzStr = AnzStr & lngDLLStr.loadtext(1730) & ": " & MNr & vbNewLine
        AnzStr = AnzStr & Format(RKSTP(MNr, i).DatTime, "Short Date") & "  "
        AnzStr = AnzStr & Format(RKSTP(MNr, i).DatTime, "Short Time") & vbNewLine

        AnzStr = AnzStr & lngDLLStr.loadtext(1713) & ": " & Format(Val(MIni(MNr, 4)) + Val(MIni(MNr, 9)), FStr) & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1715) & ": " & Format(Val(MIni(MNr, 4)) + RK(MNr).OEGx, FStr) & vbNewLine
        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1717) & ": " & Format(Val(MIni(MNr, 4)) + RKSTP(MNr, i).xq, FStr) & vbNewLine
        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1716) & ": " & Format(Val(MIni(MNr, 4)) + RK(MNr).UEGx, FStr) & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1714) & ": " & Format(Val(MIni(MNr, 4)) + Val(MIni(MNr, 10)), FStr) & vbNewLine
        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1718) & ": " & Format(Val(MIni(MNr, 4)) + RK(MNr).xqq, FStr) & vbNewLine
        If MIni(MNr, 19) = 1 Then
            AnzStr = AnzStr & lngDLLStr.loadtext(1725) & ": " & Format(RK(MNr).sqabw, FStr) & vbNewLine
        Else
            AnzStr = AnzStr & lngDLLStr.loadtext(1726) & ": " & Format(RK(MNr).qrange, FStr) & vbNewLine
        End If
        AnzStr = AnzStr & lngDLLStr.loadtext(1720) & ": " & Format(RK(MNr).cp, FStr) & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1721) & ": " & Format(RK(MNr).cpk, FStr) & vbNewLine
        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1731) & ": " & Format(Val(MIni(MNr, 13)), FStr) & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1732) & ": " & Format(RK(MNr).OEGSR, FStr) & vbNewLine
        If MIni(MNr, 19) = 1 Then
            AnzStr = AnzStr & lngDLLStr.loadtext(1727) & ": " & Format(RKSTP(MNr, i).sabw, FStr) & vbNewLine
        Else
            AnzStr = AnzStr & lngDLLStr.loadtext(1728) & ": " & Format(RKSTP(MNr, i).range, FStr) & vbNewLine
        End If
        AnzeigeRKDaten = AnzStr

        lngDLLStr = Nothing
    End Function
    ''' <summary>
    ''' With NGesamt = 0 the shares show 0. MIni(MNr, 2) = 2 hides the rework and detail lines.
    ''' </summary>
    Public Function AnzeigeHisDaten(ByVal i As Integer, ByVal MNr As Integer) As String
        ' Einzelwertdaten anzeigen
        Dim AnzStr As String
        Dim d1 As Single
        Dim lngDLLStr As Object
        AnzStr = ""
        lngDLLStr = lngDLL

        ' The first share line always reads 100% for the total. The detail values after the
        ' counters are shifted by MIni(MNr, 4), and the nominal line shows MIni(MNr, 4) itself,
        ' while s, cm and cmk are shown as stored.
        AnzStr = AnzStr & lngDLLStr.loadtext(1840) & ": " & MNr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1811) & ": " & vbTab
        AnzStr = AnzStr & Format(His(MNr).AnfDatTime, "Short Date") & "  "
        AnzStr = AnzStr & Format(His(MNr).AnfDatTime, "Short Time") & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1812) & ": " & vbTab
        AnzStr = AnzStr & Format(His(MNr).EndDatTime, "Short Date") & "  "
        AnzStr = AnzStr & Format(His(MNr).EndDatTime, "Short Time") & vbNewLine

        AnzStr = AnzStr & Format(1, "0.00%") & vbTab & " " & lngDLLStr.loadtext(1813) & "  " & His(MNr).NGesamt
        AnzStr = AnzStr & vbNewLine
        If His(MNr).NGesamt <> 0 Then d1 = His(MNr).Gut / His(MNr).NGesamt Else d1 = 0
        AnzStr = AnzStr & FuehrendeLeerzeichenProzent(d1 * 100)
        AnzStr = AnzStr & Format(d1, "0.00%") & vbTab & " " & lngDLLStr.loadtext(1814) & "  " & His(MNr).Gut
        AnzStr = AnzStr & vbNewLine
        If His(MNr).NGesamt <> 0 Then d1 = His(MNr).Ausschuss / His(MNr).NGesamt Else d1 = 0
        AnzStr = AnzStr & FuehrendeLeerzeichenProzent(d1 * 100)
        AnzStr = AnzStr & Format(d1, "0.00%") & vbTab & " " & lngDLLStr.loadtext(1815) & "  " & His(MNr).Ausschuss
        AnzStr = AnzStr & vbNewLine
        If MIni(MNr, 2) <> 2 Then
            If His(MNr).NGesamt <> 0 Then d1 = His(MNr).Nacharbeit / His(MNr).NGesamt Else d1 = 0
            AnzStr = AnzStr & FuehrendeLeerzeichenProzent(d1 * 100)
            AnzStr = AnzStr & Format(d1, "0.00%") & vbTab & " " & lngDLLStr.loadtext(1816) & "  " & His(MNr).Nacharbeit
            AnzStr = AnzStr & vbNewLine
            AnzStr = AnzStr & vbTab & "< " & lngDLLStr.loadtext(1817) & " " & His(MNr).unterUT
            AnzStr = AnzStr & vbNewLine
            AnzStr = AnzStr & vbTab & "> " & lngDLLStr.loadtext(1822) & " " & His(MNr).ueberOT
            AnzStr = AnzStr & vbNewLine
            d1 = Val(MIni(MNr, 4))
            AnzStr = AnzStr & vbTab & lngDLLStr.loadtext(1818) & " " & Format(d1 + His(MNr).xqminus3s, FStr)
            AnzStr = AnzStr & vbNewLine
            AnzStr = AnzStr & vbTab & lngDLLStr.loadtext(1819) & " " & Format(d1, FStr)
            AnzStr = AnzStr & vbNewLine
            AnzStr = AnzStr & vbTab & lngDLLStr.loadtext(1823) & " " & Format(d1 + His(MNr).max, FStr)
            AnzStr = AnzStr & vbNewLine
            AnzStr = AnzStr & vbTab & lngDLLStr.loadtext(1820) & " " & Format(d1 + His(MNr).Mittelwert, FStr)
            AnzStr = AnzStr & vbNewLine
            AnzStr = AnzStr & vbTab & lngDLLStr.loadtext(1824) & " " & Format(d1 + His(MNr).min, FStr)
            AnzStr = AnzStr & vbNewLine
            AnzStr = AnzStr & vbTab & lngDLLStr.loadtext(1821) & " " & Format(d1 + His(MNr).xqplus3s, FStr)
            AnzStr = AnzStr & vbNewLine
            AnzStr = AnzStr & vbTab & lngDLLStr.loadtext(1827) & " " & Format(His(MNr).sqabw, FStr)
            AnzStr = AnzStr & vbNewLine
            AnzStr = AnzStr & vbTab & lngDLLStr.loadtext(1825) & " " & Format(His(MNr).cm, FStr)
            AnzStr = AnzStr & vbNewLine
            AnzStr = AnzStr & vbTab & lngDLLStr.loadtext(1826) & " " & Format(His(MNr).cmk, FStr)
            AnzStr = AnzStr & vbNewLine

        End If

        AnzeigeHisDaten = AnzStr

        lngDLLStr = Nothing
    End Function
    ''' <summary>
    ''' The header is chosen by status 1 to 3; any other value adds none. The first block compares
    ''' GsTeilGUT, set by MkGesamtStatistik, with this channel's total, so it reflects the last
    ''' MkGesamtStatistik run. The second block lists the channel's own good, scrap and rework
    ''' shares.
    ''' </summary>
    Public Function AnzeigeGesStatDaten(ByVal i As Integer, ByVal MNr As Integer, ByVal status As Integer) As String
        ' Einzelwertdaten anzeigen
        Dim AnzStr As String
        Dim d1 As Single
        Dim lngDLLStr As Object
        AnzStr = ""
        lngDLLStr = lngDLL

        Select Case status
            Case 1 : AnzStr = AnzStr & lngDLLStr.loadtext(1930) & vbNewLine
            Case 2 : AnzStr = AnzStr & lngDLLStr.loadtext(1931) & vbNewLine
            Case 3 : AnzStr = AnzStr & lngDLLStr.loadtext(1932) & vbNewLine
        End Select

        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1811) & ": " & vbTab
        AnzStr = AnzStr & Format(His(MNr).AnfDatTime, "Short Date") & "  "
        AnzStr = AnzStr & Format(His(MNr).AnfDatTime, "Short Time") & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1812) & ": " & vbTab
        AnzStr = AnzStr & Format(His(MNr).EndDatTime, "Short Date") & "  "
        AnzStr = AnzStr & Format(His(MNr).EndDatTime, "Short Time") & vbNewLine

        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1940) & vbTab
        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & Format(1, "0.00%") & vbTab & " " & lngDLLStr.loadtext(1913) & "  " & His(MNr).NGesamt
        AnzStr = AnzStr & vbNewLine
        If His(MNr).NGesamt <> 0 Then d1 = GsTeilGUT / His(MNr).NGesamt Else d1 = 0
        AnzStr = AnzStr & FuehrendeLeerzeichenProzent(d1 * 100)
        AnzStr = AnzStr & Format(d1, "0.00%") & vbTab & " " & lngDLLStr.loadtext(1915) & "  " & GsTeilGUT
        AnzStr = AnzStr & vbNewLine
        ' NGesamt minus GsTeilGUT: 100 parts with a lowest good count of 95 give 5, shown as
        ' 5.00%.
        If His(MNr).NGesamt <> 0 Then d1 = (His(MNr).NGesamt - GsTeilGUT) / His(MNr).NGesamt Else d1 = 0
        AnzStr = AnzStr & FuehrendeLeerzeichenProzent(d1 * 100)
        AnzStr = AnzStr & Format(d1, "0.00%") & vbTab & " " & lngDLLStr.loadtext(1941) & "  " & His(MNr).NGesamt - GsTeilGUT
        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & vbNewLine
        AnzStr = AnzStr & lngDLLStr.loadtext(1942) & MNr & vbTab
        AnzStr = AnzStr & vbNewLine
        If His(MNr).NGesamt <> 0 Then d1 = His(MNr).Gut / His(MNr).NGesamt Else d1 = 0
        AnzStr = AnzStr & FuehrendeLeerzeichenProzent(d1 * 100)
        AnzStr = AnzStr & Format(d1, "0.00%") & vbTab & " " & lngDLLStr.loadtext(1915) & "  " & His(MNr).Gut
        AnzStr = AnzStr & vbNewLine
        If His(MNr).NGesamt <> 0 Then d1 = His(MNr).Ausschuss / His(MNr).NGesamt Else d1 = 0
        AnzStr = AnzStr & FuehrendeLeerzeichenProzent(d1 * 100)
        AnzStr = AnzStr & Format(d1, "0.00%") & vbTab & " " & lngDLLStr.loadtext(1916) & "  " & His(MNr).Ausschuss
        AnzStr = AnzStr & vbNewLine
        If His(MNr).NGesamt <> 0 Then d1 = His(MNr).Nacharbeit / His(MNr).NGesamt Else d1 = 0
        AnzStr = AnzStr & FuehrendeLeerzeichenProzent(d1 * 100)
        AnzStr = AnzStr & Format(d1, "0.00%") & vbTab & " " & lngDLLStr.loadtext(1917) & "  " & His(MNr).Nacharbeit
        AnzStr = AnzStr & vbNewLine
        AnzeigeGesStatDaten = AnzStr

        lngDLLStr = Nothing
    End Function



    ''' <summary>
    ''' Works out cross-channel figures for channels 1 to AllgAnzMerk. It proceeds only when all
    ''' those channels share one NGesamt and channel 1 has at least one value. It then stores the
    ''' fewest good and the most scrap and rework in the GsTeil fields, and fills the GS tables with
    ''' each position's count, share and rank.
    ''' </summary>
    Public Function MkGesamtStatistik() As Boolean
        Dim i As Integer
        Dim k As Integer
        Dim N As Integer
        Dim PZ As Single
        ' Die Statistik umspeichern für den Gesamtkanal
        ' zuerst nach I- Kanal werte zuordnen
        Dim Wert As Integer

        MkGesamtStatistik = False
        For i = 1 To AllgAnzMerk
            ' If channel 1 is empty, the GS arrays are recreated empty; any other mismatch leaves
            ' the GS arrays and GsTeil fields from the previous run.
            If His(1).NGesamt <> His(i).NGesamt Or His(1).NGesamt < 1 Then
                MkGesamtStatistik = False
                If His(1).NGesamt < 1 Then
                    ReDim GSGut(4, AllgAnzMerk)
                    ReDim GSAus(4, AllgAnzMerk)
                    ReDim GSNach(4, AllgAnzMerk)
                    ReDim GSBalken(4, AllgAnzMerk)
                End If
                Exit Function
            End If
        Next i
        ' Preserve keeps earlier contents when the channel count changes; ReDim Preserve may only
        ' change the last dimension, which is the one sized by AllgAnzMerk.
        ReDim Preserve GSGut(4, AllgAnzMerk)
        ReDim Preserve GSAus(4, AllgAnzMerk)
        ReDim Preserve GSNach(4, AllgAnzMerk)
        ReDim Preserve GSBalken(4, AllgAnzMerk)
        'einmal eine überschneidende schnittmenge berechnen und ein Z wert zuordnen
        'Min Gutzahl über alle kanÃ¤le(0...100%) ->%zahl kann unterschiedlich sein
        'für jede %zahl die unterschiedliche anzahl der Kanäle (13%=5 ; 23%=12 kanäle; 24%=13 kanäle(schnittmenge3) Die 3 steht für z=3
        GsTeilGUT = His(1).Gut
        GsTeilAusschuss = His(1).Ausschuss
        GsTeilNacharbeit = His(1).Nacharbeit
        For i = 1 To AllgAnzMerk
            ' Example: Gut counts of 95, 98 and 97 over three channels give GsTeilGUT 95.
            If His(i).Gut < GsTeilGUT Then GsTeilGUT = His(i).Gut
            If His(i).Ausschuss > GsTeilAusschuss Then GsTeilAusschuss = His(i).Ausschuss
            If His(i).Nacharbeit > GsTeilNacharbeit Then GsTeilNacharbeit = His(i).Nacharbeit
        Next i
        'jetzt zweimal nach in/kälten(messkanälen sortieren)
        'Messkanalsotierung
        For i = 1 To AllgAnzMerk
            ' Position i shows channel MIni(i, 1), with counts taken from His of that channel. The
            ' share is stored in tenths of a percent, rounded into the Long array and capped at
            ' 1000: 47 good of 50 gives 94% and 940.
            k = MIni(i, 1)
            'Sozialkanal Sortierung
            GSGut(1, i) = MIni(i, 1)
            GSGut(2, i) = His(k).Gut
            PZ = (100 * His(k).Gut) / His(k).NGesamt
            If PZ >= 100 Then
                GSGut(3, i) = 1000
            Else
                GSGut(3, i) = PZ * 10
            End If

            GSAus(1, i) = MIni(i, 1)
            GSAus(2, i) = His(k).Ausschuss
            PZ = (100 * His(k).Ausschuss) / His(k).NGesamt
            If PZ >= 100 Then
                GSAus(3, i) = 1000
            Else
                GSAus(3, i) = PZ * 10
            End If

            GSNach(1, i) = MIni(i, 1)
            GSNach(2, i) = His(k).Nacharbeit
            PZ = (100 * His(k).Nacharbeit) / His(k).NGesamt
            If PZ >= 100 Then
                GSNach(3, i) = 1000
            Else
                GSNach(3, i) = PZ * 10
            End If
        Next i
        For N = 1 To AllgAnzMerk
            ' Ranks are cleared first, so a position whose stored share is 0 keeps rank 0.
            GSGut(4, N) = 0
            GSAus(4, N) = 0
            GSNach(4, N) = 0
        Next N
        'Rangsortierung die Anzahl kann in den rängen gleich sein
        'Für jeden Rang kann auch die größe unterschiedlich sein
        'Ränge müssen oberhalb der bekannten Wertschwelle liegen
        Wert = 1
        ' Ranking pass: shares are scanned from 1000 down to 1, and matching positions are
        ' numbered 1, 2, 3 in that order, with equal shares getting consecutive ranks by position.
        ' Shares 940, 1000, 940 give ranks 2, 1, 3 and ZGut 3.
        For k = 1000 To 1 Step -1

            For N = 1 To AllgAnzMerk

                If GSGut(3, N) = k Then
                    GSGut(4, N) = Wert
                    ZGut = Wert
                    Wert = Wert + 1
                End If
            Next N
        Next k
        Wert = 1
        ' Same ranking for the scrap shares, with the result in row 4 of GSAus and in ZAus.
        For k = 1000 To 1 Step -1

            For N = 1 To AllgAnzMerk

                If GSAus(3, N) = k Then
                    GSAus(4, N) = Wert
                    ZAus = Wert
                    Wert = Wert + 1
                End If
            Next N
        Next k
        Wert = 1
        ' Same ranking for the rework shares, with the result in row 4 of GSNach and in ZNach.
        For k = 1000 To 1 Step -1

            For N = 1 To AllgAnzMerk

                If GSNach(3, N) = k Then
                    GSNach(4, N) = Wert
                    ZNach = Wert
                    Wert = Wert + 1
                End If
            Next N
        Next k

    End Function
End Module
