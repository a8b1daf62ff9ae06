Imports System.Windows.Forms

' Language, codewords, customer data, descriptors, options and help through the
' program's own menu handlers and forms, then the rules they rest on.
Public Class EinstellungenTests

    Private Shared Function Bibliothek(Sprache As Object) As Object
        Sprache.IniDLL()
        Return Sprache
    End Function

    Private Shared Function GlobalIniWert(Abschnitt As String, Schluessel As String) As String
        Return GetPrivINI(MeDirectoryPath & GlobalIni, Abschnitt, Schluessel, "")
    End Function

    ' Each Sprache menu item switches the texts and stores its code; a restart reads it back.
    <Fact>
    Public Sub SpracheWechselnUndNachNeustartBehalten()
        NeuerProgrammordner()
        DemoDescriptorWaehlen()
        Discriptorname = "demomode.dcp"
        Dim Fenster = Hauptfenster()
        ' Each tuple holds the menu handler's name, the code it must store and an initialised
        ' library whose texts the forms must then show; German comes last, so the Polish step
        ' afterwards starts from German texts.
        Dim Wahl As New List(Of Tuple(Of String, String, Object)) From {
            Tuple.Create("mnuEnglischITEM_Click", "GB", Bibliothek(New SPC_DLL2_GB.SPC_Sprach_DLL)),
            Tuple.Create("mnuFranzITEM_Click", "FR", Bibliothek(New SPC_DLL2_FR.SPC_Sprach_DLL)),
            Tuple.Create("mnuSpanischITEM_Click", "ES", Bibliothek(New SPC_DLL2_ES.SPC_Sprach_DLL)),
            Tuple.Create("mnuItaliITEM_Click", "IT", Bibliothek(New SPC_DLL2_IT.SPC_Sprach_DLL)),
            Tuple.Create("mnuDänischITEM_Click", "DK", Bibliothek(New SPC_DLL2_DK.SPC_Sprach_DLL)),
            Tuple.Create("nmuDeutschITEM_Click", "DE", Bibliothek(New SPC_DLL2_DE.SPC_Sprach_DLL))}

        For Each w In Wahl
            ' The handler is invoked by its name with no sender, as a menu click would run it.
            Aufrufen(Fenster, w.Item1, Nothing, EventArgs.Empty)
            Assert.Equal(w.Item2, GlobalIniWert(GlobIni_Nation, GlobIni_Nation))
            ' The menu caption and the contact entry must both come from the library just chosen,
            ' and the contact entry carries "/Update" appended to its text.
            Assert.Equal(w.Item3.LoadText(100), Fenster.mnuSpracheITEM.Text)
            Assert.Equal(w.Item3.LoadText(133) & "/Update", Fenster.KontaktMenuItem1.Text)
            ' The window title must contain the descriptor's interface name as stored under the
            ' chosen nation code.
            Assert.Contains(GetPrivINI(Descriptorpath & "\demomode.dcp", GlobIni_Interface, w.Item2, "?"), Fenster.Text)
            Dim Kunde As New FormKundendaten
            ' A newly created customer form is translated by its own Sprache_anpassen, so its
            ' title must also follow the switch.
            Aufrufen(Kunde, "Sprache_anpassen")
            Assert.Equal(w.Item3.LoadText(1000), Kunde.Text)
            ' NationKenn is cleared first, so the value that GetNation gives must come from the
            ' stored code and not from the state the click left behind.
            NationKenn = ""
            GetNation()
            Assert.Equal(w.Item2, NationKenn)
        Next

        ' Polish is only stored: the texts stay German.
        Aufrufen(Fenster, "mnuPolnischITEM_Click", Nothing, EventArgs.Empty)
        Assert.Equal("PL", GlobalIniWert(GlobIni_Nation, GlobIni_Nation))
        Assert.True(Fenster.mnuPolnischITEM.Checked)
        ' The German item loses its check mark even though the German texts stay in place.
        Assert.False(Fenster.mnuDeutschITEM.Checked)
        ' This holds only because German was the last library loaded in the loop above.
        Assert.Equal("Sprache", Fenster.mnuSpracheITEM.Text)
    End Sub

    ' FormCodewort stores a new codeword only after the old one and a matching repeat.
    <Fact>
    Public Sub CodewortAendern()
        NeuerProgrammordner()
        InitSprachDLL(0)
        ' A Tag of "1" makes the form change the administrator codeword; with library index 0 its
        ' title is the German caption.
        Dim Aendern As New FormCodewort With {.Tag = "1"}
        Aufrufen(Aendern, "FormCodewort_Load", Nothing, EventArgs.Empty)
        Assert.Equal("Administrator Codewort ändern", Aendern.Text)

        ' The default administrator codeword is accepted as the old one for the first change.
        Aendern.TxtAltesCodewort.Text = DefAdministrator
        Aendern.TxtNeuesCodewort.Text = "4711"
        Aendern.TxtWiederholung.Text = "4712"
        ' With a repeat that differs by one digit, nothing is stored and the repeat field is
        ' emptied for a new try.
        Aufrufen(Aendern, "CmdUebernahme_Click", Nothing, EventArgs.Empty)
        Assert.Equal("", GlobalIniWert(GlobIni_Admin, GlobIni_Passwort1))
        Assert.Equal("", Aendern.TxtWiederholung.Text)

        Aendern.TxtWiederholung.Text = "4711"
        Aufrufen(Aendern, "CmdUebernahme_Click", Nothing, EventArgs.Empty)
        ' Once old, new and repeat agree, the codeword goes under Passwort1 and Passwort2 stays
        ' untouched.
        Assert.Equal("4711", GlobalIniWert(GlobIni_Admin, GlobIni_Passwort1))
        Assert.Equal("", GlobalIniWert(GlobIni_Admin, GlobIni_Passwort2))

        ' The next change must give the new codeword as the old one.
        Aendern.TxtAltesCodewort.Text = "4711"
        Aendern.TxtNeuesCodewort.Text = "0815"
        Aendern.TxtWiederholung.Text = "0815"
        Aufrufen(Aendern, "CmdUebernahme_Click", Nothing, EventArgs.Empty)
        Assert.Equal("0815", GlobalIniWert(GlobIni_Admin, GlobIni_Passwort1))
    End Sub

    ' FormKundendaten stores the customer data; the title and a restart show them.
    <Fact>
    Public Sub KundendatenBearbeitenUndImTitelSehen()
        NeuerProgrammordner()
        InitSprachDLL(1)
        KundenName = "Kunde A"
        Dim Kunde As New FormKundendaten
        ' Load fills the name field from the global KundenName that was set just before.
        Aufrufen(Kunde, "FormKundendaten_Load", Nothing, EventArgs.Empty)
        Assert.Equal("Kunde A", Kunde.TxtKundenName.Text)
        Kunde.TxtKundenName.Text = "Firma Muster"
        Kunde.TxtWerk.Text = "Werk 2"
        Kunde.TxtAdresse.Text = "Hauptstrasse 1"
        Kunde.TxtOrt.Text = "Ulm"
        Kunde.TxtPruefplatz.Text = "Platz 7"
        Aufrufen(Kunde, "CmdUebernahme_Click", Nothing, EventArgs.Empty)

        ' The header text joins name, plant, place and test station with " - "; the address is not
        ' part of it.
        Assert.StartsWith("Firma Muster - Werk 2 - Ulm - Platz 7", Kopfdatenaktuallisieren())
        ' Clearing both globals before GetKundenDaten proves that they are read back from storage.
        KundenName = "" : KundenAdresse = ""
        GetKundenDaten()
        Assert.Equal("Firma Muster", KundenName)
        Assert.Equal("Hauptstrasse 1", KundenAdresse)
        Assert.Equal("Platz 7", GlobalIniWert(GlobIni_Kundendaten, GlobIni_Pruefplatz))
    End Sub

    ' A descriptor is created, edited and saved in FormMessinterfaceSelect, found again
    ' through FormAuswahlDiscriptor and chosen for the plan in FormAllgPPDaten.
    <Fact>
    Public Sub DescriptorAnlegenBearbeitenAuswaehlenUndFuerDenPruefplanNehmen()
        NeuerProgrammordner()
        DemoDescriptorWaehlen()
        InitSprachDLL(0)
        NationKenn = NationDE
        Discriptorname = "demomode.dcp"
        COMPort = "1"
        GetAktPPName()
        GetAllgDaten()
        ' This is the project's default instance of the form, so FormAuswahlDiscriptor, which is
        ' created below, can write its choice into this same instance's Tag.
        Dim Verwaltung = SPC_Software.My.MyProject.Forms.FormMessinterfaceSelect
        Aufrufen(Verwaltung, "FormMessinterfaceSelect_Load", Nothing, EventArgs.Empty)
        ' The current descriptor is shown without its extension.
        Assert.Equal("demomode", Verwaltung.TxtAktDiscName.Text)
        Assert.Equal("Demo Tastatur", Verwaltung.ComboBoxInterfaceliste.Text)

        ' CmdNeu after the name "Messuhr" is typed into its InputBox.
        Aufrufen(Verwaltung, "SchreibeDescriptor", "Messuhr.dcp")
        ' The new, empty descriptor is loaded into the controls before they are edited, so that
        ' CmdUebernahme saves into it.
        Aufrufen(Verwaltung, "ZeigeDescriptor", "Messuhr.dcp")
        Verwaltung.ComboBoxInterfaceliste.Text = "Messuhr A"
        ' A descriptor's article numbers are kept as one list separated by semicolons.
        Verwaltung.ComboBoxArtikelNrListe.Text = "4711-1;4711-2"
        Verwaltung.ComboBoxBaud.Text = "4800"
        Verwaltung.TxtSend2.Text = "?2"
        Aufrufen(Verwaltung, "CmdUebernahme_Click", Nothing, EventArgs.Empty)

        ' Selecting by article number in FormAuswahlDiscriptor, then CmdSelect shows it.
        Aufrufen(Verwaltung, "ZeigeDescriptor", "demomode.dcp")
        Dim Auswahl As New FormAuswahlDiscriptor
        Aufrufen(Auswahl, "FormAuswahlDiscriptor_Load", Nothing, EventArgs.Empty)
        ' Only a whole entry of the list selects: a part of an article number selects nothing.
        Auswahl.ComboBoxArtikel.Text = "4711"
        ' Typing "4711" matches neither "4711-1" nor "4711-2" as a whole, so no descriptor is
        ' chosen.
        Assert.Equal("", Auswahl.ComboBoxDiscriptor.Text)
        Auswahl.ComboBoxArtikel.Text = "4711-2"
        ' The choice lands in the default editor's Tag without the extension, which is why the
        ' next line appends Discriptorextension.
        Assert.Equal("Messuhr", Verwaltung.Tag)
        Aufrufen(Verwaltung, "ZeigeDescriptor", Verwaltung.Tag & Discriptorextension)
        Assert.Equal("Messuhr A", Verwaltung.ComboBoxInterfaceliste.Text)
        Assert.Equal("?2", Verwaltung.TxtSend2.Text)

        Dim Plandaten As New FormAllgPPDaten
        Aufrufen(Plandaten, "FormAllgPPDaten_Load", Nothing, EventArgs.Empty)
        ' The plan form lists the descriptors by name without ".dcp".
        Assert.Contains("Messuhr", Plandaten.ComboBoxDiscriptorwahl.Items.Cast(Of String)())
        Plandaten.ComboBoxDiscriptorwahl.Text = "Messuhr"
        Aufrufen(Plandaten, "CmdUebernahme_Click", Nothing, EventArgs.Empty)
        Discriptorname = ""
        ' Discriptorname is cleared first, so GetDiscriptorName must read the plan's choice back,
        ' now with the extension added.
        GetDiscriptorName()
        Assert.Equal("Messuhr.dcp", Discriptorname)
        ' GetInterfacedaten loads the chosen descriptor into the globals, and each of them must
        ' match what was typed into the editor.
        GetInterfacedaten()
        Assert.Equal("Messuhr A", DiscriptorBezeichnung)
        Assert.Equal("4800", BaudRate)
        Assert.Equal("?2", DiscriptorSendStr(2))
    End Sub

    ' "Cp Cm ausblenden" toggles KuOp001NoCP, stores it and keeps it over a restart.
    <Fact>
    Public Sub CpCmAusblendenUmschaltenUndBehalten()
        NeuerProgrammordner()
        Dim Fenster = Hauptfenster()
        ' The flag and the check mark are both reset, so that the click turns the option on.
        KuOp001NoCP = False
        Fenster.mnuCpCmAusblendenITEM.Checked = False
        Aufrufen(Fenster, "mnuCpCmAusblendenITEM_Click", Nothing, EventArgs.Empty)
        Assert.True(KuOp001NoCP)
        ' Both are cleared again, so that GetKuOptionen must restore the flag and also the menu
        ' check from storage.
        KuOp001NoCP = False
        Fenster.mnuCpCmAusblendenITEM.Checked = False
        GetKuOptionen()
        Assert.True(KuOp001NoCP)
        Assert.True(Fenster.mnuCpCmAusblendenITEM.Checked)
        ' A second click turns the option off and stores that, which the following read confirms.
        Aufrufen(Fenster, "mnuCpCmAusblendenITEM_Click", Nothing, EventArgs.Empty)
        GetKuOptionen()
        Assert.False(KuOp001NoCP)
    End Sub

    ' The help forms fill themselves in the current language.
    <Fact>
    Public Sub HilfeFormulare()
        NeuerProgrammordner()
        ' Library index 3 pairs with the Spanish library created next, whose texts every help form
        ' below must show.
        InitSprachDLL(3)
        Dim Spanisch = Bibliothek(New SPC_DLL2_ES.SPC_Sprach_DLL)
        ' The manual form takes its file name from the main window's HelpProvider.
        Hauptfenster().HelpProvider1.HelpNamespace = MeDirectoryPath & "\Lormenia SPC GB.chm"

        Dim Handbuch As New FormHanduch
        Aufrufen(Handbuch, "FormHanduch_Load", Nothing, EventArgs.Empty)
        Assert.Equal(Spanisch.LoadText(132), Handbuch.Text)
        Assert.EndsWith("Lormenia SPC GB.chm", Handbuch.LblDatei.Text)

        Dim Kontakt As New FormKontakt
        Aufrufen(Kontakt, "FormKontakt_Load", Nothing, EventArgs.Empty)
        Assert.Equal(Spanisch.LoadText(1100), Kontakt.Text)
        Assert.Contains(SPC_Software.My.Application.Info.Version.ToString, Kontakt.LabelVersion.Text)

        Dim Version As New AboutBox1
        Aufrufen(Version, "AboutBox1_Load", Nothing, EventArgs.Empty)
        Assert.StartsWith(Spanisch.LoadText(2600), Version.TextBoxDescription.Text)

        ' FormWeb is only loaded with an empty link; the test asks no more than that Load runs
        ' through.
        BramelinLink = ""
        Dim Web As New FormWeb
        Aufrufen(Web, "FormWeb_Load", Nothing, EventArgs.Empty)

        ' The error number appears in parentheses after the status text, and the demo descriptor
        ' ticks the demo box.
        DongelError = 9999
        Discriptorname = "demomode.dcp"
        Dim Schluessel As New FormSGLock
        Aufrufen(Schluessel, "FormSGLock_Load", Nothing, EventArgs.Empty)
        Assert.Equal(Spanisch.LoadText(3201) & " (9999)", Schluessel.LblStatus.Text)
        Assert.True(Schluessel.CheckBoxDemo.Checked)
        ' The error is reset because the global outlives this test.
        DongelError = 0
    End Sub

    ' Rule: InitSprachDLL loads English when the chosen library fails, here because its file is
    ' missing from the program folder (run in an application domain of its own).
    <Fact>
    Public Sub SpracheFaelltAufEnglischZurueckWennEineBibliothekFehlt()
        Dim Ordner = NeuerProgrammordner()
        ' Only the program, the tests and the English library are copied, so the French library
        ' cannot be found from that folder.
        For Each Datei In {"SPCSoftware.exe", "SPCSoftware.Tests.dll", "SPC_DLL2_GB.dll"}
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Datei), IO.Path.Combine(Ordner, Datei))
        Next
        ' The new domain's ApplicationBase is that folder, so assemblies are loaded from there.
        Dim Domaene = AppDomain.CreateDomain("OhneFR", Nothing, New AppDomainSetup With {.ApplicationBase = Ordner})
        Try
            ' The call runs in the other domain, where the program's globals are separate; its
            ' result comes back through the domain's data slot "Text".
            Domaene.DoCallBack(AddressOf OhneFranzoesisch.FranzoesischWaehlen)
            Assert.Equal("Language", Domaene.GetData("Text"))
        Finally
            ' Unloading in Finally frees the domain even when the assertion fails.
            AppDomain.Unload(Domaene)
        End Try
    End Sub

    ' Rule: every key the editor writes comes back through GetInterfacedaten, and a missing key
    ' gives the same default in the editor and in GetInterfacedaten.
    <Fact>
    Public Sub DescriptorDesEditorsLiestGetInterfacedatenZurueck()
        NeuerProgrammordner()
        MakeDir()
        InitSprachDLL(1)
        NationKenn = NationGB
        Dim Editor As New FormMessinterfaceSelect
        ' The editor's lists are filled before any control is set or read.
        Aufrufen(Editor, "ListenFuellen")

        ' Defaults: a descriptor without keys, read directly and after the editor saved it.
        Discriptorname = "Leer.dcp"
        ' In the first pass the defaults come from a file with no keys; in the second they come
        ' from the same file after the editor has shown and saved it, and both passes must give
        ' the same values.
        For Durchgang = 1 To 2
            GetInterfacedaten()
            ' The serial defaults are 9600 baud, 8 data bits, 1 stop bit and no parity.
            Assert.Equal({"", "", "", "9600", "8", "1", "None"}, New String() {DiscriptorBezeichnung, DiscriptorArtikelnr, DiscriptorInfoStr, BaudRate, DatenBit, StopBit, Parity})
            ' One channel, two decimals, field positions 1 to 255, and end characters 13 and 10,
            ' which are CR and LF.
            Assert.Equal({1, 2, 1, 255, 13, 10}, {DiscriptorAnzKanal, DiscriptorAnzNachkomma, DiscriptorStartPos, DiscriptorEndPos, DiscriptorEndChr1, DiscriptorEndChr2})
            Assert.Equal(1.0F, DiscriptorFaktor)
            ' Without keys, "no handshake" and Enable are on and every other switch is off.
            Assert.Equal({True, False, False, False, False, False, False, False, False, True}, {DiscriptorHDSnone, DiscriptorHDSRTS, DiscriptorHDSXon, DiscriptorHDSRTSXon, DiscriptorRTS, DiscriptorUsrRTS, DiscriptorDTR, DiscriptorDTRDatenanforderung, DiscriptorTastatur, DiscriptorEnable})
            Assert.Equal("", DiscriptorDisableAll & DiscriptorSendStr(16) & DiscriptorDeinitStr(1))
            Assert.Equal("1", COMPort)
            ' Showing and then saving "Leer.dcp" writes the editor's own defaults into it for the
            ' second pass.
            Aufrufen(Editor, "ZeigeDescriptor", "Leer.dcp")
            Aufrufen(Editor, "SchreibeDescriptor", "Leer.dcp")
        Next

        ' Every control set, saved, read back.
        Editor.ComboBoxInterfaceliste.Text = "Gauge A"
        Editor.ComboBoxArtikelNrListe.Text = "A1;B2"
        Editor.TxtBoxInfo.Text = "two channels"
        Editor.ComboBoxBaud.Text = "19200"
        Editor.ComboBoxDaten.Text = "7"
        Editor.ComboBoxStopp.Text = "2"
        Editor.ComboBoxParity.Text = "Even"
        ' The RTS/XOn button must come back as HDSRTSXon alone, with HDSnone off, as checked
        ' further down.
        Editor.RadioButtonRTSXOn.Checked = True
        Editor.CheckBoxRTS.Checked = True
        Editor.CheckBoxUSRRTS.Checked = True
        Editor.CheckBoxDTR.Checked = True
        Editor.CheckBoxDTRAnforderung.Checked = True
        Editor.TxtAnzKanal.Text = "3"
        Editor.TxtAnzNachkomma.Text = "4"
        Editor.TxtAnfPos.Text = "3"
        Editor.TxtEndPos.Text = "9"
        Editor.TxtFaktor.Text = "0.5"
        ' Only the leading number of an end-character entry is stored: "3 ETX" reads back as 3 and
        ' "4 EOT" as 4.
        Editor.ComboBoxEndZeichen1.Text = "3 ETX"
        Editor.ComboBoxEndzeichen2.Text = "4 EOT"
        Editor.TxtDisableAll.Text = "1"
        ' Each channel's four boxes get a different letter plus the channel number, so any mix-up
        ' of channel or kind makes the check below fail.
        For i = 1 To MaxAnzKanal
            Editor.Controls.Find("TxtSend" & i, True)(0).Text = "S" & i
            Editor.Controls.Find("TxtIdent" & i, True)(0).Text = "I" & i
            Editor.Controls.Find("TxtInit" & i, True)(0).Text = "N" & i
            Editor.Controls.Find("TxtDeInit" & i, True)(0).Text = "D" & i
        Next
        ' The settings are saved under a new name and read through GetInterfacedaten, never
        ' through the editor.
        Aufrufen(Editor, "SchreibeDescriptor", "Voll.dcp")
        Discriptorname = "Voll.dcp"
        GetInterfacedaten()

        Assert.Equal({"Gauge A", "A1;B2", "two channels", "19200", "7", "2", "Even", "1"}, New String() {DiscriptorBezeichnung, DiscriptorArtikelnr, DiscriptorInfoStr, BaudRate, DatenBit, StopBit, Parity, DiscriptorDisableAll})
        Assert.Equal({3, 4, 3, 9, 3, 4}, {DiscriptorAnzKanal, DiscriptorAnzNachkomma, DiscriptorStartPos, DiscriptorEndPos, DiscriptorEndChr1, DiscriptorEndChr2})
        Assert.Equal(0.5F, DiscriptorFaktor)
        Assert.Equal({False, False, False, True, True, True, True, True}, {DiscriptorHDSnone, DiscriptorHDSRTS, DiscriptorHDSXon, DiscriptorHDSRTSXon, DiscriptorRTS, DiscriptorUsrRTS, DiscriptorDTR, DiscriptorDTRDatenanforderung})
        ' The name goes under every nation code that has none yet.
        Assert.Equal("Gauge A", GetPrivINI(Descriptorpath & "\Voll.dcp", GlobIni_Interface, NationDK, ""))
        ' Every channel from 1 to MaxAnzKanal must return its send, ident, init and deinit strings
        ' unchanged.
        For i = 1 To MaxAnzKanal
            Assert.Equal({"S" & i, "I" & i, "N" & i, "D" & i}, {DiscriptorSendStr(i), DiscriptorIdentStr(i), DiscriptorInitStr(i), DiscriptorDeinitStr(i)})
        Next
    End Sub

    ' Rule: a stored code without a language library (PL, NL, CZ, SK, SI) starts in German; the
    ' stored choice itself stays.
    <Fact>
    Public Sub GetNationGibtFuerCodeOhneBibliothekDeutsch()
        NeuerProgrammordner()
        ' For each code the stored value is written straight into the global INI before GetNation
        ' runs.
        For Each Kenn In {NationPL, NationNL, NationCZ, NationSK, NationSI}
            WritePrivStr(MeDirectoryPath & GlobalIni, GlobIni_Nation, GlobIni_Nation, Kenn)
            GetNation()
            Assert.Equal(NationDE, NationKenn)
            Assert.Equal(Kenn, GlobalIniWert(GlobIni_Nation, GlobIni_Nation))
        Next
    End Sub

End Class

''' <summary>Runs in the application domain whose program folder lacks the French library.</summary>
Public Class OhneFranzoesisch
    Public Shared Sub FranzoesischWaehlen()
        ' Index 2 asks for the French library; with its file absent, text 100 must come from
        ' English instead.
        InitSprachDLL(2)
        AppDomain.CurrentDomain.SetData("Text", lngDLL.LoadText(100))
    End Sub
End Class
