''' <summary>
''' A form for importing a test plan folder. The user browses to a source folder, whose direct
''' subfolders are listed by name. Choosing one enables import, which copies that subfolder into
''' ProjektPathName and asks before overwriting a folder of the same name there. After a second
''' confirmation, it copies the matching files from the sibling "Data" and "EW" folders into
''' Datenablagepath and Einzelwertpath. SrcFolder is set by browsing and TmpPPName by the list
''' selection, so the steps must run in the order browse, select, import.
''' </summary>
Public Class FormPPImportieren
    Dim SrcFolder As String
    Dim DirName As String
    Dim TmpPPName As String

    Dim Text1 As String
    Dim Text2 As String
    Dim Text3 As String
    Dim Text4 As String
    Dim Text5 As String
    Dim Text6 As String

    ''' <summary>
    ''' Fills Text1 to Text6 with localized strings from lngDLL by numeric id. The import messages
    ''' and status labels use these fields, so this must run before any import.
    ''' </summary>
    Private Sub Spracheanpassen()
        Dim texte = lngDLL

        Text1 = texte.loadtext(410)
        Text2 = texte.loadtext(411)
        Text3 = texte.loadtext(412)
        Text4 = texte.loadtext(413)
        Text5 = texte.loadtext(414)
        Text6 = texte.loadtext(415)

        Me.Text = texte.loadtext(300)
        CmdPPSuchen.Text = texte.loadtext(401)
        CmdImportieren.Text = texte.loadtext(402)
        CmdEnd.Text = texte.loadtext(403)
        texte = Nothing
    End Sub

    Private Sub DirPP()
        Dim TmpFolder As String
        Dim Index As Integer
        ListBoxPP.Items.Clear()
        For Each foldername As String In My.Computer.FileSystem.GetDirectories(SrcFolder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.*")
            ' Finds the last backslash after turning slashes into backslashes. For example,
            ' "C:\Src\PlanA" yields "PlanA", and a path with no separator is kept whole.
            Index = InStrRev(foldername.Replace("/", "\"), "\")
            If Index = 0 Then
                TmpFolder = foldername
            Else
                TmpFolder = Mid(foldername, Index + 1)
            End If
            ListBoxPP.Items.Add(TmpFolder)
        Next
    End Sub

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the captions and starts with an empty list, so importing stays impossible until a
    ''' folder is browsed and an entry chosen.
    ''' </summary>
    Private Sub FormPPImportieren_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Spracheanpassen()
        ListBoxPP.Items.Clear()
    End Sub

    Private Sub CmdImportieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdImportieren.Click
        Dim Dir As String = "" 'Verzeichnis
        Dim Index As Integer
        Dim ExistingDir As String = ""
        ' SrcFolder always ends in "\", so for example "C:\Src\" & "PlanA" gives the full source
        ' path "C:\Src\PlanA".
        TmpPPName = SrcFolder & TmpPPName
        'Ermitteln ob Prüfplan bereits im Verzeichnis "Prüfpläne" vorhanden ist!
        For Each foldername As String In My.Computer.FileSystem.GetDirectories(ProjektPathName, _
    Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*")
            Index = InStrRev(foldername.Replace("/", "\"), "\")
            ExistingDir = Mid(foldername, Index + 1)
            Index = InStrRev(TmpPPName, "\")
            Dir = Mid(TmpPPName, Index + 1)
            ' Compares each existing project folder name with the plan name. Answering No stops
            ' and disables the button. Answering Yes lets the copy below overwrite the folder.
            If ExistingDir = Dir Then
                Dim style As MsgBoxStyle
                Dim result As MsgBoxResult
                ' Initialize the style. 
                style = MsgBoxStyle.YesNo Or _
                MsgBoxStyle.Question
                ' Initialize the result. 
                result = MsgBox(Text1 & vbCrLf & Text2, style, ExistingDir)
                If result = MsgBoxResult.No Then
                    LblInfo.Text = Text3
                    CmdImportieren.Enabled = False
                    Exit Sub
                End If
            End If
        Next
        Index = InStrRev(TmpPPName, "\")
        Dir = Mid(TmpPPName, Index + 1)
        ' With overwrite set to True, files in an existing target folder are replaced and merged
        ' rather than rejected.
        My.Computer.FileSystem.CopyDirectory(TmpPPName, ProjektPathName & "\" & Dir, True)

        Dim style2 As MsgBoxStyle
        Dim result2 As MsgBoxResult
        ' Initialize the style. 
        style2 = MsgBoxStyle.YesNo Or _
        MsgBoxStyle.Question
        ' Initialize the result. 
        result2 = MsgBox(Text4 & vbCrLf, style2, TmpPPName)
        ' A No here keeps the copied plan folder but skips the Data and EW files.
        If result2 = MsgBoxResult.No Then
            LblInfo.Text = Text5
            CmdImportieren.Enabled = False
            Exit Sub
        End If

        Dim TmpPPName2, PPName, FullDir As String
        Dim FileI, TmpFileI As String
        Index = InStrRev(TmpPPName, "\")
        PPName = Mid(TmpPPName, Index + 1)
        ' This finds the parent of the source folder. For "C:\Root\Src\PlanA", PPName is "PlanA",
        ' FullDir is "C:\Root\Src", and TmpPPName2 becomes "C:\Root\Data".
        FullDir = Mid(TmpPPName, 1, Index - 1)
        Index = InStrRev(FullDir.Replace("/", "\"), "\")
        TmpPPName2 = Mid(TmpPPName, 1, Index)
        TmpPPName2 = TmpPPName2 & "Data"
        ' Errors from MkDir, such as the folder already existing, are ignored so the copy can
        ' continue.
        On Error Resume Next
        MkDir(Datenablagepath)
        On Error GoTo 0
        If My.Computer.FileSystem.DirectoryExists(TmpPPName2) Then
        ' Copies only top-level files named like "PlanA.*", overwriting files of the same name in
        ' Datenablagepath.
        For Each FileI In My.Computer.FileSystem.GetFiles(TmpPPName2, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, PPName & ".*")
            Index = InStrRev(FileI.Replace("/", "\"), "\")
            If Index = 0 Then
                TmpFileI = FileI
            Else
                TmpFileI = Mid(FileI, Index + 1)
            End If
            My.Computer.FileSystem.CopyFile(FileI, Datenablagepath & "\" & TmpFileI, True)
        Next
        End If

        Index = InStrRev(TmpPPName, "\")
        PPName = Mid(TmpPPName, Index + 1)
        FullDir = Mid(TmpPPName, 1, Index - 1)
        Index = InStrRev(FullDir.Replace("/", "\"), "\")
        TmpPPName2 = Mid(TmpPPName, 1, Index)
        TmpPPName2 = TmpPPName2 & "EW"
        On Error Resume Next
        MkDir(Einzelwertpath)
        On Error GoTo 0
        If My.Computer.FileSystem.DirectoryExists(TmpPPName2) Then
        ' Uses the same parent derivation, but takes files matching "PlanA_EW.*" from the sibling
        ' "EW" folder.
        For Each FileI In My.Computer.FileSystem.GetFiles(TmpPPName2, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, PPName & "_EW.*")
            Index = InStrRev(FileI.Replace("/", "\"), "\")
            If Index = 0 Then
                TmpFileI = FileI
            Else
                TmpFileI = Mid(FileI, Index + 1)
            End If
            My.Computer.FileSystem.CopyFile(FileI, Einzelwertpath & "\" & TmpFileI, True)
        Next
        End If

        ' The button stays disabled after import until a new list selection enables it again.
        LblInfo.Text = Text6
        CmdImportieren.Enabled = False
    End Sub

    Private Sub CmdPPSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPPSuchen.Click
        FolderBrowserDialog1.ShowDialog()
        SrcFolder = FolderBrowserDialog1.SelectedPath
        ' If the dialog is cancelled, SelectedPath is empty and the list is left unchanged.
        If SrcFolder = "" Then
            Exit Sub
        End If
        ' Adds a trailing backslash so that later string joins with SrcFolder form valid paths.
        If InStrRev(SrcFolder, "\") <> Len(SrcFolder) Then
            SrcFolder = SrcFolder & "\"
        End If
        Call DirPP()

    End Sub

    Private Sub ListBoxPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxPP.SelectedIndexChanged
        ' Stores only the bare folder name. An empty selection disables importing, and any old
        ' status is cleared.
        TmpPPName = ListBoxPP.Text
        If TmpPPName <> "" Then
            CmdImportieren.Enabled = True
        Else
            CmdImportieren.Enabled = False
        End If
        LblInfo.Text = ""

    End Sub
End Class
