' Appends the measurements of the current run to a data file under AllgPfadDatenablage named after
' the project, in the one format the global flags select. Messdatenablage picks a writer. The text
' and CSV writers add a label header only when the file is new. The K-field writer first calls
' SchreibeMesswerteQsStatDFQ so that the characteristic description exists before any value lines
' are appended. Every writer reads the shared buffer TempEinzelwerte part by part or
' characteristic by characteristic, as AllgMerkWechsel or AllgMerkNichtWechsel decides, and all of
' them use file number 1, so no two may hold it open at once.
Option Strict Off
Option Explicit On

Module Module_Datenablage

    ''' <summary>
    ''' The flags are tested in order and the first one set wins; if none is set, nothing is
    ''' written. DFD and DFQ share one writer, which picks its file extensions from the same flags.
    ''' </summary>
    Public Sub Messdatenablage()
        If AllgKeineDatenablage Then
            Exit Sub
        ElseIf AllgTXTDatenablage Then
            SchreibeMesswerteASCII()
        ElseIf AllgCSVDatenablage Then
            SchreibeMesswerteCSV()
        ElseIf AllgDFDDatenablage Then
            SchreibeMesswerteQsStatDFX()
        ElseIf AllgDFQDatenablage Then
            SchreibeMesswerteQsStatDFX()
        End If
    End Sub
    ''' <summary>
    ''' Writes one tab-separated line per part: for each characteristic its date, time and value,
    ''' then LastAuftrag and LastPruefername.
    ''' </summary>
    Public Sub SchreibeMesswerteASCII()

        Dim MerkmalLabels, dateiname As String
        Dim kopftext, datum, zeit, nummer, inspektor, werte As String
        Dim STPbreak As Integer
        Dim MBreak As Integer
        ' Starts at 0 because Integer locals are zero-initialised; the part-by-part block never
        ' resets it, so the index runs on from row to row.
        Dim LastMessungsNummer As Integer

        dateiname = AllgPfadDatenablage & "\" & aktProjektFileName & ".txt"

        '============================== allgemeine MerkmalLabels ===============================
        Dim MenueLabels As Object
        MenueLabels = lngDLL
        ' Texts 3000 to 3005 of the language object supply the header words; the object is late
        ' bound, which relies on Option Strict Off.
        merkmalLabels = MenueLabels.loadtext(3000) ' speichern unter
        datum = MenueLabels.loadtext(3001) ' Datum
        zeit = MenueLabels.loadtext(3002) ' Zeit
        nummer = MenueLabels.loadtext(3003) ' Nummer
        inspektor = MenueLabels.loadtext(3004) ' Inspektor
        werte = MenueLabels.loadtext(3005) ' Werte
        MenueLabels = Nothing

        ' The header is written only when the file is new, so later runs append rows under the
        ' first header even if AllgAnzMerk has changed since.
        If Not My.Computer.FileSystem.FileExists(dateiname) Then
            kopftext = merkmalLabels & " : " & aktProjektFileName & vbNewLine & vbNewLine

            ' One date, time and numbered column group per characteristic, e.g. with 2
            ' characteristics: date, time, number1, date, time, number2.
            For STPbreak = 1 To AllgAnzMerk
                kopftext = kopftext & datum & vbTab & zeit & vbTab & nummer _
                    & STPbreak & vbTab
            Next

            kopftext = kopftext & inspektor & vbTab & werte & vbNewLine

            ' Print adds no line end of its own, which is why every text block carries vbNewLine
            ' itself.
            FileOpen(1, dateiname, OpenMode.Append)
                Print(1, kopftext)
            FileClose(1)
        End If

        ' Opened again here because the header block closes the file whenever it ran.
        FileOpen(1, dateiname, OpenMode.Append)
        ' Here TempEinzelwerte holds each part's characteristics next to each other, so the index
        ' just counts up: with 2 parts and 3 characteristics, row 1 reads entries 0,1,2 and row 2
        ' reads 3,4,5. The buffer needs AllgAnzSTP*AllgAnzMerk entries.
        If AllgMerkWechsel Then
            For STPbreak = 1 To AllgAnzSTP
                kopftext = ""
                For MBreak = 1 To AllgAnzMerk
                    ' Short Date and Short Time follow the current culture, and FStr sets the
                    ' number format of the value.
                    kopftext = kopftext & Format(TempEinzelwerte(LastMessungsNummer).Datum, "Short Date") & vbTab & Format(TempEinzelwerte(LastMessungsNummer).Datum, "Short Time") _
                    & vbTab & Format(TempEinzelwerte(LastMessungsNummer).IstWert, FStr) & vbTab
                    LastMessungsNummer = LastMessungsNummer + 1
                Next
                kopftext = kopftext & LastAuftrag & vbTab
                kopftext = kopftext & LastPruefername & vbTab
                kopftext = kopftext & vbNewLine

                Print(1, kopftext)
            Next
        End If
        ' Here the buffer holds each characteristic's parts next to each other, so row k starts at
        ' k-1 and steps by AllgAnzSTP: with 2 parts and 3 characteristics, row 1 reads 0,2,4 and
        ' row 2 reads 1,3,5.
        If AllgMerkNichtWechsel Then
            For STPbreak = 1 To AllgAnzSTP
                kopftext = ""
                LastMessungsNummer = (STPbreak - 1)
                For MBreak = 1 To AllgAnzMerk
                    kopftext = kopftext & Format(TempEinzelwerte(LastMessungsNummer).Datum, "Short Date") & vbTab & Format(TempEinzelwerte(LastMessungsNummer).Datum, "Short Time") _
                    & vbTab & Format(TempEinzelwerte(LastMessungsNummer).IstWert, FStr) & vbTab
                    LastMessungsNummer = LastMessungsNummer + AllgAnzSTP
                Next
                kopftext = kopftext & LastAuftrag & vbTab
                kopftext = kopftext & LastPruefername & vbTab
                kopftext = kopftext & vbNewLine

                Print(1, kopftext)
            Next
        End If
        FileClose(1)

    End Sub
    ''' <summary>
    ''' Same layout as the text writer, but fields are separated by the list separator and the title
    ''' is followed by no blank line, so a spreadsheet can split the file into columns.
    ''' </summary>
    Public Sub SchreibeMesswerteCSV()

        Dim MerkmalLabels, dateiname As String
        Dim kopftext, datum, zeit, nummer, inspektor, werte As String
        Dim STPbreak As Integer
        Dim MBreak As Integer
        Dim LastMessungsNummer As Integer
        kopftext = ""
        dateiname = AllgPfadDatenablage & "\" & aktProjektFileName & ".csv"

        '============================== allgemeine MerkmalLabels ===============================
        Dim MenueLabels As Object
        MenueLabels = lngDLL
        merkmalLabels = MenueLabels.loadtext(3000) ' speichern unter
        datum = MenueLabels.loadtext(3001) ' Datum
        zeit = MenueLabels.loadtext(3002) ' Zeit
        nummer = MenueLabels.loadtext(3003) ' Nummer
        inspektor = MenueLabels.loadtext(3004) ' Inspektor
        werte = MenueLabels.loadtext(3005) ' Werte
        MenueLabels = Nothing

        ' The separator is kept in the shared CSVSeparator; every field, the last of each row
        ' included, is followed by it.
        CSVSeparator = GetListSeparator()

        If Not My.Computer.FileSystem.FileExists(dateiname) Then
            kopftext = merkmalLabels & " : " & aktProjektFileName & vbNewLine

            For STPbreak = 1 To AllgAnzMerk
                kopftext = kopftext & datum & CSVSeparator & zeit & CSVSeparator _
                    & nummer & STPbreak & CSVSeparator
            Next

            kopftext = kopftext & inspektor & CSVSeparator & werte & vbNewLine

            FileOpen(1, dateiname, OpenMode.Append)
                Print(1, kopftext)
            FileClose(1)
        End If

        FileOpen(1, dateiname, OpenMode.Append)
        ' Same part-by-part walk as in the text writer; each row yields AllgAnzMerk groups of
        ' three fields to match the header.
        If AllgMerkWechsel Then
            For STPbreak = 1 To AllgAnzSTP
                kopftext = ""
                For MBreak = 1 To AllgAnzMerk
                    kopftext = kopftext & Format(TempEinzelwerte(LastMessungsNummer).Datum, "Short Date") & CSVSeparator & Format(TempEinzelwerte(LastMessungsNummer).Datum, "Short Time") _
                    & CSVSeparator & Format(TempEinzelwerte(LastMessungsNummer).IstWert, FStr) & CSVSeparator
                    LastMessungsNummer = LastMessungsNummer + 1
                Next
                kopftext = kopftext & LastAuftrag & CSVSeparator
                kopftext = kopftext & LastPruefername & CSVSeparator
                kopftext = kopftext & vbNewLine

                Print(1, kopftext)
            Next
        End If
        ' Characteristic-by-characteristic walk: each row starts at its part index and steps by
        ' the number of parts.
        If AllgMerkNichtWechsel Then
            For STPbreak = 1 To AllgAnzSTP
                kopftext = ""
                LastMessungsNummer = (STPbreak - 1)
                For MBreak = 1 To AllgAnzMerk
                    kopftext = kopftext & Format(TempEinzelwerte(LastMessungsNummer).Datum, "Short Date") & CSVSeparator & Format(TempEinzelwerte(LastMessungsNummer).Datum, "Short Time") _
                    & CSVSeparator & Format(TempEinzelwerte(LastMessungsNummer).IstWert, FStr) & CSVSeparator
                    LastMessungsNummer = LastMessungsNummer + AllgAnzSTP
                Next
                kopftext = kopftext & LastAuftrag & CSVSeparator
                kopftext = kopftext & LastPruefername & CSVSeparator
                kopftext = kopftext & vbNewLine

                Print(1, kopftext)
            Next
        End If
        FileClose(1)

    End Sub

    ''' <summary>
    ''' Appends a block of K-field lines for each measured value, with the characteristic number
    ''' after the slash and the value after a space. The description file is written first by
    ''' SchreibeMesswerteQsStatDFQ, which closes file number 1 again before this routine opens it.
    ''' </summary>
    Public Sub SchreibeMesswerteQsStatDFX()


        Dim textzeile, dateiname As String
        Dim obj As Object
        Dim LabelCaption As String
        Dim AktiverSTPStr As String
        Dim AktStprn As Integer
        Dim AktuellerIstPNr As Integer
        Dim AktSTPnr As Integer
        dateiname = ""
        LabelCaption = Chr(20)
        AktiverSTPStr = Chr(15)
        ' Must run before the FileOpen below because both routines use file number 1. In DFQ mode
        ' both write to the same .dfq file, so the description precedes the values; in DFD mode
        ' the description goes to .dfx and the values to .dfd.
        SchreibeMesswerteQsStatDFQ()
        obj = CreateObject("Scripting.FileSystemObject")
        ' If neither flag is set the name stays empty and FileOpen fails into Fehler;
        ' Messdatenablage calls this only with one of them set.
        If AllgDFDDatenablage Then
            dateiname = AllgPfadDatenablage & "\" & aktProjektFileName & ".dfd"
        ElseIf AllgDFQDatenablage Then
            dateiname = AllgPfadDatenablage & "\" & aktProjektFileName & ".dfq"
        End If
        ' Errors from here on close the file and are passed on to the caller.
        On Error GoTo Fehler


        FileOpen(1, dateiname, OpenMode.Append)
        If AllgMerkWechsel Then
            For AktSTPnr = 1 To AllgAnzSTP
                For AktStprn = 1 To AllgAnzMerk

                    ' Attributive values are written as 1 for OK and 0 for not OK in place of a
                    ' measured value.
                    If TempEinzelwerte(AktuellerIstPNr).attributiv Then
                        If TempEinzelwerte(AktuellerIstPNr).AttributOK Then
                            textzeile = "K0001/" & AktStprn & " 1" & vbNewLine
                            Print(1, textzeile)
                        Else
                            textzeile = "K0001/" & AktStprn & " 0" & vbNewLine
                            Print(1, textzeile)
                        End If
                    Else
                        textzeile = "K0001/" & AktStprn & " " & Format(TempEinzelwerte(AktuellerIstPNr).IstWert, Fstr) & vbNewLine
                        Print(1, textzeile)
                    End If
                    ' Each value is followed by K0002 with 0, the date and time joined by a slash,
                    ' LastPruefername and LastAuftrag.
                    textzeile = "K0002/" & AktStprn & " 0" & vbNewLine
                    Print(1, textzeile)
                    textzeile = "K0004/" & AktStprn & " " & Format(TempEinzelwerte(AktuellerIstPNr).Datum, "Short Date") & "/" & Format(TempEinzelwerte(AktuellerIstPNr).Datum, "Short Time") & vbNewLine
                    Print(1, textzeile)
                    textzeile = "K0008/" & AktStprn & " " & LastPruefername & vbNewLine
                    Print(1, textzeile)
                    textzeile = "K0053/" & AktStprn & " " & LastAuftrag & vbNewLine
                    Print(1, textzeile)
                    ' Counts straight up across parts and characteristics, the same part-by-part
                    ' layout the text writer reads.
                    AktuellerIstPNr = AktuellerIstPNr + 1
                Next
            Next
        End If

        If AllgMerkNichtWechsel Then
            For AktSTPnr = 1 To AllgAnzSTP
                ' Restarts at this part's index and steps by AllgAnzSTP below, reading the
                ' characteristic-by-characteristic layout.
                AktuellerIstPNr = AktSTPnr - 1
                For AktStprn = 1 To AllgAnzMerk
                    If TempEinzelwerte(AktuellerIstPNr).attributiv Then
                        If TempEinzelwerte(AktuellerIstPNr).AttributOK Then
                            textzeile = "K0001/" & AktStprn & " 1" & vbNewLine
                            Print(1, textzeile)
                        Else
                            textzeile = "K0001/" & AktStprn & " 0" & vbNewLine
                            Print(1, textzeile)
                        End If
                    Else
                        textzeile = "K0001/" & AktStprn & " " & Format(TempEinzelwerte(AktuellerIstPNr).IstWert, FStr) & vbNewLine
                        Print(1, textzeile)
                    End If
                    textzeile = "K0002/" & AktStprn & " 0" & vbNewLine
                    Print(1, textzeile)
                    textzeile = "K0004/" & AktStprn & " " & Format(TempEinzelwerte(AktuellerIstPNr).Datum, "Short Date") & "/" & Format(TempEinzelwerte(AktuellerIstPNr).Datum, "Short Time") & vbNewLine
                    Print(1, textzeile)
                    textzeile = "K0008/" & AktStprn & " " & LastPruefername & vbNewLine
                    Print(1, textzeile)
                    textzeile = "K0053/" & AktStprn & " " & LastAuftrag & vbNewLine
                    Print(1, textzeile)

                    AktuellerIstPNr = AktuellerIstPNr + AllgAnzSTP
                Next
            Next
        End If

        FileClose(1)
        Exit Sub

' The exception is taken from Err before FileClose, so the original error is the one rethrown, and
' file number 1 is freed for the next write.
Fehler:
        Dim Ausnahme As Exception = Err.GetException()
        FileClose(1)
        Throw Ausnahme

    End Sub

    ''' <summary>
    ''' Writes the description part of the K-field file once: header keys from the ASD_ globals and
    ''' the application's product name and version, then a key block per characteristic from MIni.
    ''' If the file already exists, nothing is opened or written.
    ''' </summary>
    Public Sub SchreibeMesswerteQsStatDFQ()


        Dim textzeile, dateiname As String
        Dim obj As Object
        Dim AkuelleMNr As Integer
        Dim myfloat As Single
        dateiname = ""

        obj = CreateObject("Scripting.FileSystemObject")
        If AllgDFDDatenablage Then
            dateiname = AllgPfadDatenablage & "\" & aktProjektFileName & ".dfx"
        ElseIf AllgDFQDatenablage Then
            dateiname = AllgPfadDatenablage & "\" & aktProjektFileName & ".dfq"
        End If

        ' Every runtime error from here on, including a failed FileOpen, closes the file and is
        ' passed on to the caller.
        On Error GoTo Fehler


        ' Existence is checked through the COM FileSystemObject; only a new file gets a
        ' description, so settings changed later never reach an existing file.
        If Not obj.FileExists(dateiname) Then
            FileOpen(1, dateiname, OpenMode.Append)

            ' K0100 carries the characteristic count, and the value lines appended later are
            ' numbered from 1 up to it.
            textzeile = "K0100 " & AllgAnzMerk & vbNewLine
            Print(1, textzeile)
            textzeile = "K1001 " & ASD_TeilNr & vbNewLine
            Print(1, textzeile)
            textzeile = "K1002 " & ASD_TeilBez & vbNewLine
            Print(1, textzeile)
            textzeile = "K1003 " & ASD_TeilKBez & vbNewLine
            Print(1, textzeile)
            textzeile = "K1041 " & ASD_ZNr & vbNewLine
            Print(1, textzeile)
            textzeile = "K1043 " & ASD_ZIndex & vbNewLine
            Print(1, textzeile)
            textzeile = "K1062 " & ASD_KuBez & vbNewLine
            Print(1, textzeile)
            textzeile = "K1081 " & ASD_MaNr & vbNewLine
            Print(1, textzeile)
            textzeile = "K1082 " & ASD_MaBez & vbNewLine
            Print(1, textzeile)
            textzeile = "K1085 " & ASD_MaOrt & vbNewLine
            Print(1, textzeile)
            textzeile = "K1086 " & ASD_AGang & vbNewLine
            Print(1, textzeile)
            textzeile = "K1114 " & ASD_Vorr & vbNewLine
            Print(1, textzeile)
            textzeile = "K1202 " & ASD_PeBez & vbNewLine
            Print(1, textzeile)
            textzeile = "K1203 " & ASD_PgBez & vbNewLine
            Print(1, textzeile)
            textzeile = "K1222 " & ASD_PName & vbNewLine
            Print(1, textzeile)
            textzeile = "K1231 " & My.Application.Info.ProductName & vbNewLine
            Print(1, textzeile)
            textzeile = "K1232 " & My.Application.Info.Version.ToString & vbNewLine
            Print(1, textzeile)
            textzeile = "K2004/0 0 " & vbNewLine
            Print(1, textzeile)
            textzeile = "K2022/0 " & AllgAnzNachkomma & vbNewLine
            Print(1, textzeile)
            ' MIni is indexed by characteristic number from 1 and by column.
            For AkuelleMNr = 1 To AllgAnzMerk
                textzeile = "K2001/" & AkuelleMNr & " " & AkuelleMNr & vbNewLine
                Print(1, textzeile)
                textzeile = "K2002/" & AkuelleMNr & " " & MIni(AkuelleMNr, 3) & vbNewLine
                Print(1, textzeile)
                ' Characteristics whose column 2 equals 2 get K2004 with 1 and columns 24 and 25
                ' joined by a slash, instead of the numeric keys below.
                If MIni(AkuelleMNr, 2) = 2 Then
                    textzeile = "K2004/" & AkuelleMNr & " 1" & vbNewLine
                    Print(1, textzeile)
                    textzeile = "K2900/" & AkuelleMNr & " " & MIni(AkuelleMNr, 24) & "/" & MIni(AkuelleMNr, 25) & vbNewLine
                    Print(1, textzeile)
                Else
                    ' Val reads the leading number in invariant format, so a comma decimal such as
                    ' "0,5" gives 0.
                    textzeile = "K2101/" & AkuelleMNr & " " & Val(MIni(AkuelleMNr, 4)) & vbNewLine
                    Print(1, textzeile)
                    ' K2110 and K2111 are column 4 plus columns 8 and 7, e.g. "10" and "0.5" give
                    ' 10.5 before formatting with Fstr; K2112 and K2113 repeat the bare columns.
                    ' The sum is held in a Single, so values beyond about seven significant digits
                    ' are rounded.
                    myfloat = Val(MIni(AkuelleMNr, 4)) + Val(MIni(AkuelleMNr, 8))
                    textzeile = "K2110/" & AkuelleMNr & " " & Format(myfloat, Fstr) & vbNewLine
                    Print(1, textzeile)

                    myfloat = Val(MIni(AkuelleMNr, 4)) + Val(MIni(AkuelleMNr, 7))
                    textzeile = "K2111/" & AkuelleMNr & " " & Format(myfloat, Fstr) & vbNewLine
                    Print(1, textzeile)
                    myfloat = Val(MIni(AkuelleMNr, 8))
                    textzeile = "K2112/" & AkuelleMNr & " " & Format(myfloat, Fstr) & vbNewLine
                    Print(1, textzeile)
                    myfloat = Val(MIni(AkuelleMNr, 7))
                    textzeile = "K2113/" & AkuelleMNr & " " & Format(myfloat, Fstr) & vbNewLine
                    Print(1, textzeile)

                    textzeile = "K2142/" & AkuelleMNr & " " & Einheit(MIni(AkuelleMNr, 5)) & vbNewLine
                    Print(1, textzeile)
                    ' K8012 to K8015 follow the same pattern, adding columns 10, 9, 12 and 11 to
                    ' column 4.
                    myfloat = Val(MIni(AkuelleMNr, 4)) + Val(MIni(AkuelleMNr, 10))
                    textzeile = "K8012/" & AkuelleMNr & " " & Format(myfloat, Fstr) & vbNewLine
                    Print(1, textzeile)

                    myfloat = Val(MIni(AkuelleMNr, 4)) + Val(MIni(AkuelleMNr, 9))
                    textzeile = "K8013/" & AkuelleMNr & " " & Format(myfloat, Fstr) & vbNewLine
                    Print(1, textzeile)
                    myfloat = Val(MIni(AkuelleMNr, 4)) + Val(MIni(AkuelleMNr, 12))
                    textzeile = "K8014/" & AkuelleMNr & " " & Format(myfloat, Fstr) & vbNewLine
                    Print(1, textzeile)
                    myfloat = Val(MIni(AkuelleMNr, 4)) + Val(MIni(AkuelleMNr, 11))
                    textzeile = "K8015/" & AkuelleMNr & " " & Format(myfloat, Fstr) & vbNewLine
                    Print(1, textzeile)


                    ' Column 13 is written once with a leading minus sign and once as it is; K8500
                    ' takes the number of parts per run.
                    textzeile = "K8112/" & AkuelleMNr & " -" & MIni(AkuelleMNr, 13) & vbNewLine
                    Print(1, textzeile)
                    textzeile = "K8113/" & AkuelleMNr & " " & MIni(AkuelleMNr, 13) & vbNewLine
                    Print(1, textzeile)
                    textzeile = "K8500/" & AkuelleMNr & " " & AllgAnzSTP & vbNewLine
                    Print(1, textzeile)
                End If

            Next
            ' Closed inside the If because the file is opened only there.
            FileClose(1)

        End If
        ' Keeps the normal path out of the error handler below.
        Exit Sub

' On any error, file number 1 is closed and the original exception is rethrown.
' SchreibeMesswerteQsStatDFX calls this before setting its own handler, so the error reaches the
' caller of Messdatenablage.
Fehler:
        Dim Ausnahme As Exception = Err.GetException()
        FileClose(1)
        Throw Ausnahme
    End Sub

End Module
