' Localizes the MDI parent window's menus and captions, and rebuilds a quick-select toolbar of up
' to fourteen buttons from the project directories under the project path. AktuPPDaten clears
' every button, reloads settings through the Get* routines, then walks the directory listing and
' passes each subdirectory to FillToolStripButton. FillToolStripButton reads that directory's
' Project.ini and fills the first button whose Tag is empty. A Tag holding a directory name marks
' its button as taken, so the Tags must be cleared before the loop runs.
Imports System.Drawing.Printing
Imports SPC_Software.Modul_Nationale_Einstellungen
Imports SPC_Software.Modul_Definitionen
Imports SPC_Software.Modul_Sprache


Partial Public Class MDIParent1
    Inherits Form

    ''' <summary>
    ''' Copies localized strings from lngDLL into the Text1 to Text9 fields and the menu captions by
    ''' numeric text id. It then refreshes the descriptor name and the window title.
    ''' </summary>
    Private Sub Spracheanpassen()

        Dim sprache = lngDLL
        Text1 = sprache.loadtext(151)
        Text2 = sprache.loadtext(152)
        Text3 = sprache.loadtext(153)
        Text4 = sprache.loadtext(154)
        Text5 = sprache.loadtext(155)
        Text6 = sprache.loadtext(156)
        Text7 = sprache.loadtext(157)
        Text8 = sprache.loadtext(158)
        Text9 = sprache.loadtext(159)
        mnuSpracheITEM.Text = sprache.loadtext(100)
        mnuDeutschITEM.Text = sprache.loadtext(101)
        mnuEnglischITEM.Text = sprache.loadtext(102)
        mnuFranzITEM.Text = sprache.loadtext(103)
        mnuSpanischITEM.Text = sprache.loadtext(104)
        mnuItaliITEM.Text = sprache.loadtext(105)
        mnuDänischITEM.Text = sprache.loadtext(160)
        mnuAllgDatenITEM.Text = sprache.loadtext(106)
        mnuKundendatenITEM.Text = sprache.loadtext(107)
        mnuMessinterfaceITEM.Text = sprache.loadtext(108)
        mnuAdminCodewortITEM.Text = sprache.loadtext(109)
        mnuUserCodewortITEM.Text = sprache.loadtext(110)
        mnuPPITEM.Text = sprache.loadtext(111)
        mnuPPneuITEM.Text = sprache.loadtext(112)
        mnuPPbearbeitenITEM.Text = sprache.loadtext(113)
        mnuStandardmodusITEM.Text = sprache.loadtext(114)
        mnuExpertenmodusITEM.Text = sprache.loadtext(115)
        mnuAllgPPDatenITEM.Text = sprache.loadtext(116)
        mnuAllgStatDatenITEM.Text = sprache.loadtext(117)
        mnuFormulardatenITEM.Text = sprache.loadtext(118)
        mnuMerkmalITEM.Text = sprache.loadtext(119)
        ' The display-only menu entries reuse ids 116 to 119, so they show the same captions as
        ' the editing entries above.
        mnuAllgPPDatenanzeigenITEM.Text = sprache.loadtext(116)
        mnuAllgStatDatenanzeigenITEM.Text = sprache.loadtext(117)
        mnuFormulardatenanzeigenITEM.Text = sprache.loadtext(118)
        mnuMerkmalanzeigenITEM.Text = sprache.loadtext(119)
        mnuLoeStat.Text = sprache.loadtext(120)
        mnuPPverwaltenITEM.Text = sprache.loadtext(121)
        mnuPPwaehlenITEM.Text = sprache.loadtext(122)
        mnuPPExportITEM.Text = sprache.loadtext(123)
        mnuPPImportITEM.Text = sprache.loadtext(124)
        mnuMessenITEM.Text = sprache.loadtext(125)
        mnuAuswertenITEM.Text = sprache.loadtext(126)
        mnuEinzelwerteITEM.Text = sprache.loadtext(127)
        mnuRegelkarte.Text = sprache.loadtext(128)
        mnuHistogramm.Text = sprache.loadtext(129)
        mnuGesamtstatistik.Text = sprache.loadtext(130)
        mnuHelpMenuITEM.Text = sprache.loadtext(131)
        HanduchItem1.Text = sprache.loadtext(132)
        ' Only the id-133 part is localized; the "/Update" suffix is appended unchanged in every
        ' language.
        KontaktMenuItem1.Text = sprache.loadtext(133) & "/Update"
        VersionMenuItem1.Text = sprache.loadtext(134)

        LblDatenLaden.Text = sprache.loadtext(135)
        ' This caption is a fixed literal and is not looked up in the language resource.
        DemoMTText = "Demo - Version MT Lormenia - Group"

        ' Only the local reference is released; lngDLL itself is untouched.
        sprache = Nothing

        ' The key is the current NationKenn, so each language reads its own entry in the
        ' "Interface" section, with an empty string as the default.
        DiscriptorBezeichnung = GetPrivINI(Descriptorpath & "\" & Discriptorname, "Interface", NationKenn, "")

        ' The title is assigned last, after the texts and descriptor name have been refreshed.
        Text = Kopfdatenaktuallisieren()
    End Sub

    ''' <summary>
    ''' Places one project directory onto the first free toolbar button, but only if its Project.ini
    ''' sets Kurzwahl.
    ''' </summary>
    Private Sub FillToolStripButton(ByVal DirName As String)
        Dim PathName As String
        Dim Ini_Path As String
        Dim PPKurzbezeichnung As String
        Dim Kurzwahl As Boolean

        ' ProjektPath must already be set, which AktuPPDaten does before calling this routine.
        Ini_Path = ProjektPath & "\" & DirName & "\Project.ini"

        ' Any runtime error skips just the failing statement. If CBool cannot parse the value,
        ' Kurzwahl keeps its default False and the directory is skipped. If the image file is
        ' missing, the text and Tag are still set, so the slot is taken but shows no picture.
        On Error Resume Next
        Kurzwahl = CBool(GetPrivINI(Ini_Path, "Allgemeine Daten", "Kurzwahl", "False"))

        If Kurzwahl = True Then
            ' If the INI has no short name, aktProjektFileName is used as the button caption.
            PPKurzbezeichnung = GetPrivINI(Ini_Path, "Allgemeine Daten", "PP Kurzbezeichnung", aktProjektFileName)
            PathName = GetPrivINI(Ini_Path, "Allgemeine Daten", "Pfad Teilebild", "")
            ' Slots are tried in order from 1 to 14. For example, with buttons 1 and 2 already
            ' tagged, the next Kurzwahl directory lands on button 3. Once all fourteen are tagged,
            ' further directories are ignored.
            If ToolStripButton1.Tag = "" Then
                ToolStripButton1.Text = PPKurzbezeichnung
                ToolStripButton1.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton1.Tag = DirName
            ElseIf ToolStripButton2.Tag = "" Then
                ToolStripButton2.Text = PPKurzbezeichnung
                ToolStripButton2.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton2.Tag = DirName
            ElseIf ToolStripButton3.Tag = "" Then
                ToolStripButton3.Text = PPKurzbezeichnung
                ToolStripButton3.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton3.Tag = DirName
            ElseIf ToolStripButton4.Tag = "" Then
                ToolStripButton4.Text = PPKurzbezeichnung
                ToolStripButton4.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton4.Tag = DirName
            ElseIf ToolStripButton5.Tag = "" Then
                ToolStripButton5.Text = PPKurzbezeichnung
                ToolStripButton5.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton5.Tag = DirName
            ElseIf ToolStripButton6.Tag = "" Then
                ToolStripButton6.Text = PPKurzbezeichnung
                ToolStripButton6.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton6.Tag = DirName
            ElseIf ToolStripButton7.Tag = "" Then
                ToolStripButton7.Text = PPKurzbezeichnung
                ToolStripButton7.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton7.Tag = DirName
            ElseIf ToolStripButton8.Tag = "" Then
                ToolStripButton8.Text = PPKurzbezeichnung
                ToolStripButton8.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton8.Tag = DirName
            ElseIf ToolStripButton9.Tag = "" Then
                ToolStripButton9.Text = PPKurzbezeichnung
                ToolStripButton9.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton9.Tag = DirName
            ElseIf ToolStripButton10.Tag = "" Then
                ToolStripButton10.Text = PPKurzbezeichnung
                ToolStripButton10.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton10.Tag = DirName
            ElseIf ToolStripButton11.Tag = "" Then
                ToolStripButton11.Text = PPKurzbezeichnung
                ToolStripButton11.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton11.Tag = DirName
            ElseIf ToolStripButton12.Tag = "" Then
                ToolStripButton12.Text = PPKurzbezeichnung
                ToolStripButton12.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton12.Tag = DirName
            ElseIf ToolStripButton13.Tag = "" Then
                ToolStripButton13.Text = PPKurzbezeichnung
                ToolStripButton13.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton13.Tag = DirName
            ElseIf ToolStripButton14.Tag = "" Then
                ToolStripButton14.Text = PPKurzbezeichnung
                ToolStripButton14.BackgroundImage = Image.FromFile(PathName)
                ToolStripButton14.Tag = DirName
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the quick-select toolbar from scratch and reloads the project-related settings.
    ''' </summary>
    Private Sub AktuPPDaten()
        ' FillToolStripButton builds its INI paths from ProjektPath, so it must match the
        ' directory being scanned here.
        ProjektPath = ProjektPathName

        ' Empty Tags mark every slot as free for FillToolStripButton. Without this reset, buttons
        ' from an earlier call would stay occupied.
        ToolStripButton1.Tag = ""
        ToolStripButton2.Tag = ""
        ToolStripButton3.Tag = ""
        ToolStripButton4.Tag = ""
        ToolStripButton5.Tag = ""
        ToolStripButton6.Tag = ""
        ToolStripButton7.Tag = ""
        ToolStripButton8.Tag = ""
        ToolStripButton9.Tag = ""
        ToolStripButton10.Tag = ""
        ToolStripButton11.Tag = ""
        ToolStripButton12.Tag = ""
        ToolStripButton13.Tag = ""
        ToolStripButton14.Tag = ""
        ToolStripButton1.Text = ""
        ToolStripButton2.Text = ""
        ToolStripButton3.Text = ""
        ToolStripButton4.Text = ""
        ToolStripButton5.Text = ""
        ToolStripButton6.Text = ""
        ToolStripButton7.Text = ""
        ToolStripButton8.Text = ""
        ToolStripButton9.Text = ""
        ToolStripButton10.Text = ""
        ToolStripButton11.Text = ""
        ToolStripButton12.Text = ""
        ToolStripButton13.Text = ""
        ToolStripButton14.Text = ""

        ' Images are dropped as well, so slots that stay unused show no picture from an earlier
        ' fill.
        ToolStripButton1.BackgroundImage = Nothing
        ToolStripButton2.BackgroundImage = Nothing
        ToolStripButton3.BackgroundImage = Nothing
        ToolStripButton4.BackgroundImage = Nothing
        ToolStripButton5.BackgroundImage = Nothing
        ToolStripButton6.BackgroundImage = Nothing
        ToolStripButton7.BackgroundImage = Nothing
        ToolStripButton8.BackgroundImage = Nothing
        ToolStripButton9.BackgroundImage = Nothing
        ToolStripButton10.BackgroundImage = Nothing
        ToolStripButton11.BackgroundImage = Nothing
        ToolStripButton12.BackgroundImage = Nothing
        ToolStripButton13.BackgroundImage = Nothing
        ToolStripButton14.BackgroundImage = Nothing

        Dim DirName As String

        ' The first call with a path starts the enumeration. Each later argument-less Dir() call
        ' returns the next entry.
        DirName = Dir(ProjektPathName & "\", vbDirectory)

        MakeDir()

        GetNation()
        GetAktPPName()
        GetKundenDaten()
        GetAllgDaten()
        GetDiscriptorName()
        GetInterfacedaten()
        GetAllgStatDaten()
        getFTexte()
        GetKuOptionen()

        ' Dir returns an empty string once the entries are exhausted, which ends the loop.
        Do While DirName <> "" ' Beginnt Standard PP Kurzwahl
            ' The bitwise test keeps only entries that have the directory attribute, so plain
            ' files in the project folder are skipped.
            If (GetAttr(ProjektPathName & "\" & DirName) And vbDirectory) = vbDirectory Then
                FillToolStripButton(DirName)
            End If
            DirName = Dir()
        Loop

        ' These steps run only after the toolbar is filled.
        INILesen()
        EinheitenFüllen()
        InitSeriellPort()


    End Sub


End Class
