Module Module_noch_nicht_realisiert

    '*************************************************************
    '* Einstiegspunkte in die Auswertung
    '
    '*************************************************************

    Public Sub NeuesTeil()

    End Sub


    ''' <summary>
    ''' Mode takes the MODE_ constants. An empty return means success, and any other text is the
    ''' error message.
    ''' </summary>
    Public Function CalcFormula(Optional ByVal mode As Integer = 0, Optional ByRef Result As String = "") As String
        '------------------------------------------------
        ' Formell auswerten
        '
        ' Behandelt in Form einer 'case' -Anweisung
        ' die Formelauswertung und trennt in Kopfdaten-
        ' Speicherzuordnung und Merkmal-Berechnung
        '
        ' Input: Mode. 0 = Formel ausfuehren
        '              1 = Syntax testen
        '              2 = nicht realisiert
        ' Output: result = Fehlermeldung
        '------------------------------------------------

        CalcFormula = "" 'Antwort: ""=OK; "Fehler..."=Fehlertext
    End Function

End Module
