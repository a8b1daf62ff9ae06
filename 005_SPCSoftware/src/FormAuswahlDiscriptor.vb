Public Class FormAuswahlDiscriptor

    ''' <summary>
    ''' Spracheanpassen
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Spracheanpassen()
        With lngDLL
            Text = .loadtext(600)
            CmdUebernahme.Text = .loadtext(601)
            CmdEnd.Text = .loadtext(602)
            LblDiscriptor.Text = .loadtext(610)
            LblInterface.Text = .loadtext(611)
            LblArtikel.Text = .loadtext(612)
        End With
    End Sub

    ''' <summary>
    ''' SucheDiscriptorInterface
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SucheDiscriptorInterface()
        Dim DiscriptorName As String
        Dim PrivINI As String = ""
        Dim n As Integer
        Dim INI_Value As String = ""

        For Each foundFile As String In My.Computer.FileSystem.GetFiles(Descriptorpath) 'Read Path
            'get discriptor name
            n = InStrRev(foundFile.Replace("/", "\"), "\", -1)
            ' Takes the part after the last backslash and drops the last four characters, the dot
            ' and a three-letter extension. For "C:\D\abc.ini", n = 5 and Mid(s, 6, 12 - 5 - 4)
            ' gives "abc".
            DiscriptorName = Mid(foundFile, n + 1, Len(foundFile) - n - 4)

            If ComboBoxInterface.Text <> "" Then
                PrivINI = GetPrivINI(foundFile, "Interface", NationKenn, "")
                ' The typed text has to equal one whole entry of the ";"-separated list, and the
                ' first file in GetFiles order that has it wins. The loop then stops.
                If InStr(";" & PrivINI & ";", ";" & ComboBoxInterface.Text & ";") <> 0 Then
                    ComboBoxDiscriptor.Text = DiscriptorName
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' SucheDiscriptorArtikel
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SucheDiscriptorArtikel()
        Dim DiscriptorName As String
        Dim PrivINI As String = ""
        Dim n As Integer
        Dim INI_Value As String = ""

        For Each foundFile As String In My.Computer.FileSystem.GetFiles(Descriptorpath) 'Read Path
            'get discriptor name
            n = InStrRev(foundFile.Replace("/", "\"), "\", -1)
            DiscriptorName = Mid(foundFile, n + 1, Len(foundFile) - n - 4)

            If ComboBoxArtikel.Text <> "" Then
                INI_Value = GetPrivINI(foundFile, "Interface", "Artikelnr", "")
                ' The typed text has to equal one whole entry of the ";"-separated list, so a
                ' partial article number matches no descriptor.
                If InStr(";" & INI_Value & ";", ";" & ComboBoxArtikel.Text & ";") <> 0 Then
                    ComboBoxDiscriptor.Text = DiscriptorName
                    Exit For
                End If
            End If
        Next
    End Sub

    Private Sub AddComboBoxArtikel(ByVal Path As String)
        Dim StartPos As Integer = 1
        Dim PrivINI As String
        Dim EndPos As Integer = 0

        PrivINI = GetPrivINI(Path, "Interface", "Artikelnr", "")
        ' A descriptor without this key adds nothing to the list.
        If Len(PrivINI) = 0 Then
            Exit Sub
        End If

        Do
            ' Splits the value on ";". "A1;B2" adds "A1" (EndPos 3), then "B2" (EndPos 0). A
            ' trailing ";" adds an empty item.
            EndPos = InStr(StartPos, PrivINI, ";")
            If EndPos = 0 Then
                ComboBoxArtikel.Items.Add(Mid(PrivINI, StartPos))
            Else
                ComboBoxArtikel.Items.Add(Mid(PrivINI, StartPos, EndPos - StartPos))
            End If
            StartPos = EndPos + 1
        Loop Until EndPos = 0
    End Sub

    Private Sub AddComboBoxInterface(ByVal Path As String)
        Dim StartPos As Integer = 1
        Dim PrivINI As String
        Dim EndPos As Integer = 0

        PrivINI = GetPrivINI(Path, "Interface", NationKenn, "")
        If Len(PrivINI) = 0 Then
            Exit Sub
        End If

        Do
            EndPos = InStr(StartPos, PrivINI, ";")
            If EndPos = 0 Then
                ComboBoxInterface.Items.Add(Mid(PrivINI, StartPos))
            Else
                ComboBoxInterface.Items.Add(Mid(PrivINI, StartPos, EndPos - StartPos))
            End If
            StartPos = EndPos + 1
        Loop Until EndPos = 0
    End Sub

    ''' <summary>
    ''' AddComboBoxDiscriptor
    ''' </summary>
    ''' <param name="Str">FileName Desceiptor</param>
    ''' <remarks></remarks>
    Private Sub AddComboBoxDiscriptor(ByVal Str As String)
        ComboBoxDiscriptor.Items.Add(Str)
    End Sub

    ''' <summary>
    ''' FormAuswahlDiscriptor_Load
    ''' </summary>
    ''' <param name="sender">Objekt</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub FormAuswahlDiscriptor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DiscriptorName As String
        Dim n As Integer

        ' The captions are set before the lists are filled, replacing the designer defaults.
        Spracheanpassen()

        ComboBoxDiscriptor.Items.Clear()
        ComboBoxInterface.Items.Clear()
        ComboBoxArtikel.Items.Clear()
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(Descriptorpath) 'Read Path
            'get discriptor name
            n = InStrRev(foundFile.Replace("/", "\"), "\", -1)
            DiscriptorName = Mid(foundFile, n + 1, Len(foundFile) - n - 4)
            AddComboBoxDiscriptor(DiscriptorName)

            'Lesen Interface aus jeden Discriptor
            AddComboBoxInterface(foundFile)

            'Lesen Artikelnummer vom Interface
            AddComboBoxArtikel(foundFile)
        Next foundFile
    End Sub

    ''' <summary>
    ''' CmdEnd_Click
    ''' </summary>
    ''' <param name="sender">Objekt</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        ' An empty Tag tells the caller that nothing was chosen.
        FormMessinterfaceSelect.Tag = ""
        Close()
    End Sub

    ''' <summary>
    ''' ComboBoxArtikel_TextChanged
    ''' </summary>
    ''' <param name="sender">Objekt</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub ComboBoxArtikel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxArtikel.TextChanged
        If ComboBoxArtikel.Text <> "" Then
            SucheDiscriptorArtikel()
            ' Clearing the other box does not start a search back, because its handler ignores
            ' empty text.
            ComboBoxInterface.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' ComboBoxInterface_TextChanged
    ''' </summary>
    ''' <param name="sender">Objekt</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub ComboBoxInterface_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxInterface.TextChanged
        If ComboBoxInterface.Text <> "" Then
            SucheDiscriptorInterface()
            ' Same as for the article box: the article handler ignores the empty text.
            ComboBoxArtikel.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' ComboBoxDiscriptor_TextChanged
    ''' </summary>
    ''' <param name="sender">Objekt</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub ComboBoxDiscriptor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxDiscriptor.TextChanged
        ' The caller's Tag always holds the current descriptor text, so Übernehmen only has to
        ' close the form.
        FormMessinterfaceSelect.Tag = ComboBoxDiscriptor.Text
    End Sub

    ''' <summary>
    ''' CmdUebernahme_Click
    ''' </summary>
    ''' <param name="sender">Objekt</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub CmdUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click
        Close()
    End Sub
End Class
