Imports SPC_Software

' The INI rules that the program rests on, through Modul_Ini_Datei's own functions and so through
' the kernel32 stand-in (stubs/kernel32) beside the program.
Public Class IniDateiTests
    Implements IDisposable

    Private ReadOnly Ordner As String = IO.Path.Combine(IO.Path.GetTempPath(), "IniDateiTests_" & Guid.NewGuid().ToString("N"))
    ' Written with a backslash, as the program builds its paths.
    Private ReadOnly Datei As String = Ordner & "\Test.ini"

    Public Sub New()
        IO.Directory.CreateDirectory(Ordner)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(Ordner, True)
    End Sub

    <Fact>
    Public Sub GeschriebenerWertKommtZurueckFehlenderSchluesselGibtVorgabe()
        Assert.Equal("Vorgabe", GetPrivINI(Datei, "Allgemeine Daten", "PP Kurzbezeichnung", "Vorgabe"))
        Assert.True(WritePrivStr(Datei, "Allgemeine Daten", "PP Kurzbezeichnung", "Welle 12"))
        Assert.True(IO.File.Exists(Ordner & "/Test.ini"))
        ' Section and key names are compared without regard to case.
        Assert.Equal("Welle 12", GetPrivINI(Datei, "ALLGEMEINE daten", "pp kurzbezeichnung", "Vorgabe"))
        Assert.Equal("Vorgabe", GetPrivINI(Datei, "Allgemeine Daten", "Pfad Teilebild", "Vorgabe"))
        Assert.True(WritePrivStr(Datei, "Allgemeine Daten", "PP Kurzbezeichnung", "Welle 13"))
        Assert.Equal("Welle 13", GetPrivINI(Datei, "Allgemeine Daten", "PP Kurzbezeichnung", ""))
    End Sub

    <Fact>
    Public Sub SetPrivProLoeschtSchluesselDelPrivSectionDenAbschnitt()
        WritePrivStr(Datei, "Merkmal 1", "Name", "Durchmesser")
        WritePrivStr(Datei, "Merkmal 1", "Nennmass", "12")
        WritePrivStr(Datei, "Merkmal 2", "Name", "Laenge")
        Assert.True(SetPrivPro(Datei, "Merkmal 1", "Nennmass", ""))
        Assert.Equal("fehlt", GetPrivINI(Datei, "Merkmal 1", "Nennmass", "fehlt"))
        Assert.Equal("Durchmesser", GetPrivINI(Datei, "Merkmal 1", "Name", "fehlt"))
        Assert.NotEqual(0, DelPrivSection(Datei, "merkmal 1"))
        Assert.Equal("fehlt", GetPrivINI(Datei, "Merkmal 1", "Name", "fehlt"))
        Assert.Equal("Laenge", GetPrivINI(Datei, "Merkmal 2", "Name", "fehlt"))
    End Sub

    <Fact>
    Public Sub GetPrivIntINILiestZahlen()
        WritePrivStr(Datei, "Allgemeine Daten", "Anzahl Merkmale", "7")
        WritePrivStr(Datei, "Allgemeine Daten", "Bezeichnung", "Welle")
        Assert.Equal(7L, GetPrivIntINI(Datei, "Allgemeine Daten", "Anzahl Merkmale", "3"))
        Assert.Equal(3L, GetPrivIntINI(Datei, "Allgemeine Daten", "Anzahl Stichproben", "3"))
        ' A value that does not start with digits gives 0, not the default.
        Assert.Equal(0L, GetPrivIntINI(Datei, "Allgemeine Daten", "Bezeichnung", "3"))
    End Sub

End Class
