' Stand-in for the Windows scripting runtime's Scripting.FileSystemObject, which Mono on Linux does not
' have. CreateObject("Scripting.FileSystemObject") makes this class of the program through its ProgId.
' It holds only the members that the program calls (FileExists, CopyFolder, DeleteFolder) and does the
' real file work; the backslashes in the paths that the program passes are taken as folder separators.
<System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")> _
Public Class FileSystemObject

    Private Shared Function Pfad(ByVal Name As String) As String
        Pfad = Name.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    Public Function FileExists(ByVal FileSpec As String) As Boolean
        FileExists = IO.File.Exists(Pfad(FileSpec))
    End Function

    ''' <summary>
    ''' Copies the folder with its files and subfolders. A destination that ends with "\" is an
    ''' existing folder that receives a copy of the source folder; otherwise the destination is the
    ''' copy itself, made or filled up. Existing files are replaced only when OverWriteFiles is set.
    ''' A destination that is the source folder itself raises an error and copies nothing.
    ''' </summary>
    Public Sub CopyFolder(ByVal Source As String, ByVal Destination As String, Optional ByVal OverWriteFiles As Boolean = True)
        Dim Quelle As String = Pfad(Source).TrimEnd(IO.Path.DirectorySeparatorChar)
        Dim Ziel As String = Pfad(Destination)
        If Not IO.Directory.Exists(Quelle) Then
            Throw New IO.DirectoryNotFoundException("Path not found: " & Source)
        End If
        If Ziel.EndsWith(IO.Path.DirectorySeparatorChar) Then
            Ziel = IO.Path.Combine(Ziel, IO.Path.GetFileName(Quelle))
        End If
        If IO.Path.GetFullPath(Ziel).TrimEnd(IO.Path.DirectorySeparatorChar) = IO.Path.GetFullPath(Quelle) Then
            Throw New IO.IOException("Permission denied: a folder cannot be copied onto itself")
        End If
        OrdnerKopieren(Quelle, Ziel, OverWriteFiles)
    End Sub

    Private Shared Sub OrdnerKopieren(ByVal Quelle As String, ByVal Ziel As String, ByVal Ueberschreiben As Boolean)
        IO.Directory.CreateDirectory(Ziel)
        For Each Datei As String In IO.Directory.GetFiles(Quelle)
            IO.File.Copy(Datei, IO.Path.Combine(Ziel, IO.Path.GetFileName(Datei)), Ueberschreiben)
        Next
        For Each Ordner As String In IO.Directory.GetDirectories(Quelle)
            OrdnerKopieren(Ordner, IO.Path.Combine(Ziel, IO.Path.GetFileName(Ordner)), Ueberschreiben)
        Next
    End Sub

    ''' <summary>
    ''' Deletes the folder with everything in it; a missing folder raises "Path not found".
    ''' </summary>
    Public Sub DeleteFolder(ByVal FolderSpec As String, Optional ByVal Force As Boolean = False)
        IO.Directory.Delete(Pfad(FolderSpec).TrimEnd(IO.Path.DirectorySeparatorChar), True)
    End Sub

End Class
