''' <summary>
''' Loads and stores the settings of the program and of the current plan (Global.ini, Project.ini,
''' the descriptor file) and keeps the single-value store of the plan. Every Get routine sets all
''' globals it owns, with a default when the entry is missing, so nothing of the previous plan
''' stays. None of them uses lngDLL (the first AktuPPDaten runs before InitSprachDLL) or Dir
''' (AktuPPDaten's Dir() loop runs around them).
''' </summary>
Module SPC_Module_Data

    ''' <summary>
    ''' Plan for which the start reference (AllgRefStart) has been armed, and whether it is still
    ''' open: GetAllgDaten arms it when a different plan is loaded, the first CheckReferenz uses it.
    ''' </summary>
    Private RefGeladenPP As String
    Private RefStartOffen As Boolean

#Region "Dateinamen"

    Private Function GlobalIniDatei() As String
        Return MeDirectoryPath & GlobalIni
    End Function

    Private Function ProjektIniDatei() As String
        Return ProjektPath & "\" & aktProjektFileName & "\" & ProjektIni
    End Function

    Private Function EWDatei() As String
        Return Einzelwertpath & "\" & aktProjektFileName & "_EW.svd"
    End Function

    Private Function ZWDatei() As String
        Return ProjektPath & "\" & aktProjektFileName & "\ZWEinzel.Dat"
    End Function

    ''' <summary>
    ''' Reads a True/False entry; a number counts as True when it is not 0, anything else gives
    ''' the default.
    ''' </summary>
    Private Function GetPrivBool(ByVal File As String, ByVal Section As String, ByVal Key As String, ByVal Vorgabe As Boolean) As Boolean
        Dim Wert As String
        Wert = Trim(GetPrivINI(File, Section, Key, CStr(Vorgabe)))
        If StrComp(Wert, "True", CompareMethod.Text) = 0 Then Return True
        If StrComp(Wert, "False", CompareMethod.Text) = 0 Then Return False
        If IsNumeric(Wert) Then Return Val(Wert) <> 0
        Return Vorgabe
    End Function

#End Region

#Region "Ordner und Prüfplanname"

    '#########################################################################
    'Prozedur:  MakeDir
    'Details:   Legt die Ordner des Programms und den Standardprüfplan an, wenn sie fehlen.
    '#########################################################################
    Public Sub MakeDir()
        Dim Ordner As String
        For Each Ordner In New String() {ProjektPathName, Descriptorpath, Datenablagepath, Einzelwertpath, Teilebildpath, ProjektPathName & "\" & DefaultProjekt}
            If Not My.Computer.FileSystem.DirectoryExists(Ordner) Then
                My.Computer.FileSystem.CreateDirectory(Ordner)
            End If
        Next
    End Sub

    '#########################################################################
    'Prozedur:  GetAktPPName
    'Details:   aktueller Prüfplan aus Global.ini; DefaultProjekt, wenn keiner eingetragen ist
    '           oder sein Ordner fehlt.
    '#########################################################################
    Public Sub GetAktPPName()
        aktProjektFileName = GetPrivINI(GlobalIniDatei(), GlobIni_PPDaten, GlobIni_PPAktName, DefaultProjekt)
        If aktProjektFileName = "" OrElse Not My.Computer.FileSystem.DirectoryExists(ProjektPathName & "\" & aktProjektFileName) Then
            aktProjektFileName = DefaultProjekt
        End If
    End Sub

    Public Sub PutAktPPName()
        WritePrivStr(GlobalIniDatei(), GlobIni_PPDaten, GlobIni_PPAktName, aktProjektFileName)
    End Sub

#End Region

#Region "Global.ini"

    Public Sub GetKundenDaten()
        Dim GI As String = GlobalIniDatei()
        KundenName = GetPrivINI(GI, GlobIni_Kundendaten, GlobIni_Name, DefaultName)
        KundenWerk = GetPrivINI(GI, GlobIni_Kundendaten, GlobIni_Werk, "")
        KundenAdresse = GetPrivINI(GI, GlobIni_Kundendaten, GlobIni_Adresse, "")
        KundenOrt = GetPrivINI(GI, GlobIni_Kundendaten, GlobIni_Ort, "")
        VorrichtungsBez = GetPrivINI(GI, GlobIni_Kundendaten, GlobIni_Pruefplatz, "")
    End Sub

    ''' <summary>
    ''' Customer options. KuOp001NoCP (hide Cp/Cm in the evaluations) is also the check mark of
    ''' its menu item, which toggles it and calls PutKuOp001NoCP.
    ''' </summary>
    Public Sub GetKuOptionen()
        KuOp001 = GetPrivBool(GlobalIniDatei(), "KuOptionen", "KuOp001", False)
        KuOp001NoCP = GetPrivBool(GlobalIniDatei(), "KuOptionen", "KuOp001NoCP", False)
        MDIParent1.mnuCpCmAusblendenITEM.Checked = KuOp001NoCP
    End Sub

    Public Sub PutKuOp001NoCP()
        WritePrivStr(GlobalIniDatei(), "KuOptionen", "KuOp001NoCP", CStr(KuOp001NoCP))
    End Sub

#End Region

#Region "Project.ini"

    '#########################################################################
    'Prozedur:  GetAllgDaten
    'Details:   Allgemeine Prüfplandaten aus Project.ini [Allgemeine Daten], wie sie
    '           FormAllgPPDaten bearbeitet. Die Vorgaben halten das Messen lauffähig.
    '#########################################################################
    Public Sub GetAllgDaten()
        Dim PI As String = ProjektIniDatei()
        Const S As String = ProjectIni_AllgmeineDaten

        AllgAnzSTP = Val(GetPrivINI(PI, S, ProjectIni_AnzSTP, "5"))
        If AllgAnzSTP < 1 Then AllgAnzSTP = 1
        AllgAnzMerk = Val(GetPrivINI(PI, S, ProjectIni_AnzMerk, "1"))
        If AllgAnzMerk < 1 Then AllgAnzMerk = 1
        If AllgAnzMerk > maxMerk Then AllgAnzMerk = maxMerk

        ' FormMessen fills its grid only for one of the two orders; with both set it uses
        ' "nicht wechseln".
        AllgMerkWechsel = GetPrivBool(PI, S, ProjectIni_MerkWechsel, True)
        AllgMerkNichtWechsel = GetPrivBool(PI, S, ProjectIni_MerkNichtWechseln, False)
        If AllgMerkWechsel = AllgMerkNichtWechsel Then AllgMerkWechsel = Not AllgMerkNichtWechsel
        AllgMehrstellenMVR = GetPrivBool(PI, S, ProjectIni_MehrstellenMVR, False)

        AllgPfadTB = GetPrivINI(PI, S, ProjectIni_TBPfad, "")
        AllgAnzeigeEW = GetPrivBool(PI, S, ProjectIni_AnzeigeEW, True)
        AllgAnzeigeSaeule = GetPrivBool(PI, S, ProjectIni_AnzeigeSaeule, False)
        AllgAnzeigeGrafik = GetPrivBool(PI, S, ProjectIni_AnzeigeGrafik, False)
        AllgAnzeigeHis = GetPrivBool(PI, S, ProjectIni_AnzeigeHis, False)
        AllgAnzeigeRK = GetPrivBool(PI, S, ProjectIni_AnzeigeRk, False)
        AllgAnzeigeGesStat = GetPrivBool(PI, S, ProjectIni_AnzeigeGesStat, False)
        AllgAnzeigeMulti = GetPrivBool(PI, S, ProjectIni_AnzeigeMulti, False)

        AllgPPKurzBezeichnug = GetPrivINI(PI, S, ProjectIni_PPKurzBez, aktProjektFileName)
        AllgAnzNachkomma = Val(GetPrivINI(PI, S, ProjectIni_AnzNachKomma, "2"))
        AllgEGVoreinstellung = Val(GetPrivINI(PI, S, ProjectIni_EGVoreinstellung, "70"))

        AllgKeineDatenablage = GetPrivBool(PI, S, ProjectIni_NoAblage, True)
        AllgTXTDatenablage = GetPrivBool(PI, S, ProjectIni_TXTAblage, False)
        AllgCSVDatenablage = GetPrivBool(PI, S, ProjectIni_CSVAblage, False)
        AllgDFDDatenablage = GetPrivBool(PI, S, ProjectIni_DFDAblage, False)
        AllgDFQDatenablage = GetPrivBool(PI, S, ProjectIni_DFQAblage, False)
        If Not (AllgTXTDatenablage Or AllgCSVDatenablage Or AllgDFDDatenablage Or AllgDFQDatenablage) Then AllgKeineDatenablage = True
        AllgPfadDatenablage = GetPrivINI(PI, S, ProjectIni_DatAblagePfad, Datenablagepath)

        AllgRefStart = GetPrivBool(PI, S, ProjectIni_RefStart, False)
        AllgRefMuss = GetPrivBool(PI, S, ProjectIni_RefMuss, False)
        AllgRefStueck = Val(GetPrivINI(PI, S, ProjectIni_RefStueck, "0"))
        AllgRefZeit = Val(GetPrivINI(PI, S, ProjectIni_RefZeit, "0"))
        AllgRefTicks = Val(GetPrivINI(PI, S, ProjectIni_RefTicks, "0"))
        AllgRefAnzStueck = Val(GetPrivINI(PI, S, ProjectIni_RefAnzStueck, "0"))

        AllgKurzwahl = GetPrivBool(PI, S, ProjectIni_Kurzwahl, False)

        ' A plan loaded anew owes its start reference again.
        If aktProjektFileName <> RefGeladenPP Then
            RefGeladenPP = aktProjektFileName
            RefStartOffen = True
        End If
    End Sub

    '#########################################################################
    'Prozedur:  PutAllgDaten
    'Details:   Schreibt die Werte von GetAllgDaten zurück. DiscriptorName und COMx schreibt
    '           FormAllgPPDaten selbst.
    '#########################################################################
    Public Sub PutAllgDaten()
        Dim PI As String = ProjektIniDatei()
        Const S As String = ProjectIni_AllgmeineDaten

        WritePrivStr(PI, S, ProjectIni_AnzSTP, Str(AllgAnzSTP))
        WritePrivStr(PI, S, ProjectIni_AnzMerk, Str(AllgAnzMerk))
        WritePrivStr(PI, S, ProjectIni_MerkWechsel, CStr(AllgMerkWechsel))
        WritePrivStr(PI, S, ProjectIni_MerkNichtWechseln, CStr(AllgMerkNichtWechsel))
        WritePrivStr(PI, S, ProjectIni_MehrstellenMVR, CStr(AllgMehrstellenMVR))

        WritePrivStr(PI, S, ProjectIni_TBPfad, AllgPfadTB)
        WritePrivStr(PI, S, ProjectIni_AnzeigeEW, CStr(AllgAnzeigeEW))
        WritePrivStr(PI, S, ProjectIni_AnzeigeSaeule, CStr(AllgAnzeigeSaeule))
        WritePrivStr(PI, S, ProjectIni_AnzeigeGrafik, CStr(AllgAnzeigeGrafik))
        WritePrivStr(PI, S, ProjectIni_AnzeigeHis, CStr(AllgAnzeigeHis))
        WritePrivStr(PI, S, ProjectIni_AnzeigeRk, CStr(AllgAnzeigeRK))
        WritePrivStr(PI, S, ProjectIni_AnzeigeGesStat, CStr(AllgAnzeigeGesStat))
        WritePrivStr(PI, S, ProjectIni_AnzeigeMulti, CStr(AllgAnzeigeMulti))

        WritePrivStr(PI, S, ProjectIni_PPKurzBez, AllgPPKurzBezeichnug)
        WritePrivStr(PI, S, ProjectIni_AnzNachKomma, Str(AllgAnzNachkomma))
        WritePrivStr(PI, S, ProjectIni_EGVoreinstellung, Str(AllgEGVoreinstellung))

        WritePrivStr(PI, S, ProjectIni_NoAblage, CStr(AllgKeineDatenablage))
        WritePrivStr(PI, S, ProjectIni_TXTAblage, CStr(AllgTXTDatenablage))
        WritePrivStr(PI, S, ProjectIni_CSVAblage, CStr(AllgCSVDatenablage))
        WritePrivStr(PI, S, ProjectIni_DFDAblage, CStr(AllgDFDDatenablage))
        WritePrivStr(PI, S, ProjectIni_DFQAblage, CStr(AllgDFQDatenablage))
        WritePrivStr(PI, S, ProjectIni_DatAblagePfad, AllgPfadDatenablage)

        WritePrivStr(PI, S, ProjectIni_RefStart, CStr(AllgRefStart))
        WritePrivStr(PI, S, ProjectIni_RefMuss, CStr(AllgRefMuss))
        WritePrivStr(PI, S, ProjectIni_RefStueck, Str(AllgRefStueck))
        WritePrivStr(PI, S, ProjectIni_RefZeit, Str(AllgRefZeit))
        WritePrivStr(PI, S, ProjectIni_RefTicks, Str(AllgRefTicks))
        WritePrivStr(PI, S, ProjectIni_RefAnzStueck, Str(AllgRefAnzStueck))

        WritePrivStr(PI, S, ProjectIni_Kurzwahl, CStr(AllgKurzwahl))
    End Sub

    '#########################################################################
    'Prozedur:  GetDiscriptorName
    'Details:   Descriptor des Prüfplans (mit .dcp). Hat CheckKeyStart den Demomodus gesetzt
    '           (dabei sperrt es die Descriptorverwaltung), bleibt es demomode.dcp.
    '#########################################################################
    Public Sub GetDiscriptorName()
        If Not MDIParent1.mnuMessinterfaceITEM.Enabled Then
            Discriptorname = "demomode.dcp"
            Exit Sub
        End If
        ' A plan without a descriptor of its own (a new plan) keeps the one in use, as FormAllgPPDaten
        ' needs a name; at the start there is none, and CheckKeyStart looks for the dongle and offers demo mode.
        Discriptorname = GetPrivINI(ProjektIniDatei(), ProjectIni_AllgmeineDaten, ProjektIni_DiscriptorAktName, "" & Discriptorname)
    End Sub

    Public Sub GetAllgStatDaten()
        Dim PI As String = ProjektIniDatei()
        Const S As String = ProjectIni_AllgStatDaten
        ASD_TeilNr = GetPrivINI(PI, S, ProjectIni_TNr, "")
        ASD_TeilBez = GetPrivINI(PI, S, ProjectIni_TBez, "")
        ASD_TeilKBez = GetPrivINI(PI, S, ProjectIni_TKBez, "")
        ASD_ZNr = GetPrivINI(PI, S, ProjectIni_ZNr, "")
        ASD_ZIndex = GetPrivINI(PI, S, ProjectIni_ZIndex, "")
        ASD_KuBez = GetPrivINI(PI, S, ProjectIni_KBez, "")
        ASD_MaNr = GetPrivINI(PI, S, ProjectIni_MNr, "")
        ASD_MaBez = GetPrivINI(PI, S, ProjectIni_MBez, "")
        ASD_MaOrt = GetPrivINI(PI, S, ProjectIni_MOrt, "")
        ASD_AGang = GetPrivINI(PI, S, ProjectIni_AG, "")
        ASD_Vorr = GetPrivINI(PI, S, ProjectIni_Vr, "")
        ASD_PeBez = GetPrivINI(PI, S, ProjectIni_Pe, "")
        ASD_PgBez = GetPrivINI(PI, S, ProjectIni_Pg, "")
        ASD_Charge = GetPrivINI(PI, S, ProjectIni_Ch, "")
        ASD_PName = GetPrivINI(PI, S, ProjectIni_PN, "")
    End Sub

    ''' <summary>
    ''' Form texts PFText(1..5); PFText(0) is unused.
    ''' </summary>
    Public Sub getFTexte()
        Dim PI As String = ProjektIniDatei()
        Dim Keys() As String = {"", ProjectIni_FText1, ProjectIni_FText2, ProjectIni_FText3, ProjectIni_FText4, ProjectIni_FText5}
        Dim i As Integer
        PFText(0) = ""
        For i = 1 To 5
            PFText(i) = GetPrivINI(PI, ProjectIni_Formular, Keys(i), "")
        Next
    End Sub

    ''' <summary>
    ''' Loads the characteristics of the current plan into MIni.
    ''' </summary>
    Public Sub INILesen()
        GetMerkmalDaten()
    End Sub

#End Region

#Region "Descriptor"

    '#########################################################################
    'Prozedur:  GetInterfacedaten
    'Details:   Liest den Descriptor Descriptorpath\Discriptorname: [Interface] mit dem Namen je
    '           Nationkennung, Artikelnr und Info; [Discriptor] mit den Schnittstellendaten und
    '           den Kanalstrings SendStr1..16, IdentStr1..16, InitStr1..16, DeinitStr1..16.
    '           Die COM-Nummer steht in Project.ini [COM] COMx.
    '#########################################################################
    Public Sub GetInterfacedaten()
        Dim DI As String = Descriptorpath & "\" & Discriptorname
        Const S As String = GlobIni_Discriptor
        Dim i As Integer

        DiscriptorBezeichnung = GetPrivINI(DI, GlobIni_Interface, NationKenn, "")
        DiscriptorArtikelnr = GetPrivINI(DI, GlobIni_Interface, DiscriptorIni_Artikelnr, "")
        DiscriptorInfoStr = GetPrivINI(DI, GlobIni_Interface, GlobIni_Info, "")

        BaudRate = GetPrivINI(DI, S, DiscriptorIni_Baud, "9600")
        DatenBit = GetPrivINI(DI, S, DiscriptorIni_Daten, "8")
        StopBit = GetPrivINI(DI, S, DiscriptorIni_Stop, "1")
        Parity = GetPrivINI(DI, S, DiscriptorIni_Parity, "None")

        DiscriptorAnzKanal = Val(GetPrivINI(DI, S, DiscriptorIni_AnzKanal, "1"))
        DiscriptorAnzNachkomma = Val(GetPrivINI(DI, S, DiscriptorIni_AnzNachkomma, "2"))
        DiscriptorFaktor = Val(GetPrivINI(DI, S, DiscriptorIni_Faktor, "1"))
        DiscriptorHDSnone = GetPrivBool(DI, S, DiscriptorIni_HDSnone, True)
        DiscriptorHDSRTS = GetPrivBool(DI, S, DiscriptorIni_HDSRTS, False)
        DiscriptorHDSXon = GetPrivBool(DI, S, DiscriptorIni_HDSXon, False)
        DiscriptorHDSRTSXon = GetPrivBool(DI, S, DiscriptorIni_HDSRTSXon, False)
        DiscriptorStartPos = Val(GetPrivINI(DI, S, DiscriptorIni_StartPos, "1"))
        DiscriptorEndPos = Val(GetPrivINI(DI, S, DiscriptorIni_EndPos, "255"))
        DiscriptorEndChr1 = Val(GetPrivINI(DI, S, DiscriptorIni_EndChr1, "13"))
        DiscriptorEndChr2 = Val(GetPrivINI(DI, S, DiscriptorIni_EndChr2, "10"))
        DiscriptorDisableAll = GetPrivINI(DI, S, DiscriptorIni_DisableAll, "")
        DiscriptorTastatur = GetPrivBool(DI, S, DiscriptorIni_Tastatur, False)
        DiscriptorEnable = GetPrivBool(DI, S, DiscriptorIni_Enable, True)
        DiscriptorUsrRTS = GetPrivBool(DI, S, DiscriptorIni_UsrRTS, False)
        DiscriptorRTS = GetPrivBool(DI, S, DiscriptorIni_RTS, False)
        DiscriptorDTR = GetPrivBool(DI, S, DiscriptorIni_DTR, False)
        DiscriptorDTRDatenanforderung = GetPrivBool(DI, S, DiscriptorIni_DTRDatenanforderung, False)

        ' Entry 0 is unused; every entry is "" rather than Nothing, as the callers test .Length.
        DiscriptorSendStr(0) = ""
        DiscriptorIdentStr(0) = ""
        DiscriptorInitStr(0) = ""
        DiscriptorDeinitStr(0) = ""
        For i = 1 To MaxAnzKanal
            DiscriptorSendStr(i) = GetPrivINI(DI, S, DiscriptorIni_SendStr & CStr(i), "")
            DiscriptorIdentStr(i) = GetPrivINI(DI, S, DiscriptorIni_IdentStr & CStr(i), "")
            DiscriptorInitStr(i) = GetPrivINI(DI, S, DiscriptorIni_InitStr & CStr(i), "")
            DiscriptorDeinitStr(i) = GetPrivINI(DI, S, DiscriptorIni_DeinitStr & CStr(i), "")
        Next

        ' Only the number; InitSeriellPort puts "COM" in front.
        COMPort = GetPrivINI(ProjektIniDatei(), GlobIni_COM, GlobIni_COMx, "1")
    End Sub

#End Region

#Region "Anzeige"

    ''' <summary>
    ''' The units that FormMerkmalsdaten offers; MIni column 5 stores SelectedIndex + 1, so the
    ''' default record's 1 is "mm". Einheit(0) is empty.
    ''' </summary>
    Public Sub EinheitenFüllen()
        Einheit(0) = ""
        Einheit(1) = "mm"
        Einheit(2) = "µm"
        Einheit(3) = "m"
        Einheit(4) = "inch"
        Einheit(5) = "°"
        Einheit(6) = "N"
        Einheit(7) = "Nm"
        Einheit(8) = "kg"
        Einheit(9) = "g"
        Einheit(10) = "bar"
        Einheit(11) = "%"
        Einheit(12) = "V"
        Einheit(13) = "A"
        Einheit(14) = "s"
    End Sub

    '#########################################################################
    'Funktion:  Kopfdatenaktuallisieren
    'Details:   Fenstertitel aus Kundendaten, aktuellem Prüfplan und Descriptorname. Setzt auch
    '           MDIParent1.Text, da manche Aufrufer das Ergebnis nicht verwenden.
    '#########################################################################
    Public Function Kopfdatenaktuallisieren() As String
        Dim Kopf As String = ""
        Dim Teil As String
        For Each Teil In New String() {KundenName, KundenWerk, KundenOrt, VorrichtungsBez, aktProjektFileName, DiscriptorBezeichnung}
            If Trim(Teil) <> "" Then
                If Kopf <> "" Then Kopf = Kopf & " - "
                Kopf = Kopf & Trim(Teil)
            End If
        Next
        MDIParent1.Text = Kopf
        Return Kopf
    End Function

#End Region

#Region "Referenzmessung"

    '#########################################################################
    'Funktion:  CheckReferenz
    'Details:   TRUE, wenn eine Referenzmessung fällig ist: nach dem Laden des Prüfplans
    '           (AllgRefStart) beim ersten Aufruf, oder erzwungen (AllgRefMuss) nach
    '           AllgRefStueck Teilen bzw. AllgRefZeit Minuten. Dann beginnen beide Zähler neu
    '           und werden in Project.ini geschrieben.
    '#########################################################################
    Public Function CheckReferenz() As Boolean
        Dim Faellig As Boolean = False
        Dim PI As String

        If AllgRefStart And RefStartOffen Then Faellig = True
        RefStartOffen = False

        If AllgRefMuss Then
            ' FormMessen counts AllgRefAnzStueck down by one per part.
            If AllgRefStueck > 0 And AllgRefAnzStueck <= 0 Then Faellig = True
            If AllgRefZeit > 0 And (Now.Ticks - AllgRefTicks) >= AllgRefZeit * TimeSpan.TicksPerMinute Then Faellig = True
        End If

        If Faellig Then
            AllgRefAnzStueck = AllgRefStueck
            AllgRefTicks = Now.Ticks
            PI = ProjektIniDatei()
            WritePrivStr(PI, ProjectIni_AllgmeineDaten, ProjectIni_RefTicks, Str(AllgRefTicks))
            WritePrivStr(PI, ProjectIni_AllgmeineDaten, ProjectIni_RefAnzStueck, Str(AllgRefAnzStueck))
        End If

        Return Faellig
    End Function

#End Region

#Region "Einzelwerte"

    ' The single-value store Einzelwertpath\<plan>_EW.svd holds one random-access record
    ' DataGridViewMWEinzelwerte per characteristic and part: part p, characteristic MNr is record
    ' (p - 1) * maxMerk + MNr, so a part takes maxMerk records whatever AllgAnzMerk is.

    Private Function EWSatzLaenge() As Integer
        Dim Satz As New DataGridViewMWEinzelwerte
        Return Len(Satz)
    End Function

    '#########################################################################
    'Prozedur:  EinzelwerteEinlesen
    'Details:   DateiEinzelwerte(MNr, 1..LastEW) = gespeicherte Teile, danach AllgAnzSTP leere
    '           Plätze für die laufende Stichprobe. Ohne Datei ist LastEW = 0.
    '#########################################################################
    Public Sub EinzelwerteEinlesen()
        Dim Datei As String = EWDatei()
        Dim SatzLaenge As Integer = EWSatzLaenge()
        Dim Satz As New DataGridViewMWEinzelwerte
        Dim fnr As Integer
        Dim Teil As Long
        Dim MNr As Integer

        LastEW = 0
        If My.Computer.FileSystem.FileExists(Datei) Then
            LastEW = FileLen(Datei) \ (SatzLaenge * maxMerk)
        End If

        ' No Preserve: values of an unsaved sample are dropped.
        ReDim DateiEinzelwerte(maxMerk, LastEW + AllgAnzSTP)

        If LastEW > 0 Then
            fnr = FreeFile()
            FileOpen(fnr, Datei, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, SatzLaenge)
            For Teil = 1 To LastEW
                For MNr = 1 To AllgAnzMerk
                    FileGet(fnr, Satz, (Teil - 1) * maxMerk + MNr)
                    Satz.Auftrag = RTrim(Satz.Auftrag)
                    Satz.Pruefername = RTrim(Satz.Pruefername)
                    DateiEinzelwerte(MNr, Teil) = Satz
                Next MNr
            Next Teil
            FileClose(fnr)
        End If

        AuswAnzSTP = LastEW \ AllgAnzSTP
    End Sub

    '#########################################################################
    'Prozedur:  ErweitereEinzelwerte
    'Details:   Trägt einen Messwert der laufenden Stichprobe (Teil STPNr) in DateiEinzelwerte
    '           ein, mit Zeit, Auftrag und Prüfer. Tag kommt als Zahl oder als Text.
    '#########################################################################
    Public Sub ErweitereEinzelwerte(ByVal MNr As Integer, ByVal STPNr As Long, ByVal attributiv As Boolean, ByVal IstWert As Single, ByVal AttributOK As Boolean, ByVal Tag As Integer)
        Dim Satz As New DataGridViewMWEinzelwerte
        Satz.Datum = Now
        Satz.attributiv = attributiv
        Satz.IstWert = IstWert
        Satz.AttributOK = AttributOK
        Satz.Tag = Tag
        Satz.Auftrag = LastAuftrag
        Satz.Pruefername = LastPruefername
        DateiEinzelwerte(MNr, LastEW + STPNr) = Satz
    End Sub

    '#########################################################################
    'Prozedur:  EinzelwerteSpeichern
    'Details:   Hängt die Teile LastEW+1 .. LastEW+AllgAnzSTP an die Einzelwertdatei an.
    '#########################################################################
    Public Sub EinzelwerteSpeichern()
        Dim SatzLaenge As Integer = EWSatzLaenge()
        Dim Satz As New DataGridViewMWEinzelwerte
        Dim fnr As Integer
        Dim Teil As Long
        Dim MNr As Integer

        fnr = FreeFile()
        FileOpen(fnr, EWDatei(), OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockWrite, SatzLaenge)
        For Teil = LastEW + 1 To LastEW + AllgAnzSTP
            For MNr = 1 To maxMerk
                Satz = DateiEinzelwerte(MNr, Teil)
                FilePut(fnr, Satz, (Teil - 1) * maxMerk + MNr)
            Next MNr
        Next Teil
        FileClose(fnr)
    End Sub

    ''' <summary>
    ''' True when the single-value file of the current plan exists and holds at least one part.
    ''' </summary>
    Public Function CheckEWDatei() As Boolean
        Dim Datei As String = EWDatei()
        If Not My.Computer.FileSystem.FileExists(Datei) Then Return False
        Return FileLen(Datei) >= EWSatzLaenge() * maxMerk
    End Function

    '#########################################################################
    'Prozedur:  MesswerteZwischenSpeichern
    'Details:   Speichert die unfertige Stichprobe TempEinzelwerte in ZWEinzel.Dat des Prüfplans.
    '#########################################################################
    Public Sub MesswerteZwischenSpeichern()
        Dim Datei As String = ZWDatei()
        Dim fnr As Integer
        Dim i As Integer

        If My.Computer.FileSystem.FileExists(Datei) Then My.Computer.FileSystem.DeleteFile(Datei)
        fnr = FreeFile()
        FileOpen(fnr, Datei, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockWrite, EWSatzLaenge())
        For i = 0 To UBound(TempEinzelwerte)
            FilePut(fnr, TempEinzelwerte(i), i + 1)
        Next
        FileClose(fnr)
    End Sub

    '#########################################################################
    'Prozedur:  MesswerteZwischenEinlesen
    'Details:   Liest ZWEinzel.Dat in TempEinzelwerte, wenn die Datei zu dessen Größe passt.
    '           AlteStichprobe = ob darin schon ein Wert gemessen ist.
    '#########################################################################
    Public Sub MesswerteZwischenEinlesen()
        Dim Datei As String = ZWDatei()
        Dim SatzLaenge As Integer = EWSatzLaenge()
        Dim Satz As New DataGridViewMWEinzelwerte
        Dim fnr As Integer
        Dim i As Integer

        AlteStichprobe = False
        If Not My.Computer.FileSystem.FileExists(Datei) Then Exit Sub
        If FileLen(Datei) <> CLng(UBound(TempEinzelwerte) + 1) * SatzLaenge Then Exit Sub

        fnr = FreeFile()
        FileOpen(fnr, Datei, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, SatzLaenge)
        For i = 0 To UBound(TempEinzelwerte)
            FileGet(fnr, Satz, i + 1)
            Satz.Auftrag = RTrim(Satz.Auftrag)
            Satz.Pruefername = RTrim(Satz.Pruefername)
            TempEinzelwerte(i) = Satz
            If Satz.Tag <> 0 Then AlteStichprobe = True
        Next
        FileClose(fnr)
    End Sub

#End Region

End Module
