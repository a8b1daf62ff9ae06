Module Module_Merkmal

    ''' <summary>
    ''' Each field ends with ";" and fills MIni columns 2 to 27 in order. For example, "Merkmal"
    ''' lands in column 3, 0.1 in column 7 (upper limit), -0.1 in column 8 (lower limit) and the
    ''' thirteenth field, 1, in column 14.
    ''' </summary>
    Public Const CDefaultMerkmalDaten As String = "1;Merkmal; 10;1;1; 0.1;-0.1; 0.07;-0.07; 0.08;-0.08; 0.07;1;1;2;2;10;1;2;2;18;Text;ok;nok;5;;"

    Public MIni(1, 1) As String 'Werte Merkmalinis Zeile/Spalte
    Public DefaultMerkmalDaten As String '28x"1;" 

    Public Const AnzMDaten As Integer = 28 'Anzahl der Merkmaldaten, die gespeichert werden

    Public Const TagDefault As Integer = 0
    Public Const TagMessungGUT As Integer = 1
    Public Const TagMessungNIO As Integer = 2
    Public Const TagMessungAusschuss As Integer = 3
    Public Const TagMessungNacharbeit As Integer = 4

    Public Const TagMessungWG As Integer = 101
    Public Const TagMessungEG As Integer = 201

    Public Const TagAttributOK As Integer = 301
    Public Const TagAttributNOK As Integer = 302

    '#########################################################################
    'Prozedur:  GetMerkmalDaten
    'Details:   Ein 2-dimensionales Array beinhaltet die Merkmalinis
    'Übergabe:
    'Rückgabe:
    '#########################################################################
    Public Sub GetMerkmalDaten()

        Dim i As Integer
        Dim D As Integer        'Flag für Strichpositionen
        Dim C As Integer        'Flag für Zeiger auf Text
        Dim K As Integer        'für Strich
        Dim L As Integer        'Zähler für Attribut

        Dim fileProjektini As String
        Dim DS(AllgAnzMerk) As String

        fileProjektini = ProjektPath & "\" & aktProjektFileName & "\Project.ini"

        ' Row 0 and column 0 stay unused. Rows run from 1 to AllgAnzMerk and columns from 1 to 28.
        ReDim MIni(AllgAnzMerk, 28)                                'Musterzeile 2/27 !!!
        D = 0

        For i = 1 To AllgAnzMerk     'Datensätze aus der Datei umkopieren
            ' A missing key falls back to the default record.
            DS(i) = GetPrivINI(fileProjektini, "MDaten", "M" & CStr(i), CDefaultMerkmalDaten)
        Next

        For i = 1 To AllgAnzMerk    'Einer nach dem anderen
            ' Column 1 is not stored in the file; it is always rebuilt from the row index.
            MIni(i, 1) = i              'MNr wird zugewiesen
            C = 1
            For L = 2 To 28             'L ist der Datenzähler
                ' Only fields closed by ";" are read. From the first missing ";" on, every
                ' remaining column becomes "0", e.g. "a;b" gives column 2 "a" and columns 3 to 28
                ' "0".
                K = InStr(C, DS(i), ";")
                If K Then
                    MIni(i, L) = Mid(DS(i), C, K - C)       'z.B. 16 = "M1-Detail"
                    C = K + 1
                Else
                    MIni(i, L) = "0"
                End If
            Next L
        Next i

    End Sub

    '#########################################################################
    'Prozedur:  PutMerkmalDaten
    'Details:   Alle Merkmaldaten wdr in Datei project.ini geschrieben.
    'Übergabe:
    'Rückgabe:
    '#########################################################################
    Public Sub PutMerkmalDaten()

        Dim j As Integer
        Dim L As Integer
        Dim stmp As String
        Dim Ergebnis As Boolean
        Dim fileProjektini As String

        fileProjektini = ProjektPath & "\" & aktProjektFileName & "\Project.ini"

        DelPrivSection(fileProjektini, "MDaten") 'MDaten-Sektion löschen

        For j = 1 To AllgAnzMerk
            stmp = ""
            ' Writes columns 2 to 28, each followed by ";", which is the layout GetMerkmalDaten
            ' reads back.
            For L = 2 To AnzMDaten
                stmp = stmp & MIni(j, L) & ";"
            Next L

            Ergebnis = WritePrivStr(fileProjektini, "MDaten", "M" & CStr(j), stmp)
        Next j

    End Sub

    '#########################################################################
    'Prozedur:  MerkmalAuswerten()
    'Details:   Auswerten des Messwertes in Bezug auf Toleranzen
    'Übergabe:  Merkmalnummer und Istwert
    'Rückgabe:  in den globalen Variablen
    '           MerkmalIO
    '           MerkmalNIO
    '           MerkmalNacharbeit
    '           MerkmalAusschuss
    '#########################################################################
    Public Sub MerkmalAuswerten(ByVal MNr As Integer, ByVal IstWert As Single)
        MerkIO = False
        MerkAuschuss = False
        MerkNacharbeit = False

        ' Column 8 is the lower and column 7 the upper limit, both inclusive. Non-numeric text
        ' reads as 0 through Val.
        MerkIO = TolAuswerten(IstWert, Val(MIni(MNr, 8)), Val(MIni(MNr, 7)))

        ' Column 14 sets the reaction for each side. 1 means scrap on both sides, 2 rework above
        ' and scrap below, 3 scrap above and rework below, 4 rework on both; any other value sets
        ' neither flag. With the default record, 0.15 is above 0.1 and mode 1 makes it scrap.
        If Not MerkIO Then
            If IstWert > Val(MIni(MNr, 7)) Then
                If Val(MIni(MNr, 14)) = 1 Or Val(MIni(MNr, 14)) = 3 Then MerkAuschuss = True
                If Val(MIni(MNr, 14)) = 2 Or Val(MIni(MNr, 14)) = 4 Then MerkNacharbeit = True
            End If
            If IstWert < Val(MIni(MNr, 8)) Then
                If Val(MIni(MNr, 14)) = 1 Or Val(MIni(MNr, 14)) = 2 Then MerkAuschuss = True
                If Val(MIni(MNr, 14)) = 3 Or Val(MIni(MNr, 14)) = 4 Then MerkNacharbeit = True
            End If
        End If
    End Sub
    '#########################################################################
    'Funktion:  TolAuswerten
    'Details:   Gibt TRUE zurück, wenn Wert innerhalb Toleranzen liegt
    'Übergabe:  IstWert, Eingriffsgrenze unten, Eingriffsgrenze oben
    'Rückgabe:  TRUE, wenn IstWert Innerhalb Eingriffsgrenzen
    '#########################################################################
    Public Function TolAuswerten(ByVal Wert As Single, ByVal UT As Single, ByVal OT As Single) As Boolean
        TolAuswerten = False
        ' If UT is greater than OT, no value passes.
        If Wert <= OT And Wert >= UT Then TolAuswerten = True
    End Function

End Module
