''' <summary>
''' Lists the subfolders of ProjektPath as plans, previews each one's part picture and lets the user
''' make one the active plan in aktProjektFileName, copy the active plan under a new name, or delete
''' a plan that is not active. TmpPPName carries the picked but not yet activated plan between
''' handlers. List clicks, form load and form clicks set it, and the command handlers other than End
''' reset it to "" once they finish. Every preview reads the picture path from the plan's
''' Project.ini and clears the picture and label when loading fails.
''' </summary>
Public Class FormPPWaehlen

#Region "Deklarationen"
    ''' <summary>
    ''' Holds each name returned by Dir() while DirPP walks the folder.
    ''' </summary>
    Dim DirName As String
    ''' <summary>
    ''' The plan picked in the dialog, which may differ from the active aktProjektFileName until a
    ''' command makes it active.
    ''' </summary>
    Dim TmpPPName As String
    'Messages
    Private Dim Text1 As String 'Soll der Prüfplan wirklich auf  ´´
    Private Dim Text2 As String 'Soll der Prüfplan wirklich gelöscht werden   ´´
    Private Dim Text3 As String 'Sie haben keinen Prüfplan zum LÖschen markiert   ´´
    Private Dim Text4 As String 'Der aktuelle Prüfplan  kann nicht   ´´
    Private Dim Text5 As String 'Sie haben keinen Prüfplan zur Auswahl markiert!   ´´
    Private Dim Text6 As String 'Geben Sie den Namen des Kopierten Prüfplans an!   ´´
    Private Dim Text7 As String 'name des kopierten prüfplan´´
    Private Dim Text8 As String 'Fehler: Prüfplan nicht kopiert    ´´
#End Region

#Region "Spracheanpassen"
''' <summary>
''' Must run before any handler shows a message, because Text1 to Text8 stay empty until it runs.
''' Load calls it first.
''' </summary>
Private Sub Spracheanpassen()
    With lngDLL
        Text1 = .loadtext(310)
        Text2 = .loadtext(311)
        Text3 = .loadtext(312)
        Text4 = .loadtext(313)
        Text5 = .loadtext(314)
        Text6 = .loadtext(315)
        Text7 = .loadtext(316)
        Text8 = .loadtext(317)

        Me.Text = .loadtext(300)
        CmdPPselekt.Text = .loadtext(301)
        CmdPPcopy.Text = .loadtext(302)
        CmdPPdel.Text = .loadtext(303)
        LblAktPPName.Text = .loadtext(304)
        CmdEnd.Text = .loadtext(305)

    End With

End Sub
#End Region

    ''' <summary>
    ''' Dir with FileAttribute.Directory also returns plain files, so GetAttr filters the list down
    ''' to real subfolders.
    ''' </summary>
    Private Sub DirPP()
        ListBoxPP.Items.Clear()
        DirName = Dir(ProjektPath & "\", FileAttribute.Directory)
        ' Dir() without arguments continues the enumeration started above, and an empty result
        ' ends it.
        Do While DirName <> ""
            If (GetAttr(ProjektPath & "\" & DirName) And FileAttribute.Directory) = FileAttribute.Directory Then
                ListBoxPP.Items.Add(DirName)
            End If
            DirName = Dir()
        Loop

    End Sub

    ''' <summary>
    ''' If a plan other than the active one is picked, the user is asked whether to activate it
    ''' before the form closes. Answering No closes without changes.
    ''' </summary>
    Private Sub CmdEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdEnd.Click

        ' Len of an unset string is 0, so nothing is asked when no plan was ever picked.
        If Len(TmpPPName) > 0 AndAlso TmpPPName <> aktProjektFileName Then

            Dim Solldaspp As MsgBoxResult = MsgBox(TmpPPName & ": " & Text1, MsgBoxStyle.YesNo)
            If Solldaspp = MsgBoxResult.Yes Then
                aktProjektFileName = TmpPPName
                PutAktPPName()
                ' These are cleared whenever the active plan changes, as in the select and
                ' double-click handlers.
                LastAuftrag = ""
                LastPruefername = ""
            End If

        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' The list is reloaded each time the form regains focus, so folders added or removed elsewhere
    ''' show up.
    ''' </summary>
    Private Sub FormPPVerwaltung_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        DirPP()

    End Sub

    ''' <summary>
    ''' Clicking the form background drops the list pick and shows the active plan's preview again.
    ''' </summary>
    Private Sub FormPPWaehlen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        DirPP()
        TmpPPName = aktProjektFileName
        ' Image.FromFile keeps the picture file open until the image is disposed, so the old image
        ' is released before it is replaced.
        If PBoxTB.Image IsNot Nothing Then PBoxTB.Image.Dispose()
        Dim pfad As String = GetPrivINI(ProjektPath & "\" & TmpPPName & "\Project.ini", "Allgemeine Daten", "Pfad Teilebild", "")
        ' An empty or invalid picture path throws, so the label shows a plan name only when its
        ' picture loaded.
        Try
            PBoxTB.Image = System.Drawing.Image.FromFile(pfad)
            LblSelektPP.Text = TmpPPName
        Catch ex As Exception
            PBoxTB.Image = Nothing
            LblSelektPP.Text = Nothing
        End Try

    End Sub

    Private Sub FormPPVerwaltung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Spracheanpassen()
        ' Mono raises Activated only through a window manager, so the list is filled here as well.
        DirPP()

        ' When the form is opened with Tag 1, deleting is not offered.
        If Me.Tag = 1 Then
            CmdPPdel.Enabled = False
        Else
            CmdPPdel.Enabled = True
        End If

        TxtAktPP.Text = aktProjektFileName
        TmpPPName = aktProjektFileName
        Dim pfad As String = GetPrivINI(ProjektPath & "\" & TmpPPName & "\Project.ini", "Allgemeine Daten", "Pfad Teilebild", "")
        Try
            PBoxTB.Image = System.Drawing.Image.FromFile(pfad)
            LblSelektPP.Text = TmpPPName
        Catch ex As Exception
            PBoxTB.Image = Nothing
            LblSelektPP.Text = Nothing
        End Try

    End Sub

    Private Sub ListBoxPP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxPP.Click

        TmpPPName = ListBoxPP.Text
        If PBoxTB.Image IsNot Nothing Then PBoxTB.Image.Dispose()
        Dim pfad As String = GetPrivINI(ProjektPath & "\" & TmpPPName & "\Project.ini", "Allgemeine Daten", "Pfad Teilebild", "")
        Try
            PBoxTB.Image = System.Drawing.Image.FromFile(pfad)
            LblSelektPP.Text = TmpPPName
        Catch ex As Exception
            PBoxTB.Image = Nothing
            LblSelektPP.Text = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Deletes ProjektPath\name and, only if that succeeded, Einzelwertpath\name_EW.svd. For
    ''' example, picking "A1" removes the A1 folder and A1_EW.svd.
    ''' </summary>
    Private Sub CmdPPdel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPPdel.Click
        Dim fs = New Object
        Dim DelResult As MsgBoxResult
        If Len(TmpPPName) < 1 Then
            Dim mystyle As MsgBoxStyle = MsgBoxStyle.Exclamation
            DelResult = MsgBox(Text3, mystyle)
            TmpPPName = ""
            Exit Sub
        End If

        ' The active plan cannot be deleted, and clearing the pick forces a new choice.
        If aktProjektFileName = TmpPPName Then
            Dim mystyle As MsgBoxStyle = MsgBoxStyle.Exclamation
            DelResult = MsgBox(Text4, mystyle)
            TmpPPName = ""
            Exit Sub
        End If

        ' From here on errors do not stop the routine; a failed folder delete is reported and the
        ' list is still reloaded.
        On Error Resume Next
        fs = CreateObject("Scripting.FileSystemObject")

        DelResult = MsgBox(TmpPPName & ": " & Text2, MsgBoxStyle.YesNo)
        If DelResult = MsgBoxResult.Yes Then
            If TmpPPName <> aktProjektFileName Then
                ' The preview is released first because its picture file may sit inside the folder
                ' being deleted.
                If PBoxTB.Image IsNot Nothing Then PBoxTB.Image.Dispose()
                PBoxTB.Image = Nothing
                ' Clearing here lets Err.Number reflect only the deletefolder call and not
                ' CreateObject.
                Err.Clear()
                fs.deletefolder(ProjektPath & "\" & TmpPPName)
                If Err.Number <> 0 Then
                    MsgBox(TmpPPName & ": " & Err.Description, MsgBoxStyle.Exclamation)
                ElseIf My.Computer.FileSystem.FileExists(Einzelwertpath & "\" & TmpPPName & "_EW.svd") Then 'Löschen der Svd Datei im Einzelwertordner
                    My.Computer.FileSystem.DeleteFile(Einzelwertpath & "\" & TmpPPName & "_EW.svd")
                End If
            End If
            DirPP()
        End If

        ' Whatever the answer, the preview and pick are cleared, so the next Delete or Select
        ' needs a fresh pick.
        If PBoxTB.Image IsNot Nothing Then PBoxTB.Image.Dispose()
        PBoxTB.Image = Nothing
        LblSelektPP.Text = Nothing
        TmpPPName = ""

    End Sub

    Private Sub CmdPPselekt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPPselekt.Click

        If Len(TmpPPName) < 1 Then
            Dim mystyle As MsgBoxStyle = MsgBoxStyle.Exclamation
            Dim AendResult As MsgBoxResult = MsgBox(Text5, mystyle)
            TmpPPName = ""
            Exit Sub
        End If
        ' The picked plan becomes active, is passed on through PutAktPPName, and the pick is then
        ' cleared.
        aktProjektFileName = TmpPPName
        TxtAktPP.Text = TmpPPName
        ' Repaints the text box at once, before PutAktPPName and DirPP run.
        TxtAktPP.Refresh()
        PutAktPPName()
        DirPP()
        LastAuftrag = ""
        LastPruefername = ""
        TmpPPName = ""

    End Sub

    ''' <summary>
    ''' Copies the active plan, not the picked one. For example, with "P1" active and input "P2",
    ''' ProjektPath\P1 is copied to ProjektPath\P2, and "P2" is written as PP Kurzbezeichnung in the
    ''' copy's Project.ini.
    ''' </summary>
    Private Sub CmdPPcopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPPcopy.Click

        Dim fs
        fs = New Object
        fs = CreateObject("Scripting.FileSystemObject")
        ' InputBox returns "" on Cancel, and the length check below rejects that.
        TmpPPName = InputBox(Text7 & aktProjektFileName & vbCrLf & vbCrLf & Text6)
        Dim SourcePP As String = ProjektPath & "\" & aktProjektFileName
        Dim DestPP As String = ProjektPath & "\" & TmpPPName
        ' The copy is refused when the name is empty, names the source itself, or names an
        ' existing folder.
        If SourcePP = DestPP Or Len(TmpPPName) < 1 OrElse My.Computer.FileSystem.DirectoryExists(DestPP) Then
            Dim mystyle As MsgBoxStyle = MsgBoxStyle.Exclamation
            Dim CopyResult As MsgBoxResult = MsgBox(Text8, mystyle)
        Else
            Try
                fs.copyfolder(SourcePP, DestPP)
                RetWert = WritePrivStr(DestPP & "\Project.ini", "Allgemeine Daten", "PP Kurzbezeichnung", TmpPPName)
            Catch ex As Exception
                Dim mystyle As MsgBoxStyle = MsgBoxStyle.Exclamation
                Dim CopyResult As MsgBoxResult = MsgBox(Text8, mystyle)
            End Try

        End If
        ' The list is reloaded so the copy appears, and the typed name is cleared so it is not
        ' taken as a pick.
        DirPP()
        TmpPPName = ""

    End Sub

    ''' <summary>
    ''' A double-click activates the clicked plan at once, without the confirmation that End asks
    ''' for.
    ''' </summary>
    Private Sub ListBoxPP_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxPP.DoubleClick

        TmpPPName = ListBoxPP.Text
        Dim pfad As String = GetPrivINI(ProjektPath & "\" & TmpPPName & "\Project.ini", "Allgemeine Daten", "Pfad Teilebild", "")

        aktProjektFileName = TmpPPName
        TxtAktPP.Text = TmpPPName
        PutAktPPName()
        LastAuftrag = ""
        LastPruefername = ""
        DirPP()
        ' After activation, the preview shows the newly active plan.
        If PBoxTB.Image IsNot Nothing Then PBoxTB.Image.Dispose()
        Try
            PBoxTB.Image = System.Drawing.Image.FromFile(pfad)
            LblSelektPP.Text = TmpPPName
        Catch ex As Exception
            PBoxTB.Image = Nothing
            LblSelektPP.Text = Nothing
        End Try
        TmpPPName = ""

    End Sub
End Class
