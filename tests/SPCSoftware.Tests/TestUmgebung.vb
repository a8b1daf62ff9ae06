Imports System.Reflection

''' <summary>
''' A fresh program folder for each test, with the program's path globals pointed at it as
''' MDIParent1_Load points them at the program folder.
''' </summary>
Module TestUmgebung

    Function NeuerProgrammordner() As String
        Dim Ordner = IO.Path.Combine(IO.Path.GetTempPath(), "SPCTest_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Ordner)
        MeDirectoryPath = Ordner & "\"
        ProjektPathName = MeDirectoryPath & "Project"
        Descriptorpath = MeDirectoryPath & "Descriptor"
        Datenablagepath = MeDirectoryPath & "Data"
        Einzelwertpath = MeDirectoryPath & "EW"
        Teilebildpath = MeDirectoryPath & "Picture"
        ProjektPath = ProjektPathName
        Return Ordner
    End Function

    ''' <summary>
    ''' The folders made and the demo descriptor chosen for the default plan, as after answering
    ''' "Demo Mode ?" with Yes (the licence check itself stays in force and is not touched).
    ''' </summary>
    Sub DemoDescriptorWaehlen()
        MakeDir()
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Descriptor", "demomode.dcp"), Descriptorpath & "\demomode.dcp")
        WritePrivStr(ProjektPathName & "\" & DefaultProjekt & "\" & ProjektIni, ProjectIni_AllgmeineDaten, ProjektIni_DiscriptorAktName, "demomode.dcp")
    End Sub

    ''' <summary>The program's main window, its default instance as the modules use it.</summary>
    Function Hauptfenster() As MDIParent1
        Return SPC_Software.My.MyProject.Forms.MDIParent1
    End Function

    ''' <summary>Runs a private routine of a form, as its own event handlers run it.</summary>
    Function Aufrufen(Ziel As Object, Name As String, ParamArray Argumente() As Object) As Object
        Return Ziel.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ziel, Argumente)
    End Function

End Module
