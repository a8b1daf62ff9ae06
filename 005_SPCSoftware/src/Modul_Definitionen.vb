' Holds the program's shared state as module-level constants and public fields: folder and file
' names, array bounds, string constants named after the INI files and their entries, the settings
' of the active descriptor and project, and the buffers of single measured values. Members of a VB
' module are shared program-wide without an instance, so every form and module reads and writes
' the same copy. A value set in one place stays visible everywhere until something overwrites it.
' There are no methods here, so order matters only in that a field must be assigned before code
' relies on it.
Imports SPC_Software.Modul_Ini_Datei
Module Modul_Definitionen


#Region "Variablen definieren Pfad Datei"

    ''' <summary>
    ''' These folder names are constants. The mutable fields of similar name below start as empty
    ''' strings, so code that reads them before they are assigned gets an empty path rather than
    ''' Nothing.
    ''' </summary>
    Public Const CProjektPathName = "Project"
    Public Const CDiscriptorpath = "Descriptor"
    Public Const CDatenablagepath = "Data"
    Public Const CEinzelwertpath = "EW"
    Public Const CTeilebildpath = "Picture"
    ''' <summary>
    ''' The extension includes its leading dot, so it is appended directly to a base name without
    ''' adding a separator.
    ''' </summary>
    Public Const Discriptorextension = ".dcp"

    Public BetaVersion As Boolean = False

    Public MeDirectoryPath As String = ""

    ''' <summary>
    ''' Unlike its neighbouring path fields, this one has no initializer and is Nothing until
    ''' assigned. Concatenation with &amp; treats Nothing as empty, but calling a String method on
    ''' it throws.
    ''' </summary>
    Public ProjektPath As String

    Public ProjektPathName As String = ""
    Public Descriptorpath As String = ""
    Public Datenablagepath As String = ""
    Public Einzelwertpath As String = ""
    Public Teilebildpath As String = ""

    Public Const DefaultProjekt = "MusterProjekt"
    Public Const GlobalIni = "Global.ini"
    Public Const ProjektIni = "Project.ini"
    Public Const AppIni = "App.ini"

    ''' <summary>
    ''' These three fields also have no initializer, so they start as Nothing.
    ''' </summary>
    Public AktPath As String
    Public aktProjektName As String
    Public aktProjektFileName As String

    Public Mulitanzeige As Boolean
    Public AlteStichprobe As Boolean

#End Region

#Region "Variablen definieren Programm"

    ''' <summary>
    ''' VB array bounds are inclusive, so an array declared with maxMerk as its bound has 50
    ''' entries, indices 0 to 49.
    ''' </summary>
    Public Const maxMerk = 49
    Public Const MaxAnzKanal = 16
    ''' <summary>
    ''' Declared bounds are upper indices, so Einheit has 15 elements, Tollage 3 and TolBerwertung
    ''' 5.
    ''' </summary>
    Public Einheit(14) As String
    Public Tollage(2) As String
    Public TolBerwertung(4) As String
    Public FStr As String
    Public Const MaxGridMWRow = 10
    Public DongelError As Integer = 0

    Public CodewortAdminOK As Boolean
    Public CodewortUserOK As Boolean

    Public MerkIO As Boolean
    Public MerkAuschuss As Boolean
    Public MerkNacharbeit As Boolean
    Public nurLesen As Boolean

    ''' <summary>
    ''' Both arrays are 50 by 1, with indices 0..maxMerk and 0..0. ReDim Preserve can change only
    ''' the last dimension, so only the second dimension can grow while keeping the existing values.
    ''' </summary>
    Public DateiEinzelwerte(maxMerk, 0) As DataGridViewMWEinzelwerte
    Public DateiEinzelwerteAusw(maxMerk, 0) As DataGridViewMWEinzelwerte

#End Region

    'Ini-App Datei
    'Allg. Schlüsselwörter
#Region "aus Ini gelesen"

    'Global.ini
    Public Const GlobIni_Admin = "Admin"
    Public Const GlobIni_Passwort1 = "Pass1"
    Public Const GlobIni_Passwort2 = "Pass2"
    ''' <summary>
    ''' The DiscriptorIni_ keys sit between GlobIni_ constants, so only the prefix, not the
    ''' position, tells them apart.
    ''' </summary>
    Public Const DiscriptorIni_Baud = "Baud"
    Public Const DiscriptorIni_Daten = "Datenbit"
    Public Const DiscriptorIni_Stop = "Stopbit"
    Public Const DiscriptorIni_Parity = "Parity"
    Public Const DiscriptorIni_AnzKanal = "AnzKanal"
    Public Const DiscriptorIni_AnzNachkomma = "AnzNachkomma"
    Public Const DiscriptorIni_Faktor = "Faktor"
    Public Const DiscriptorIni_HDSnone = "HDSnone"
    Public Const DiscriptorIni_HDSRTS = "RTSCTS"
    Public Const DiscriptorIni_HDSXon = "XonXoff"
    Public Const DiscriptorIni_HDSRTSXon = "RTSCTSXoXoff"
    Public Const DiscriptorIni_StartPos = "StartPos"
    Public Const DiscriptorIni_EndPos = "EndPos"
    Public Const DiscriptorIni_EndChr1 = "EndChr1"
    Public Const DiscriptorIni_EndChr2 = "EndChr2"
    Public Const DiscriptorIni_DisableAll = "DisableAll"
    Public Const DiscriptorIni_SendStr = "SendStr"
    Public Const DiscriptorIni_IdentStr = "IdentStr"
    Public Const DiscriptorIni_InitStr = "InitStr"
    Public Const DiscriptorIni_DeinitStr = "DeinitStr"
    Public Const DiscriptorIni_Artikelnr = "Artikelnr"
    Public Const DiscriptorIni_Info = "Info"
    Public Const DiscriptorIni_Tastatur = "Tastaturinterface"
    Public Const DiscriptorIni_Enable = "Enable"
    Public Const DiscriptorIni_UsrRTS = "UsrRTS"
    Public Const DiscriptorIni_RTS = "RTS"
    Public Const DiscriptorIni_DTR = "DTR"
    Public Const DiscriptorIni_DTRDatenanforderung = "DTR Datenanforderung"
    Public Const GlobIni_COM = "COM"
    Public Const GlobIni_COMx = "COMx"

    Public Const GlobIni_Discriptor = "Discriptor"

    Public Const GlobIni_Interface = "Interface"
    Public Const GlobIni_Info = "Info"

    Public Const GlobIni_Kundendaten = "Kundendaten"
    Public Const GlobIni_Name = "Name"
    Public Const GlobIni_Werk = "Werk"
    Public Const GlobIni_Adresse = "Adresse"
    Public Const GlobIni_Ort = "Ort"
    Public Const GlobIni_Pruefplatz = "Pruefplatz"
    Public Const GlobIni_PPDaten = "PPDaten"
    Public Const GlobIni_PPAktName = "aktueller PPName"
    Public Const GlobIni_Nation = "Nation"

    'Project.ini
    Public Const ProjectIni_AllgmeineDaten = "Allgemeine Daten"
    ''' <summary>
    ''' Several of these key texts contain spaces. INI key lookup through the profile APIs allows
    ''' spaces and ignores case, so only the spelling of the words must match.
    ''' </summary>
    Public Const ProjectIni_AnzSTP = "Stichprobengroesse"
    Public Const ProjectIni_AnzMerk = "Anzahl Merkmale"
    Public Const ProjectIni_MerkWechsel = "Merkmal wechseln"
    Public Const ProjectIni_MerkNichtWechseln = "Merkmal nicht wechseln"
    Public Const ProjectIni_MehrstellenMVR = "MehrstellenMVR"
    Public Const ProjectIni_TBPfad = "Pfad Teilebild"
    Public Const ProjectIni_AnzeigeEW = "Anzeige Einzelwerte"
    Public Const ProjectIni_AnzeigeSaeule = "Anzeige Saeule"
    Public Const ProjectIni_AnzeigeGrafik = "Anzeige Grafik"
    Public Const ProjectIni_AnzeigeHis = "Anzeige Histogram"
    Public Const ProjectIni_AnzeigeRk = "Anzeige Regelkarte"
    Public Const ProjectIni_AnzeigeGesStat = "Anzeige GesamtStatistik"
    Public Const ProjectIni_AnzeigeMulti = "Anzeige Multianzeige"
    Public Const ProjectIni_PPKurzBez = "PP Kurzbezeichnung"
    Public Const ProjectIni_AnzNachKomma = "Anzahl Nachkommastellen"
    Public Const ProjectIni_EGVoreinstellung = "EG Voreinstellung"

    Public Const ProjectIni_NoAblage = "keine Datenablage"
    Public Const ProjectIni_TXTAblage = "Datenablage txt"
    Public Const ProjectIni_CSVAblage = "Datenablage csv"
    Public Const ProjectIni_DFDAblage = "Datenablage dfd"
    Public Const ProjectIni_DFQAblage = "Datenablage dfq"
    Public Const ProjectIni_DatAblagePfad = "Pfad Datenablage"

    Public Const ProjectIni_RefStart = "Referenzmessung nach Start"
    Public Const ProjectIni_RefMuss = "Referenzmessung erzwingen"
    Public Const ProjectIni_RefStueck = "Referenzmessung nach Stueckzahl"
    Public Const ProjectIni_RefZeit = "Referenzmessung nach Zeit"
    Public Const ProjectIni_RefTicks = "RefTicks"
    Public Const ProjectIni_RefAnzStueck = "RefAnzStueck"

    Public Const ProjectIni_Kurzwahl = "Kurzwahl"

    Public Const ProjektIni_DiscriptorAktName = "DiscriptorName"

    Public Const ProjectIni_AllgStatDaten = "Allgemeine Statistikdaten"
    Public Const ProjectIni_TNr = "TNr"
    Public Const ProjectIni_TBez = "TBez"
    Public Const ProjectIni_TKBez = "TKBez"
    Public Const ProjectIni_ZNr = "ZNr"
    Public Const ProjectIni_ZIndex = "ZIndex"
    Public Const ProjectIni_KBez = "KBez"
    Public Const ProjectIni_MNr = "MNr"
    Public Const ProjectIni_MBez = "MBez"
    Public Const ProjectIni_MOrt = "MOrt"
    Public Const ProjectIni_AG = "Ag"
    Public Const ProjectIni_Vr = "Vr"
    Public Const ProjectIni_Pe = "Pe"
    Public Const ProjectIni_Pg = "Pg"
    Public Const ProjectIni_Ch = "Ch"
    Public Const ProjectIni_PN = "PN"

    Public Const ProjectIni_Formular = "FText"
    Public Const ProjectIni_FText1 = "Txt1"
    Public Const ProjectIni_FText2 = "Txt2"
    Public Const ProjectIni_FText3 = "Txt3"
    Public Const ProjectIni_FText4 = "Txt4"
    Public Const ProjectIni_FText5 = "Txt5"

    Public Const ProjectIni_MDaten = "MDaten"
    Public Const ProjectIni_MerkDefault = "MerkmalDefault"
    Public Const ProjectIni_DEFAULT = "default"

#End Region

    Public Const DefaultName = "Example Tooling"
    Public KundenName As String
    Public KundenWerk As String
    Public KundenAdresse As String
    Public KundenOrt As String
    Public VorrichtungsBez As String

    'Variable aus Discriptor-Ini laden
    Public COMPort As Object
    Public BaudRate As Object
    Public DatenBit As Object
    Public StopBit As Object
    Public Parity As Object

    'Neue Variable für Discriptor
    Public Discriptorname As String
    Public DiscriptorBezeichnung As String
    Public DiscriptorArtikelnr As String
    Public DiscriptorAnzKanal As Integer
    Public DiscriptorAnzNachkomma As Integer
    Public DiscriptorFaktor As Single
    Public DiscriptorHDSnone As Boolean
    Public DiscriptorHDSRTS As Boolean
    Public DiscriptorHDSXon As Boolean
    Public DiscriptorHDSRTSXon As Boolean
    Public DiscriptorStartPos As Integer
    Public DiscriptorEndPos As Integer
    Public DiscriptorEndChr1 As Integer
    Public DiscriptorEndChr2 As Integer
    Public DiscriptorDisableAll As String
    Public DiscriptorInfoStr As String
    Public DiscriptorTastatur As Boolean
    Public DiscriptorUsrRTS As Boolean
    Public DiscriptorRTS As Boolean
    Public DiscriptorDTR As Boolean
    Public DiscriptorDTRDatenanforderung As Boolean
    Public DiscriptorEnable As Boolean

    ''' <summary>
    ''' Each of these four arrays has 17 slots, indices 0 to 16. The literal 16 equals MaxAnzKanal
    ''' but is not tied to it, so changing that constant does not resize these arrays.
    ''' </summary>
    Public DiscriptorSendStr(16) As String
    Public DiscriptorIdentStr(16) As String
    Public DiscriptorInitStr(16) As String
    Public DiscriptorDeinitStr(16) As String

    Public Const CodeSuperUser = "<SUPERUSER_CODE>"
    ''' <summary>
    ''' This is a four-character string, not a number, so the leading zeros are kept and comparisons
    ''' against it are textual.
    ''' </summary>
    Public Const DefAdministrator = "0000"

    'Allg. Stichprobendaten
    Public PFText(5) As String
    Public AllgAnzSTP As Integer
    Public AllgAnzMerk As Integer
    Public AllgMerkWechsel As Boolean
    Public AllgMerkNichtWechsel As Boolean
    Public AllgMehrstellenMVR As Boolean
    Public AllgPfadTB As String
    Public AllgAnzeigeEW As Boolean
    Public AllgAnzeigeSaeule As Boolean
    Public AllgAnzeigeGrafik As Boolean
    Public AllgAnzeigeHis As Boolean
    Public AllgAnzeigeRK As Boolean
    Public AllgAnzeigeGesStat As Boolean
    Public AllgAnzeigeMulti As Boolean
    ''' <summary>
    ''' VBFixedString affects only VB record I/O such as FilePut and FileGet, where the field is
    ''' written as exactly 14 characters, padded or cut. In ordinary assignments the string keeps
    ''' its real length.
    ''' </summary>
    <VBFixedString(14)> Public AllgPPKurzBezeichnug As String
    Public AllgAnzNachkomma As Integer
    Public AllgEGVoreinstellung As Single

    Public AllgKeineDatenablage As Boolean
    Public AllgTXTDatenablage As Boolean
    Public AllgCSVDatenablage As Boolean
    Public AllgDFDDatenablage As Boolean
    Public AllgDFQDatenablage As Boolean
    Public AllgPfadDatenablage As String

    Public AllgRefStart As Boolean
    Public AllgRefMuss As Boolean
    Public AllgRefStueck As Long
    Public AllgRefZeit As Long
    Public AllgRefTicks As Long
    Public AllgRefAnzStueck As Long

    Public AllgKurzwahl As Boolean

    'Allg. Statistikdaten
    Public ASD_TeilNr As String
    Public ASD_TeilBez As String
    Public ASD_TeilKBez As String
    Public ASD_ZNr As String
    Public ASD_ZIndex As String
    Public ASD_KuBez As String
    Public ASD_MaNr As String
    Public ASD_MaBez As String
    Public ASD_MaOrt As String
    Public ASD_AGang As String
    Public ASD_Vorr As String
    Public ASD_PeBez As String
    Public ASD_PgBez As String
    Public ASD_Charge As String
    Public ASD_PName As String

    'Datagridview Einzelwerte
    Public LastEW As Long
    Public LastAuftrag As String
    Public LastPruefername As String
    Public AuswAnzSTP As Long

    ''' <summary>
    ''' This array is declared without bounds, so it is Nothing until ReDim or an assignment;
    ''' calling UBound on it before then throws.
    ''' </summary>
    Public TempEinzelwerte() As DataGridViewMWEinzelwerte
    Public AktRowMerk As Integer
    Public LastRowMerk As Integer
    ''' <summary>
    ''' Holds one measured-value record, the element type of the arrays above. The two
    ''' VBFixedString(20) fields give the structure a fixed length when written with FilePut, which
    ''' random-access record files require.
    ''' </summary>
    Structure DataGridViewMWEinzelwerte
        Public Datum As Date
        Public attributiv As Boolean
        Public IstWert As Single
        Public AttributOK As Boolean
        Public Tag As Integer
        <VBFixedString(20)> Public Auftrag As String
        <VBFixedString(20)> Public Pruefername As String
    End Structure

    ''' <summary>
    ''' The initial value 1 equals AnzeigeEW, so the first display constant is selected at start.
    ''' </summary>
    Public AnzeigeAuswahl As Integer = 1

    ''' <summary>
    ''' These three status codes are 1, 2 and 3. GesStatStatus starts at 1, which equals StatusGut.
    ''' </summary>
    Public Const StatusGut As Integer = 1
    Public Const StatusAus As Integer = 2
    Public Const StatusNach As Integer = 3

    Public GesStatStatus As Integer = 1

    ''' <summary>
    ''' The six display codes run consecutively from 1 to 6, so a selection can be range-checked
    ''' against 1..6.
    ''' </summary>
    Public Const AnzeigeEW As Integer = 1
    Public Const AnzeigeSaeule As Integer = 2
    Public Const AnzeigeTB As Integer = 3
    Public Const AnzeigeHis As Integer = 4
    Public Const AnzeigeRK As Integer = 5
    Public Const AnzeigeGesStat As Integer = 6

    'Auswertungsvariablen
    Public AuswPruefer As String
    Public AuswAuftrag As String
    ''' <summary>
    ''' Date fields without an initializer hold Date.MinValue until assigned.
    ''' </summary>
    Public AuswDatumVom As Date
    Public AuswDatumBis As Date
    Public AuswTimeVom As Date
    Public AuswTimeBis As Date

    Public ZumErstenMalFormMessen As Boolean

    'Sleep-API zum verzögern des Programms
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    'Variablen zur Erzeugung des CSV File
    Public CSVSeparator As String

    Public CenturyBegin As DateTime = #1/1/2010#

    Public Const LOCALE_SLIST = 12

    Public ProductId As Integer

    Public DemoMTText As String
    Public BramelinLink As String

    Public KuOp001 As Boolean
    Public KuOp001NoCP As Boolean

    Public LogoPath As String
    Public Const ProjectIni_LogoPath = "LogoPath"

End Module
