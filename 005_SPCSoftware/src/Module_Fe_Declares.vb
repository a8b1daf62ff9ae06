''' <summary>
''' Stores and restores the formula text held in FormulaLines through private-profile calls under
''' the section "Formula", and loads it at startup from the project folder or from a file named on
''' the command line. FmlSave and FmlLoad must build the same key names: a "NumLines" count plus one
''' "LineNNN" key per line, with slot 0 of the array left unused. The module-wide flags and paths
''' (freeFileFlg, RecentPath, FmlFile, DataNotSavedFlg) are shared with frmFE_Dialogue. MyErrors
''' turns an error number into a message box and can close that form.
''' </summary>
Module Module_Fe_Declares

    Public Const HelpSyntaxFile As String = "FE_Syntax.txt"
    Public Const HelpConstantFile As String = "FE_Konstanten.txt"
    Public Const HelpErrorCodeFile As String = "FE_Fehler.txt"
    Public Const formulaFile As String = "Formula.fml"

    Public testFlg As Boolean
    Public freeFileFlg As Boolean
    Public formulaCheckedFlg As Boolean
    Public RecentPath As String
    Public FmlFile As String
    Public DataNotSavedFlg As Boolean


    Public Sub FmlSave(ByVal FileName As String)

        Dim i As Integer
        Dim j As Integer
        Dim Tmp_Formula As New Object

        Call SetPrivPro(FileName, "Formula", "", "")

        ' Lines are kept from index 1 up, so the upper bound equals the line count. For example,
        ' FormulaLines(0..3) stores NumLines 3 and keys Line001 to Line003.
        j = UBound(FormulaLines)        ' Anzahl der gespeicherten Formelzeilen

        Call SetPrivPro(FileName, "Formula", "NumLines", Format$(j))

        For i = 1 To j
            ' "000" pads to three digits, so i = 7 gives "Line007". FmlLoad builds the same names,
            ' so a change here must be mirrored there.
            Tmp_Formula = "Line" & Format$(i, "000")
            Call SetPrivPro(FileName, "Formula", Tmp_Formula, FormulaLines(i))
        Next
    End Sub

    Public Sub FmlLoad(ByVal FileName As String)
        Dim i As Integer
        Dim j As Integer
        Dim Tmp_Formula As New Object

        ' A file without NumLines yields the default 0. The array then shrinks to slot 0 only, and
        ' the loop below does not run.
        j = CInt(GetPrivIntPro(FileName, "Formula", "NumLines", 0))

        ' ReDim without Preserve drops the previously loaded lines before reading.
        ReDim FormulaLines(j)

        For i = 1 To j
            Tmp_Formula = "Line" & Format$(i, "000")
            ' A missing line key reads as an empty string, so gaps do not shift later lines.
            FormulaLines(i) = GetPrivPro(FileName, "Formula", Tmp_Formula, "")
        Next
    End Sub

    Public Sub FmlClear()
        ' Leaves only slot 0, so a following FmlSave writes NumLines 0.
        ReDim FormulaLines(0)
        FmlFile = ""     ' Formeldateiname löschen
    End Sub

    Public Sub FmlLoadAtStartup()
        Dim FileName As String
        Dim TmpText As Object

        FileName = ProjektPath & "\" & aktProjektFileName & "\" & formulaFile
        ' Failures from either branch below, including FileLen on a missing file, jump to
        ' ErrorHandler.
        On Error GoTo ErrorHandler


        If Not freeFileFlg Then
            'Bei Projekt im Programmstartverzeichnis
            Call FmlLoad(FileName)
        Else

            'Freies Fenster
            Call FmlClear()
            ' The whole command-line argument string is used as the file path unchanged.
            TmpText = Command()
            If Len(TmpText) <> 0 Then
                ' A zero-length file returns 0, which counts as False, so nothing is loaded and
                ' FmlFile keeps the value FmlClear gave it.
                If FileLen(TmpText) Then    'Was ist das FileLen, das muss doch eigentlich den Datei
                    'Fehler 53 erzeugen, wenn die Datei nicht
                    'existiert

                    Call FmlLoad(TmpText)

                    ' Keeps the folder part without the trailing backslash. For example,
                    ' "C:\a\f.fml" gives "C:\a".
                    RecentPath = Mid(TmpText, 1, InStrRev(TmpText, "\") - 1)
                    FmlFile = TmpText
                End If
            End If
        End If

' Normal flow also falls through to this label. Err.Number is then 0, so the dialog refresh below
' runs only when no error occurred.
ErrorHandler:

        If Err.Number <> 0 Then
            ' EndFlg defaults to True here, so a load error leads to the "program will be ended"
            ' message and the dialog closing.
            Call MyErrors(Err.Number)
            Exit Sub
        End If

        ' After a successful load, the dialog shows the new text, the data counts as saved, and
        ' the flashing timer stops.
        frmFE_Dialogue.UpdateText()
        DataNotSavedFlg = False
        frmFE_Dialogue.TimerFlash.Enabled = False

    End Sub


    Public Sub MyErrors(ByVal Number As Long, Optional ByVal EndFlg As Boolean = True)
        Dim antw As Long
        Dim TextMessage As String
        Dim TextFinal As String
        Dim Endekritisch As Long
        Dim buttons As MsgBoxStyle

        ' CLng(True) is -1, with every bit set, and CLng(False) is 0. So by default bit 1 wins
        ' below, and EndFlg False gives a plain message.
        Endekritisch = CLng(EndFlg)

        Select Case Number
            Case 0
                Exit Sub

            Case 9000
                TextMessage = Err.Description

            Case 9001
                TextMessage = "xxx"
                ' Masking keeps only bit 2. So -1 becomes 2, which asks Yes/No, and 0 stays 0.
                Endekritisch = Endekritisch And 2

            Case 9010
                TextMessage = "Eine Instanz des Programms ist bereits aktiv."

            Case 9101     'Timeoutfehlermeldung von RS-232 abgearbeitet
                TextMessage = "Timeout - Fehler"

            Case 9201     'Fehler in der Schnittstellenkommunikation abgearbeitet
                TextMessage = "Fehler in der Schnittstellenkommunikation"

            Case 9301     'Open: Datei existiert nicht
                TextMessage = "Die ausgewählte Datei existiert nicht oder ist fehlerhaft."
            Case 9302     'Save: Datei konnte nicht gespeichert werden
                TextMessage = "Beim Speichern der Datei ist ein Fehler aufgetreten."
            Case 9303     'Print: Datei konnte nicht gedruckt werden
                TextMessage = "Beim Schreiben in die Datei ist ein Fehler aufgetreten."
            Case 9304     'Open: Datei konnte nicht geöffnet werden
                TextMessage = "Beim Lesen der Datei ist ein Fehler aufgetreten."
            Case 9305     'Print: Datei konnte nicht gedruckt werden
                TextMessage = "Beim Drucken der Datei ist ein Fehler aufgetreten."
            Case 9306     'Open: Datei hat falsches Format
                TextMessage = "Ungültiges Dateiformat"

            Case 9307     'Print: Schreiben in Cliboard fehlgeschlagen
                TextMessage = "Beim Drucken der Grafik ist ein Fehler aufgetreten."

            Case 9308     'Save: Macro konnte nicht gespeichert werden
                TextMessage = "Beim Speichern des Macros ist ein Fehler aufgetreten."

            Case Else
                TextMessage = Err.Description

        End Select

        ' Bits are tested in the order 1, 2, 4, and the first set bit chooses the text and
        ' buttons. A value of -1 therefore always takes the first branch.
        If (Endekritisch And 1) Then
            TextFinal = vbLf & vbLf & "Das Programm wird beendet!"
            buttons = MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical
        ElseIf (Endekritisch And 2) Then
            TextFinal = vbLf & vbLf & "Soll das Programm beendet werden?"
            buttons = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        ElseIf (Endekritisch And 4) Then
            TextFinal = vbLf & vbLf & "Soll eine Referenzierung durchgeführt werden?"
            buttons = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        Else
            TextFinal = ""
            buttons = MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical
        End If

        ' The caption is the assembly name. The button style decides whether antw can be Yes.
        antw = MsgBox("Fehler # " & Format$(Number, "0") & vbLf & vbLf & TextMessage & TextFinal, buttons, My.Application.Info.AssemblyName)

        If antw = MsgBoxResult.Yes Then
            ' Answering Yes to the "end program?" question turns bit 2 into bit 1, so the close
            ' below runs.
            If (Endekritisch And 2) Then Endekritisch = 1
        End If

        If (Endekritisch And 1) Then
            ' Closing frmFE_Dialogue is how this code ends the program.
            frmFE_Dialogue.Close()
        End If

    End Sub


    ' Hauptmenuepunkte:

    Public Const fmMnuMainFile As Integer = 0
    Public Const fmMnuMainEdit As Integer = 1
    Public Const fmMnuMainShow As Integer = 2
    Public Const fmMnuMainOptions As Integer = 3
    Public Const fmMnuMainTest As Integer = 4
    Public Const fmMnuMainHelp As Integer = 5

    ' Hauptmenuepunkt "Datei"
    Public Const fmMnuFileNew As Integer = 0
    Public Const fmMnuFileNewEmpty As Integer = 1
    Public Const fmMnuFileOpen As Integer = 2
    Public Const fmMnuFileSave As Integer = 3
    Public Const fmMnuFileSaveAs As Integer = 4
    Public Const fmMnuFilePrint As Integer = 6
    Public Const fmMnuFilePrintSetup As Integer = 7
    Public Const fmMnuFileRecent1 As Integer = 11
    Public Const fmMnuFileRecent2 As Integer = 12
    Public Const fmMnuFileRecent3 As Integer = 13
    Public Const fmMnuFileRecent4 As Integer = 14
    Public Const fmMnuFileRecent5 As Integer = 15
    Public Const fmMnuFileRecent6 As Integer = 16
    Public Const fmMnuFileRecent7 As Integer = 17
    Public Const fmMnuFileRecent8 As Integer = 18
    Public Const fmMnuFileRecent9 As Integer = 19
    Public Const fmMnuFileExit As Integer = 99

    ' Hauptmenuepunkt "Bearbeiten"
    Public Const fmMnuEditCut As Integer = 0
    Public Const fmMnuEditCopy As Integer = 1
    Public Const fmMnuEditPaste As Integer = 2
    Public Const fmMnuEditDel As Integer = 3
    Public Const fmMnuEditSelectAll As Integer = 5

    ' Hauptmenuepunkt "Optionen"

    Public Const fmMnuShowANSI As Integer = 0

    ' Hauptmenuepunkt "Hilfe"

    Public Const fmMnuHelpSyntax As Integer = 0
    Public Const fmMnuHelpConstant As Integer = 1
    Public Const fmMnuHelpError As Integer = 2

    ''' <summary>
    ''' These values follow VB's &amp;HBBGGRR color order, so &amp;H80&amp; is dark red and
    ''' &amp;H800000 is dark blue.
    ''' </summary>
    Public Const vbDarkGray As Integer = &H808080
    Public Const vbLightGray As Integer = &HC0C0C0
    Public Const vbDarkWhite As Integer = &HE0E0E0
    Public Const vbDarkRed As Long = &H80&
    Public Const vbDarkGreen As Long = &H8000&
    Public Const vbDarkBlue As Integer = &H800000

End Module
