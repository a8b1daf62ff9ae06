Imports System.IO
Public Class FormPPexportieren
    ''' <summary>
    ''' DestFolder holds the export target. During an export it is first a path ending in "Project",
    ''' then it is cut back to the parent path so that the "Data" and "EW" folders are created
    ''' beside it.
    ''' </summary>
    Dim DestFolder As String
    ''' <summary>
    ''' TmpPPName is the selected list entry and serves both as the plan's folder name and as the
    ''' file-name prefix. DirName is reused as scratch, first for Dir() results and later for copied
    ''' file names.
    ''' </summary>
    Dim DirName, TmpPPName As String
    Dim Text1, Text2, Text3, Text4, Text5, Text6, Text7, Text8, Text9 As String
    Dim Text10 As String

    ''' <summary>
    ''' Loads captions and message texts by numeric id. It has to run before an export, because
    ''' Text1 to Text9 feed the message boxes and the status label.
    ''' </summary>
    Private Sub Spracheanpassen()
        With lngDLL
            Text1 = .loadtext(510)
            Text2 = .loadtext(511)
            Text3 = .loadtext(512)
            Text4 = .loadtext(513)
            Text5 = .loadtext(514)
            Text6 = .loadtext(515)
            Text7 = .loadtext(516)
            Text8 = .loadtext(517)
            Text9 = .loadtext(518)
            Text10 = .loadtext(519)

            Me.Text = .loadtext(500)
            Me.CmdExportieren.Text = .loadtext(501)
            Me.CmdEnd.Text = .loadtext(502)
        End With
    End Sub

    Private Sub DirPP()
        Me.ListBoxPP.Items.Clear()
        ' Dir with the Directory attribute also yields files. Each later argument-less Dir() call
        ' continues the same enumeration until it returns an empty string.
        DirName = Dir(ProjektPath & "\", FileAttribute.Directory)   ' Abrufen des ersten Eintrags.
        Do While DirName <> ""           ' Beginnt Schleife.
            ' Verwendet Bit-weise Vergleich, zum Herausfiltern der Verzeichnis-Einträgen.
            If (GetAttr(ProjektPath & "\" & DirName) And vbDirectory) = vbDirectory Then
                Me.ListBoxPP.Items.Add(DirName)
            End If
            DirName = Dir()   ' Weiter
        Loop
    End Sub

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The list is refilled on every activation, so folders added meanwhile appear.
    ''' </summary>
    Private Sub FormPPVerwaltung_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        DirPP()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExportieren.Click
        Dim OriginalPfad, M_daten_Path, EW_Path As String
        Dim Delim As Integer
        Dim Antwort As MsgBoxResult

        If FolderBrowserDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        OriginalPfad = FolderBrowserDialog1.SelectedPath
        ' InStrRev gives the 1-based position of the last backslash after slashes are normalized,
        ' or 0 if there is none.
        Delim = InStrRev(OriginalPfad.Replace("/", "\"), "\")
        DestFolder = OriginalPfad
        ' For "C:\Out", Delim is 3 and the tail is "Out", so DestFolder becomes "C:\Out\Project".
        ' For "C:\", Delim equals the length 3, so the result is "C:\Project". A path already
        ' ending in "Project" is used without a prompt.
        If Delim = Len(OriginalPfad) Or Mid(OriginalPfad, Delim + 1) <> "Project" Then
            If Delim = Len(OriginalPfad) Then
                DestFolder = OriginalPfad & "Project"
            Else
                DestFolder = OriginalPfad & "\Project"
            End If
            Antwort = MsgBox(Text1 & vbCrLf & Text2, vbQuestion + vbYesNo, DestFolder)
            If Antwort = vbNo Then
                Me.LblInfo.Text = Text3
                Me.CmdExportieren.Enabled = False
                Exit Sub
            End If
            ' MkDir raises an error when the folder exists, and ignoring it lets an existing
            ' Project folder be reused.
            On Error Resume Next
            MkDir(DestFolder)
            On Error GoTo 0
        End If

        ' Kopieren des Prüfplans
        For Each dir As String In My.Computer.FileSystem.GetDirectories(DestFolder, FileIO.SearchOption.SearchTopLevelOnly, "*")
            If dir.Replace("/", "\") = (DestFolder & "\" & TmpPPName).Replace("/", "\") Then
                Antwort = MsgBox(Text4 & vbCrLf & Text5, vbQuestion + vbYesNo, TmpPPName)
                If Antwort = vbNo Then
                    Me.LblInfo.Text = Text6
                    Me.CmdExportieren.Enabled = False
                    Exit Sub
                End If
            End If
        Next
        My.Computer.FileSystem.CopyDirectory(ProjektPathName & "\" & TmpPPName, DestFolder & "\" & TmpPPName, True)

        Antwort = MsgBox(Text7 & vbCrLf, vbQuestion + vbYesNo, TmpPPName)
        If Antwort = vbNo Then
            Me.LblInfo.Text = Text8
            Me.CmdExportieren.Enabled = False
            Exit Sub
        End If

        ' For "C:\Out\Project", the last "Project" starts at 8, so Mid(...,1,7) gives "C:\Out\"
        ' and the data path becomes "C:\Out\Data".
        Delim = InStrRev(DestFolder, "Project")
        DestFolder = Mid(DestFolder, 1, Delim - 1)    ' Das ist jetzt der Verzeichnisname "DestFolder" ohne das letzte "Project" !!
        M_daten_Path = DestFolder & "Data"
        On Error Resume Next
        MkDir(M_daten_Path)                           ' evtl. vorhanden --> Fehlerabfang
        On Error GoTo 0

        ' Kopieren alle Messdateien des Prüfplans
        For Each file As String In My.Computer.FileSystem.GetFiles(Datenablagepath, FileIO.SearchOption.SearchTopLevelOnly, TmpPPName & ".*")
            ' Keeps only the file name. When Delim is 0 there is no separator, so the whole string
            ' is the name.
            Delim = InStrRev(file.Replace("/", "\"), "\")
            If Delim = 0 Then
                DirName = file
            Else
                DirName = Mid(file, Delim + 1)
            End If
            My.Computer.FileSystem.CopyFile(file, M_daten_Path & "\" & DirName, True)
        Next

        ' Trimming "Data" yields the same parent as before, so EW sits next to Project and Data.
        Delim = InStrRev(M_daten_Path, "Data")
        DestFolder = Mid(M_daten_Path, 1, Delim - 1)    ' Das ist jetzt der Verzeichnisname "DestFolder" ohne das letzte "Data" !!
        EW_Path = DestFolder & "EW"
        On Error Resume Next
        MkDir(EW_Path)
        On Error GoTo 0

        ' Kopieren alle EW-Dateien des Prüfplans
        For Each ew_file As String In My.Computer.FileSystem.GetFiles(Einzelwertpath, FileIO.SearchOption.SearchTopLevelOnly, TmpPPName & "_EW.*")
            Delim = InStrRev(ew_file.Replace("/", "\"), "\")
            If Delim = 0 Then
                DirName = ew_file
            Else
                DirName = Mid(ew_file, Delim + 1)
            End If
            My.Computer.FileSystem.CopyFile(ew_file, EW_Path & "\" & DirName, True)
        Next
        Me.LblInfo.Text = Text9
        ' The button stays disabled until a new list selection enables it again.
        Me.CmdExportieren.Enabled = False
    End Sub

    Private Sub ListBoxPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxPP.SelectedIndexChanged
        TmpPPName = Me.ListBoxPP.Text
        ' An empty selection text leaves the button state unchanged.
        If TmpPPName <> "" Then
            Me.CmdExportieren.Enabled = True
        End If
        Me.LblInfo.Text = ""
    End Sub

    Private Sub FormPPexportieren_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '
        'Set language
        '
        Spracheanpassen()
        ' Mono raises Activated only through a window manager, so the list is filled here as well.
        DirPP()

        TextBox1.Text = Text10
    End Sub
End Class
