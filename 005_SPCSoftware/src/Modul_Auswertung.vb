Module Modul_Auswertung

    '#########################################################################
    'Funktion:  DateTimeVergleich
    'Details:   Vergleicht zwei Zeitpunkte auf ganze Sekunden.
    'Rückgabe:  1 wenn Datum2 später liegt, 0 in derselben Sekunde, -1 wenn früher
    '#########################################################################
    Public Function DateTimeVergleich(ByVal Datum1 As Date, ByVal Datum2 As Date) As Integer
        Dim Sek1 As Long = Datum1.Ticks \ TimeSpan.TicksPerSecond
        Dim Sek2 As Long = Datum2.Ticks \ TimeSpan.TicksPerSecond
        Return Math.Sign(Sek2 - Sek1)
    End Function

    '#########################################################################
    'Funktion:  FuehrendeLeerzeichenProzent
    'Details:   Leerzeichen, mit denen Format(Prozent / 100, "0.00%") rechtsbündig unter
    '           "100.00%" steht, z.B. 5 -> "  " für "5.00%".
    '#########################################################################
    Public Function FuehrendeLeerzeichenProzent(ByVal Prozent As Double) As String
        Dim Anzahl As Integer
        Anzahl = Len(Format(1, "0.00%")) - Len(Format(Prozent / 100, "0.00%"))
        If Anzahl < 0 Then Anzahl = 0
        Return Space(Anzahl)
    End Function

End Module
