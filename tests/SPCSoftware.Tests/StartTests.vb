' What MDIParent1_Load runs behind the licence check, in a fresh program folder.
Public Class StartTests

    <Fact>
    Public Sub StartImNeuenProgrammordner()
        Dim Ordner = NeuerProgrammordner()
        DemoDescriptorWaehlen()
        ' The customer name is written to the global ini before the window is taken, so it can
        ' show in the title.
        WritePrivStr(MeDirectoryPath & GlobalIni, GlobIni_Kundendaten, GlobIni_Name, "Kunde A")
        Dim Fenster = Hauptfenster()

        Aufrufen(Fenster, "AktuPPDaten")
        ' Language 0 yields the German texts, as NationKenn "DE" and the menu text "Sprache" below
        ' confirm; Spracheanpassen applies them to the window.
        InitSprachDLL(0)
        Aufrufen(Fenster, "Spracheanpassen")

        ' Path.Combine accepts the forward slash in the default plan's path.
        For Each Unterordner In {"Project", "Descriptor", "Data", "EW", "Picture", "Project/" & DefaultProjekt}
            Assert.True(IO.Directory.Exists(IO.Path.Combine(Ordner, Unterordner)), Unterordner)
        Next
        Assert.Equal(DefaultProjekt, aktProjektFileName)
        Assert.Equal("DE", NationKenn)
        Assert.Equal("demomode.dcp", Discriptorname)
        Assert.True(DiscriptorTastatur)
        Assert.Equal("Sprache", Fenster.mnuSpracheITEM.Text)
        Assert.Contains("Kunde A", Fenster.Text)
        Assert.Contains(DefaultProjekt, Fenster.Text)
        Assert.NotEmpty(DiscriptorBezeichnung)
        Assert.Contains(DiscriptorBezeichnung, Fenster.Text)
    End Sub

End Class
