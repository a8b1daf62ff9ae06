Module Modul_Nationale_Einstellungen

    '#########################################################################
    'Prozedur:  GetNation
    'Details:   Liest NationKenn aus Global.ini [Nation] Nation. Fehlt der Eintrag oder gibt es
    '           für den Code keine Sprach-DLL (PL, NL, CZ, SK, SI), gilt "DE".
    '#########################################################################
    Public Sub GetNation()
        NationKenn = UCase(GetPrivINI(MeDirectoryPath & GlobalIni, GlobIni_Nation, GlobIni_Nation, NationDE))
        Select Case NationKenn
            Case NationDE, NationGB, NationFR, NationES, NationIT, NationDK
            Case Else
                NationKenn = NationDE
        End Select
    End Sub

    '#########################################################################
    'Prozedur:  PutNationIni
    'Details:   Schreibt NationKenn nach Global.ini [Nation] Nation.
    '#########################################################################
    Public Sub PutNationIni()
        WritePrivStr(MeDirectoryPath & GlobalIni, GlobIni_Nation, GlobIni_Nation, NationKenn)
    End Sub

    '#########################################################################
    'Funktion:  GetListSeparator
    'Details:   Listentrennzeichen des Benutzers (LOCALE_SLIST), ";" wenn keines gesetzt ist.
    '#########################################################################
    Public Function GetListSeparator() As String
        Dim Trenner As String
        Trenner = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
        If Trenner = "" Then Trenner = ";"
        Return Trenner
    End Function

End Module
