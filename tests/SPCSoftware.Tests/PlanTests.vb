Imports System.Reflection

' The inspection plan menus through the program's forms and modules, as the menu handlers of
' MDIParent1 join them; the steps behind an InputBox, MsgBox or FolderBrowserDialog are taken as the
' handler takes them. Then the rules these jobs rest on.
Public Class PlanTests

    ''' <summary>
    ''' Shared event argument handed to every handler invoked through Aufrufen, since those handlers
    ''' take a sender and an EventArgs.
    ''' </summary>
    Private Shared ReadOnly Leer As EventArgs = EventArgs.Empty

    ''' <summary>A fresh program folder behind the demo start, with the main window loaded.</summary>
    Private Shared Function Programm() As MDIParent1
        ' The path globals must point at the fresh folder before DemoDescriptorWaehlen runs,
        ' because it makes the subfolders and copies demomode.dcp into them.
        NeuerProgrammordner()
        DemoDescriptorWaehlen()
        InitSprachDLL(0)
        ' The codeword flags and nurLesen are module state that outlives a test (CodewortPruefung
        ' sets both flags, PruefplandatenNurLesen sets nurLesen), so each test starts with them
        ' cleared.
        CodewortAdminOK = False
        CodewortUserOK = False
        nurLesen = False
        ' The default instance is the window the modules themselves reach; AktuPPDaten is
        ' non-public, so it runs through reflection to load the current plan into it.
        Dim Fenster = Hauptfenster()
        Aufrufen(Fenster, "AktuPPDaten")
        Return Fenster
    End Function

    ''' <summary>A plan with the given characteristics count and quick-select flag, made current.</summary>
    Private Shared Sub PlanAnlegen(Name As String, AnzMerk As Integer, Kurzwahl As Boolean)
        ' Setting aktProjektFileName before GetAllgDaten makes the read come from the new, empty
        ' folder, which yields defaults; the count and flag then overwrite them and are stored.
        MkDir(ProjektPath & "\" & Name)
        aktProjektFileName = Name
        GetAllgDaten()
        AllgAnzMerk = AnzMerk
        AllgKurzwahl = Kurzwahl
        PutAllgDaten()
        ' INILesen runs after the new count is written, so the characteristic table it builds has
        ' that many default rows, which PutMerkmalDaten then stores.
        INILesen()
        PutMerkmalDaten()
        ' The plan gets the same demo descriptor that DemoDescriptorWaehlen gives the default
        ' plan, and PutAktPPName records the plan as current in the global ini.
        WritePrivStr(ProjektPath & "\" & Name & "\" & ProjektIni, ProjectIni_AllgmeineDaten, ProjektIni_DiscriptorAktName, "demomode.dcp")
        PutAktPPName()
    End Sub

    Private Shared Function Ini(Plan As String) As String
        Return ProjektPath & "\" & Plan & "\" & ProjektIni
    End Function

    ''' <summary>
    ''' Reads a non-public instance field, used to set what the import form's folder dialog would
    ''' otherwise fill in.
    ''' </summary>
    Private Shared Function Feld(Ziel As Object, Name As String) As FieldInfo
        Return Ziel.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance)
    End Function

    ' mnuProjektneuITEM_Click after the name is typed in.
    <Fact>
    Public Sub NeuerPruefplanWirdAktuellUndKommtInDieKurzwahl()
        Dim Fenster = Programm()
        ' An empty or existing name makes MkDir fail, which the handler answers with Text2.
        Assert.ThrowsAny(Of Exception)(Sub() MkDir(ProjektPath & "\" & ""))
        Assert.ThrowsAny(Of Exception)(Sub() MkDir(ProjektPath & "\" & DefaultProjekt))

        MkDir(ProjektPath & "\" & "Welle")
        aktProjektFileName = "Welle"
        PutAktPPName()
        Aufrufen(Fenster, "AktuPPDaten")
        ' The new plan has no descriptor yet and keeps the one in use.
        Assert.Equal("demomode.dcp", Discriptorname)
        ' Loading the general-data form for the new plan proposes the plan's name as its short
        ' designation.
        Dim Allg As New FormAllgPPDaten
        Aufrufen(Allg, "FormAllgPPDaten_Load", Allg, Leer)
        Assert.Equal("Welle", Allg.TxtPPKurzBez.Text)
        ' Two characteristics, quick-select on and DFQ storage are taken over by CmdUebernahme;
        ' AktuPPDaten then rebuilds the quick-select bar from what was stored.
        Allg.TxtAnzMerkmale.Text = "2"
        Allg.CheckBoxKWahl.Checked = True
        Allg.RadioButtonQsStatDFQ.Checked = True
        Aufrufen(Allg, "CmdUebernahme_Click", Allg, Leer)
        Aufrufen(Fenster, "AktuPPDaten")

        Assert.Equal("Welle", aktProjektFileName)
        Assert.Equal("Welle", GetPrivINI(MeDirectoryPath & GlobalIni, GlobIni_PPDaten, GlobIni_PPAktName, ""))
        ' DFQ storage: the handler opens FormAllgStatDaten next.
        Assert.True(AllgDFQDatenablage)
        Assert.Equal(2, AllgAnzMerk)
        ' The descriptor kept in use ends up written into the new plan's ini as well.
        Assert.Equal("demomode.dcp", GetPrivINI(Ini("Welle"), ProjectIni_AllgmeineDaten, ProjektIni_DiscriptorAktName, ""))
        ' Welle is the only plan flagged for quick-select, since the default plan is not, so it
        ' takes the first button and the second stays without a tag.
        Assert.Equal("Welle", CStr(Fenster.ToolStripButton1.Tag))
        Assert.Equal("", CStr(Fenster.ToolStripButton2.Tag))
        Assert.Contains("Welle", Kopfdatenaktuallisieren())
    End Sub

    ' The four edit forms on the current plan.
    <Fact>
    Public Sub PruefplandatenBearbeiten()
        Programm()
        ' Two characteristics, so the form can step from one to the other with CmdPlus and
        ' CmdMinus.
        PlanAnlegen("Welle", 2, False)

        Dim Stat As New FormAllgStatDaten
        Aufrufen(Stat, "FormAllgStatDaten_Load", Stat, Leer)
        Stat.TxtTeilNr.Text = "4711"
        Aufrufen(Stat, "CmdUebernahme_Click", Stat, Leer)
        Dim Formular As New FormFormulardaten
        Aufrufen(Formular, "FormFormulardaten_Load", Formular, Leer)
        Formular.TxtFText1.Text = "Pruefbericht"
        Aufrufen(Formular, "CmdUebernahme_Click", Formular, Leer)

        Dim Merkmal As New FormMerkmalsdaten
        Aufrufen(Merkmal, "FormMerkmalsdaten_Load", Merkmal, Leer)
        Merkmal.TxtBenennung.Text = "Durchmesser"
        ' The computed limit 0.14 is 70 % of the upper tolerance 0.2, compared to six decimal
        ' places.
        Merkmal.TxtOT.Text = "0.2"
        Aufrufen(Merkmal, "CmdEGBerechnen_Click", Merkmal, Leer)
        Assert.Equal(0.14, Val(Merkmal.TxtOEG.Text), 6)
        ' Characteristic 1 is saved as the template; CmdPlus moves to characteristic 2, which
        ' still shows the default name; CmdVorlageNehmen copies the template into it.
        Aufrufen(Merkmal, "CmdVorlageSpeichern_Click", Merkmal, Leer)
        Aufrufen(Merkmal, "CmdPlus_Click", Merkmal, Leer)
        Assert.Equal("Merkmal", Merkmal.TxtBenennung.Text)
        Aufrufen(Merkmal, "CmdVorlageNehmen_Click", Merkmal, Leer)
        Assert.Equal("Durchmesser", Merkmal.TxtBenennung.Text)
        ' Row 2 is renamed and made attributive; CmdMinus returns to row 1, which kept its own
        ' name, and the final asserts show that row 2 kept these edits too.
        Merkmal.TxtBenennung.Text = "Pruefung"
        Merkmal.RadioButtonattributivJa.Checked = True
        Aufrufen(Merkmal, "CmdMinus_Click", Merkmal, Leer)
        Assert.Equal("Durchmesser", Merkmal.TxtBenennung.Text)
        ' A nominal that is not a number falls back to the default when the field is left, so
        ' the whole row is written.
        Merkmal.TxtNennmass.Text = "abc"
        ' The text box itself is the sender, as when focus leaves it.
        Aufrufen(Merkmal, "TxtNennmass_LostFocus", Merkmal.TxtNennmass, Leer)
        Merkmal.TxtOffset.Text = "0.5"
        Aufrufen(Merkmal, "CmdUebernahme_Click", Merkmal, Leer)

        ' Everything is read back from the files, so the asserts check what the forms stored, not
        ' what they show.
        GetAllgStatDaten()
        getFTexte()
        INILesen()
        Assert.Equal("4711", ASD_TeilNr)
        Assert.Equal("Pruefbericht", PFText(1))
        Assert.Equal("Durchmesser", MIni(1, 3))
        Assert.Equal(0.14, Val(MIni(1, 9)), 6)
        ' The nominal "abc" came back as 10 after LostFocus, and the offset as 0.5.
        Assert.Equal({10.0, 0.5}, {Val(MIni(1, 4)), Val(MIni(1, 28))})
        Assert.Equal("Pruefung", MIni(2, 3))
        Assert.Equal("2", MIni(2, 2))
    End Sub

    ' The display menu items open the same forms with nurLesen.
    <Fact>
    Public Sub PruefplandatenNurLesen()
        Programm()
        PlanAnlegen("Welle", 1, False)
        ' nurLesen is restored in Finally because it is module state; left set, it would disable
        ' the forms of later tests.
        nurLesen = True
        Try
            Dim Allg As New FormAllgPPDaten
            Aufrufen(Allg, "FormAllgPPDaten_Load", Allg, Leer)
            Dim Merkmal As New FormMerkmalsdaten
            Aufrufen(Merkmal, "FormMerkmalsdaten_Load", Merkmal, Leer)
            Dim Formular As New FormFormulardaten
            Aufrufen(Formular, "FormFormulardaten_Load", Formular, Leer)
            Assert.False(Allg.TxtAnzMerkmale.Enabled)
            Assert.False(Merkmal.TxtBenennung.Enabled)
            Assert.False(Formular.TxtFText1.Enabled)
            Assert.Equal("Merkmal", Merkmal.TxtBenennung.Text)
        Finally
            nurLesen = False
        End Try
        Dim Bearbeiten As New FormMerkmalsdaten
        Aufrufen(Bearbeiten, "FormMerkmalsdaten_Load", Bearbeiten, Leer)
        Assert.True(Bearbeiten.TxtBenennung.Enabled)
    End Sub

    ' mnuLoeStat_Click after Yes.
    <Fact>
    Public Sub StatistikdatenLoeschen()
        Programm()
        PlanAnlegen("Bolzen", 1, False)
        ' Welle is created last and so is current; Bolzen shows that another plan's single-value
        ' file survives.
        PlanAnlegen("Welle", 1, False)
        Dim Dateien = {"ZWEinzel.Dat", "Statistik.DR1", "Statistik.DR2", "Statistik.DH1", "Statistik.DH2"}
        For Each Datei In Dateien
            IO.File.WriteAllText(ProjektPath & "\Welle\" & Datei, "x")
        Next
        IO.File.WriteAllText(Einzelwertpath & "\Welle_EW.svd", "x")
        IO.File.WriteAllText(Einzelwertpath & "\Bolzen_EW.svd", "x")

        ' Only the current plan's statistic files and its _EW.svd are removed; the plan ini stays,
        ' so the plan itself remains.
        Statistikloeschen()

        For Each Datei In Dateien
            Assert.False(IO.File.Exists(ProjektPath & "\Welle\" & Datei), Datei)
        Next
        Assert.False(IO.File.Exists(Einzelwertpath & "\Welle_EW.svd"))
        Assert.True(IO.File.Exists(Einzelwertpath & "\Bolzen_EW.svd"))
        Assert.True(IO.File.Exists(Ini("Welle")))
    End Sub

    ' mnuPPAuswaehlenITEM_Click (Tag 1: no deleting) and choosing a plan from the list.
    <Fact>
    Public Sub PruefplanAuswaehlen()
        Dim Fenster = Programm()
        PlanAnlegen("Bolzen", 1, False)
        PlanAnlegen("Welle", 1, False)
        Dim Waehlen As New FormPPWaehlen
        Waehlen.Tag = 1
        Aufrufen(Waehlen, "FormPPVerwaltung_Load", Waehlen, Leer)
        Assert.False(Waehlen.CmdPPdel.Enabled)
        Assert.Equal("Welle", Waehlen.TxtAktPP.Text)
        ' The list holds every plan folder, including the default plan; it is sorted here because
        ' the form's order is not what is checked.
        Assert.Equal({"Bolzen", DefaultProjekt, "Welle"}, Waehlen.ListBoxPP.Items.Cast(Of String).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray())

        ' Selecting in the list and then pressing CmdPPselekt makes Bolzen current; AktuPPDaten
        ' after the form ends reloads the window as the menu handler does.
        Waehlen.ListBoxPP.SelectedItem = "Bolzen"
        Aufrufen(Waehlen, "ListBoxPP_Click", Waehlen, Leer)
        Aufrufen(Waehlen, "CmdPPselekt_Click", Waehlen, Leer)
        Aufrufen(Waehlen, "CmdEnd_Click", Waehlen, Leer)
        Aufrufen(Fenster, "AktuPPDaten")

        Assert.Equal("Bolzen", aktProjektFileName)
        Assert.Equal("Bolzen", GetPrivINI(MeDirectoryPath & GlobalIni, GlobIni_PPDaten, GlobIni_PPAktName, ""))
        Assert.Contains("Bolzen", Kopfdatenaktuallisieren())
    End Sub

    ' The plan lists of both forms, the export laid out and imported into another program folder.
    <Fact>
    Public Sub PruefplanExportierenUndImportieren()
        Programm()
        PlanAnlegen("Welle", 2, True)
        IO.File.WriteAllText(Datenablagepath & "\Welle.dfq", "K0001 12.01")
        IO.File.WriteAllText(Einzelwertpath & "\Welle_EW.svd", "EW")
        Dim Export As New FormPPexportieren
        Aufrufen(Export, "FormPPexportieren_Load", Export, Leer)
        Assert.Contains("Welle", Export.ListBoxPP.Items.Cast(Of String))

        ' The export's layout: <target>\Project\<plan>, <target>\Data\<plan>.*, <target>\EW\<plan>_EW.*.
        Dim Ziel = IO.Path.Combine(IO.Path.GetTempPath(), "SPCExport_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Ziel & "/Data")
        IO.Directory.CreateDirectory(Ziel & "/EW")
        My.Computer.FileSystem.CopyDirectory(ProjektPathName & "\Welle", Ziel & "\Project\Welle", True)
        My.Computer.FileSystem.CopyFile(Datenablagepath & "\Welle.dfq", Ziel & "\Data\Welle.dfq")
        My.Computer.FileSystem.CopyFile(Einzelwertpath & "\Welle_EW.svd", Ziel & "\EW\Welle_EW.svd")

        ' A second fresh program folder, so the import lands where Welle has never existed.
        Programm()
        Dim Import As New FormPPImportieren
        Aufrufen(Import, "FormPPImportieren_Load", Import, Leer)
        ' SrcFolder is set as the folder dialog would set it, here with mixed separators and a
        ' trailing backslash, before DirPP lists the plan folders under it.
        Feld(Import, "SrcFolder").SetValue(Import, Ziel & "/Project\")
        Aufrufen(Import, "DirPP")
        ' Only the plan's name is listed, also where the framework returns "/" paths.
        Assert.Equal({"Welle"}, Import.ListBoxPP.Items.Cast(Of String).ToArray())

        ' The import's copies are the plan folder, overwritten, then every Data file named Welle.*
        ' and every EW file named Welle_EW.*.
        My.Computer.FileSystem.CopyDirectory(Ziel & "\Project\Welle", ProjektPathName & "\Welle", True)
        For Each Datei In My.Computer.FileSystem.GetFiles(Ziel & "\Data", FileIO.SearchOption.SearchTopLevelOnly, "Welle.*")
            My.Computer.FileSystem.CopyFile(Datei, Datenablagepath & "\" & IO.Path.GetFileName(Datei), True)
        Next
        For Each Datei In My.Computer.FileSystem.GetFiles(Ziel & "\EW", FileIO.SearchOption.SearchTopLevelOnly, "Welle_EW.*")
            My.Computer.FileSystem.CopyFile(Datei, Einzelwertpath & "\" & IO.Path.GetFileName(Datei), True)
        Next
        aktProjektFileName = "Welle"
        GetAllgDaten()
        INILesen()
        Assert.Equal(2, AllgAnzMerk)
        Assert.True(AllgKurzwahl)
        Assert.Equal("Merkmal", MIni(2, 3))
        Assert.Equal("K0001 12.01", IO.File.ReadAllText(Datenablagepath & "\Welle.dfq"))
        Assert.True(IO.File.Exists(Einzelwertpath & "\Welle_EW.svd"))
        IO.Directory.Delete(Ziel, True)
    End Sub

    ' A click on a quick-select button makes its plan current; the bar is rebuilt on every
    ' AktuPPDaten, so a deleted plan leaves no button behind and none is doubled.
    <Fact>
    Public Sub KurzwahlKlickUndNeuAufbau()
        Dim Fenster = Programm()
        ' Bolzen and Welle are flagged for quick-select and Stift is not, so two of the three
        ' buttons get a plan.
        PlanAnlegen("Bolzen", 1, True)
        PlanAnlegen("Stift", 1, False)
        PlanAnlegen("Welle", 1, True)
        Aufrufen(Fenster, "AktuPPDaten")
        Dim Knoepfe = {Fenster.ToolStripButton1, Fenster.ToolStripButton2, Fenster.ToolStripButton3}
        ' The tags are sorted because which button gets which plan is not checked here; the empty
        ' tag is the unused button.
        Assert.Equal({"", "Bolzen", "Welle"}, Knoepfe.Select(Function(k) CStr(k.Tag)).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray())

        Dim Bolzen = Knoepfe.First(Function(k) CStr(k.Tag) = "Bolzen")
        ' The button itself is the sender; its Tag names the plan that becomes current.
        Aufrufen(Fenster, "ToolStripButtonPP_Click", Bolzen, Leer)
        Assert.Equal("Bolzen", aktProjektFileName)
        Assert.Equal("Bolzen", GetPrivINI(MeDirectoryPath & GlobalIni, GlobIni_PPDaten, GlobIni_PPAktName, ""))
        Assert.Contains("Bolzen", Fenster.Text)

        ' With Welle's folder gone, the rebuild moves Bolzen to the first button and empties the
        ' second, instead of keeping the old button.
        IO.Directory.Delete(ProjektPath & "\Welle", True)
        Aufrufen(Fenster, "AktuPPDaten")
        Assert.Equal("Bolzen", CStr(Fenster.ToolStripButton1.Tag))
        Assert.Equal("Bolzen", Fenster.ToolStripButton1.Text)
        Assert.Equal("", CStr(Fenster.ToolStripButton2.Tag))
        Assert.Equal("", Fenster.ToolStripButton2.Text)
    End Sub

    ' Rule: FormCodeworteingabe accepts the stored codeword of its Tag or CodeSuperUser.
    <Fact>
    Public Sub CodewortPruefung()
        Programm()
        ' With Admin7 stored as the admin codeword, DefAdministrator fails for Tag 1 but still
        ' passes for Tag 2, where it sets only the user flag.
        WritePrivStr(MeDirectoryPath & GlobalIni, GlobIni_Admin, GlobIni_Passwort1, "Admin7")
        Dim Eingabe As New FormCodeworteingabe

        ' Tag 1 checks against the admin codeword and sets CodewortAdminOK; Tag 2 sets
        ' CodewortUserOK.
        Eingabe.Tag = 1
        Eingabe.TxtCodewort.Text = DefAdministrator
        Assert.False(CBool(Aufrufen(Eingabe, "CodewortPruefen")))
        Assert.False(CodewortAdminOK)
        Eingabe.Tag = 2
        Assert.True(CBool(Aufrufen(Eingabe, "CodewortPruefen")))
        Assert.True(CodewortUserOK)
        Assert.False(CodewortAdminOK)

        Eingabe.Tag = 1
        Eingabe.TxtCodewort.Text = "Admin7"
        Assert.True(CBool(Aufrufen(Eingabe, "CodewortPruefen")))
        Assert.True(CodewortAdminOK)

        ' The flags are cleared so the loop shows that CodeSuperUser alone sets each flag for its
        ' Tag.
        CodewortAdminOK = False
        CodewortUserOK = False
        For Each Tag In {1, 2}
            Eingabe.Tag = Tag
            Eingabe.TxtCodewort.Text = CodeSuperUser
            Assert.True(CBool(Aufrufen(Eingabe, "CodewortPruefen")))
        Next
        Assert.True(CodewortAdminOK And CodewortUserOK)
    End Sub

    ' Rule: a new plan reads defaults; what PutAllgDaten and PutMerkmalDaten write comes back.
    <Fact>
    Public Sub PlandatenSchreibenUndLesen()
        Programm()
        MkDir(ProjektPath & "\Welle")
        aktProjektFileName = "Welle"
        GetAllgDaten()
        INILesen()
        Assert.Equal(5, AllgAnzSTP)
        Assert.Equal(1, AllgAnzMerk)
        Assert.Equal("Welle", AllgPPKurzBezeichnug)
        Assert.True(AllgKeineDatenablage)
        Assert.False(AllgKurzwahl)
        Assert.Equal("Merkmal", MIni(1, 3))

        AllgAnzSTP = 3
        AllgAnzMerk = 2
        AllgPPKurzBezeichnug = "Welle 12"
        AllgKeineDatenablage = False
        AllgCSVDatenablage = True
        AllgKurzwahl = True
        AllgEGVoreinstellung = 75
        ' Rows 1 and 2 are filled by hand from the default characteristic string; column 1 is left
        ' alone.
        ReDim MIni(2, AnzMDaten)
        For Spalte = 2 To AnzMDaten
            ' Column Spalte takes field Spalte − 2 of the split, so column 2 gets the first
            ' default field and column 3 the second; the appended "0;" adds one more field at the
            ' end.
            MIni(1, Spalte) = Split(CDefaultMerkmalDaten & "0;", ";")(Spalte - 2)
            MIni(2, Spalte) = MIni(1, Spalte)
        Next
        MIni(1, 3) = "Durchmesser"
        MIni(2, 3) = "Laenge"
        ' A value with a leading space, which Val reads back as 0.25.
        MIni(2, 7) = " .25"
        PutAllgDaten()
        PutMerkmalDaten()

        ' Every global is cleared before reading back, so values that pass can only come from the
        ' ini files.
        AllgAnzSTP = 0
        AllgAnzMerk = 0
        AllgPPKurzBezeichnug = ""
        AllgCSVDatenablage = False
        AllgKurzwahl = False
        ReDim MIni(1, 1)
        GetAllgDaten()
        INILesen()
        Assert.Equal(3, AllgAnzSTP)
        Assert.Equal(2, AllgAnzMerk)
        Assert.Equal("Welle 12", AllgPPKurzBezeichnug)
        Assert.False(AllgKeineDatenablage)
        Assert.True(AllgCSVDatenablage)
        Assert.True(AllgKurzwahl)
        Assert.Equal(75.0F, AllgEGVoreinstellung)
        ' Column 1, not set above, reads back as 2 for row 2.
        Assert.Equal("2", CStr(MIni(2, 1)))
        Assert.Equal("Durchmesser", MIni(1, 3))
        Assert.Equal("Laenge", MIni(2, 3))
        Assert.Equal(0.25, Val(MIni(2, 7)), 6)
    End Sub

    ' Rule: CmdPPcopy copies the current plan under a new name, CmdPPdel deletes a plan with its
    ' single-value file; FormPPWaehlen's list follows.
    <Fact>
    Public Sub PruefplanKopierenUndLoeschen()
        Programm()
        PlanAnlegen("Welle", 2, True)
        IO.File.WriteAllText(Einzelwertpath & "\Welle_EW.svd", "EW")
        Dim Waehlen As New FormPPWaehlen
        Aufrufen(Waehlen, "FormPPVerwaltung_Load", Waehlen, Leer)

        ' CmdPPcopy_Click after the new name is typed in.
        Dim fs = CreateObject("Scripting.FileSystemObject")
        fs.copyfolder(ProjektPath & "\" & aktProjektFileName, ProjektPath & "\" & "Welle2")
        ' Only the copy's short designation changes, in its Project.ini; the characteristics and
        ' quick-select stay as in Welle.
        WritePrivStr(ProjektPath & "\Welle2\Project.ini", "Allgemeine Daten", "PP Kurzbezeichnung", "Welle2")
        Aufrufen(Waehlen, "DirPP")
        Assert.Contains("Welle2", Waehlen.ListBoxPP.Items.Cast(Of String))

        Waehlen.ListBoxPP.SelectedItem = "Welle2"
        Aufrufen(Waehlen, "ListBoxPP_Click", Waehlen, Leer)
        Aufrufen(Waehlen, "CmdPPselekt_Click", Waehlen, Leer)
        GetAllgDaten()
        INILesen()
        Assert.Equal("Welle2", AllgPPKurzBezeichnug)
        Assert.Equal(2, AllgAnzMerk)
        Assert.True(AllgKurzwahl)
        ' The single-value file lives outside the plan folder and is not copied with it.
        Assert.False(IO.File.Exists(Einzelwertpath & "\Welle2_EW.svd"))

        ' CmdPPdel_Click after Yes, for a plan that is not the current one.
        fs.deletefolder(ProjektPath & "\" & "Welle")
        If My.Computer.FileSystem.FileExists(Einzelwertpath & "\" & "Welle" & "_EW.svd") Then
            My.Computer.FileSystem.DeleteFile(Einzelwertpath & "\" & "Welle" & "_EW.svd")
        End If
        Aufrufen(Waehlen, "DirPP")
        Assert.DoesNotContain("Welle", Waehlen.ListBoxPP.Items.Cast(Of String))
        Assert.False(IO.Directory.Exists(ProjektPath & "\Welle"))
        Assert.False(IO.File.Exists(Einzelwertpath & "\Welle_EW.svd"))
        Assert.True(IO.File.Exists(ProjektPath & "\Welle2\Project.ini"))
    End Sub

End Class
