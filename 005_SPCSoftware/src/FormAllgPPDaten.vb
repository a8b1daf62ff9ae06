''' <summary>
''' A dialog for editing the project's general settings, which live in shared variables. On load it
''' localizes its captions, fills the serial-port and descriptor lists, and copies every stored
''' setting into its control. On accept it copies the controls back, saves them through PutAllgDaten
''' and the project's Project.ini, and writes the station count into every characteristic row of
''' MIni before saving those rows. LostFocus handlers put defaults into blank or out-of-range
''' fields. When nurLesen is set, the groups are handed to DisabelControl and the accept button is
''' hidden, so the dialog can only be viewed and closed.
''' </summary>
Public Class FormAllgPPDaten
    'Sprache anpassen
    Private Sub Sprache_anpassen()

        ' Every caption is fetched from lngDLL.loadtext by numeric id, with one block of ten ids
        ' per group box (2410s project data, 2430s display, 2440s data storage, 2450s reference,
        ' 2460s descriptor).
        With lngDLL
            Me.Text = .loadtext(2400)
            CmdUebernahme.Text = .loadtext(2401)
            CmdEnd.Text = .loadtext(2402)

            GroupBoxProjektdaten.Text = .loadtext(2410)
            LblPPKurzBerz.Text = .loadtext(2411)
            LblSTPAnz.Text = .loadtext(2412)
            LblAnzMerkmale.Text = .loadtext(2413)
            RadioButtonMerkWechseln.Text = .loadtext(2414)
            RadioButtonMerkNichtWechseln.Text = .loadtext(2415)
            RadioButtonMehrstellenMVR.Text = .loadtext(2416)
            LblNachKomma.Text = .loadtext(2417)
            LblEGVoreinstellung.Text = .loadtext(2418)
            LblProzent.Text = .loadtext(2419)
            LblTBPfad.Text = .loadtext(2420)
            CheckBoxKWahl.Text = .loadtext(2421)

            GroupBoxAnzeige.Text = .loadtext(2430)
            RadioButtonEW.Text = .loadtext(2431)
            RadioButtonSaeule.Text = .loadtext(2432)
            RadioButtonGrafik.Text = .loadtext(2433)
            RadioButtonHis.Text = .loadtext(2434)
            RadioButtonRK.Text = .loadtext(2435)
            RadioButtonGesStat.Text = .loadtext(2436)
            RadioButtonMulti.Text = .loadtext(2437)

            GroupBoxDatenablage.Text = .loadtext(2440)
            RadioButtonNoDaten.Text = .loadtext(2441)
            RadioButtonASCII.Text = .loadtext(2442)
            RadioButtonCSV.Text = .loadtext(2443)
            RadioButtonQsStatDFD.Text = .loadtext(2444)
            RadioButtonQsStatDFQ.Text = .loadtext(2445)
            LblPfadDatenablage.Text = .loadtext(2446)

            GroupBoxReferenz.Text = .loadtext(2450)
            CheckBoxRefNachStart.Text = .loadtext(2451)
            CheckBoxRefErzwingen.Text = .loadtext(2452)
            LblRefStueck.Text = .loadtext(2453)
            LblRefZeit.Text = .loadtext(2454)

            GroupBoxDescriptor.Text = .loadtext(2460)
            LblDiscName.Text = .loadtext(2461)
            LblCOM.Text = .loadtext(2462)

        End With

    End Sub

    'Button More End wird gedrückt
    Private Sub CmdEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdEnd.Click

        Me.Close()

    End Sub

    'Vorbereitungen zum Aufruf des Dialoges zur Suche des Ordners mit den Teilebildern
    Private Sub CmdTBPfad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdTBPfad.Click

        ' The dialog is preset with the stored image path and opens in Teilebildpath.
        OpenFileDialog1.FileName = AllgPfadTB
        OpenFileDialog1.Filter = "JEPG(*.JPG,*.JEPG,*.JPE,*.JFIF)|*.JPG|alle Dateien|*.*"
        OpenFileDialog1.InitialDirectory = Teilebildpath
        OpenFileDialog1.ShowDialog()
        ' Assigning the text raises TxtTBPfad_TextChanged, which reloads the preview image from
        ' the new path.
        TxtTBPfad.Text = OpenFileDialog1.FileName

    End Sub

    Private Sub FormAllgPPDaten_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    'Übernahme der Daten aus dem Dialog in die Maschinendatei
    Private Sub CmdUebernahme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click

        Dim lngi As Integer
        ' Text goes straight into the shared settings, so the numeric fields depend on VB's
        ' implicit conversion of the typed text.
        AllgPPKurzBezeichnug = TxtPPKurzBez.Text
        AllgAnzMerk = TxtAnzMerkmale.Text
        AllgAnzSTP = TxtSTPAnz.Text

        AllgMerkWechsel = RadioButtonMerkWechseln.Checked
        AllgMerkNichtWechsel = RadioButtonMerkNichtWechseln.Checked
        AllgMehrstellenMVR = RadioButtonMehrstellenMVR.Checked

        AllgAnzNachkomma = ComboBoxNachkomma.Text
        AllgEGVoreinstellung = TxtEGVoreinstellung.Text
        AllgPfadTB = TxtTBPfad.Text

        AllgAnzeigeEW = RadioButtonEW.Checked
        AllgAnzeigeSaeule = RadioButtonSaeule.Checked
        AllgAnzeigeGrafik = RadioButtonGrafik.Checked
        AllgAnzeigeHis = RadioButtonHis.Checked
        AllgAnzeigeGesStat = RadioButtonGesStat.Checked
        AllgAnzeigeRK = RadioButtonRK.Checked
        AllgAnzeigeMulti = RadioButtonMulti.Checked

        AllgKeineDatenablage = RadioButtonNoDaten.Checked
        AllgTXTDatenablage = RadioButtonASCII.Checked
        AllgCSVDatenablage = RadioButtonCSV.Checked
        AllgDFDDatenablage = RadioButtonQsStatDFD.Checked
        AllgDFQDatenablage = RadioButtonQsStatDFQ.Checked
        AllgPfadDatenablage = TxtPfadDatenablage.Text

        AllgRefStart = CheckBoxRefNachStart.Checked
        AllgRefMuss = CheckBoxRefErzwingen.Checked
        AllgRefStueck = TxtRefStueck.Text
        AllgRefZeit = TxtRefZeit.Text
        AllgKurzwahl = CheckBoxKWahl.Checked

        ' The combo box lists descriptor names without their extension, so ".dcp" is added back
        ' here; for example "abc" is stored as "abc.dcp", and Load strips it again.
        Discriptorname = ComboBoxDiscriptorwahl.Text & ".dcp"
        COMPort = ComboBoxCOM.Text
        ' The general settings are saved first; then the descriptor name and COM port go into
        ' Project.ini inside the current project's folder under ProjektPath.
        PutAllgDaten()
        RetWert = WritePrivStr(ProjektPath & "\" & aktProjektFileName & "\" & "Project.ini", "Allgemeine Daten", "DiscriptorName", Discriptorname)
        ' Concatenating with "" hands COMPort over as a string.
        RetWert = WritePrivStr(ProjektPath & "\" & aktProjektFileName & "\" & "Project.ini", "COM", "COMx", "" & COMPort)
        ' Characteristic data is reloaded, column 26 of each row from 1 to AllgAnzMerk receives
        ' the new station count, and the rows are saved again, so a changed count reaches every
        ' characteristic; with AllgAnzMerk 0 the loop is skipped.
        GetMerkmalDaten()
        For lngi = 1 To AllgAnzMerk
            MIni(lngi, 26) = AllgAnzSTP
        Next lngi

        PutMerkmalDaten()
        ' GetInterfacedaten runs last, after both the settings and the characteristic data have
        ' been saved.
        GetInterfacedaten()

        Me.Close()

    End Sub

    'Aufruf des Dialoges zur Bestimmung des Pfades, wo die Daten für die Datenablage hingeschrieben werden
    Private Sub CmdDatenablagePfad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdDatenablagePfad.Click

        ' The default Datenablagepath is used only when no storage path has been stored yet.
        FolderBrowserDialog1.SelectedPath = Datenablagepath
        If AllgPfadDatenablage <> "" Then FolderBrowserDialog1.SelectedPath = AllgPfadDatenablage
        ' On Cancel, SelectedPath keeps its preset, so the box then shows the stored path.
        FolderBrowserDialog1.ShowDialog()
        TxtPfadDatenablage.Text = FolderBrowserDialog1.SelectedPath

    End Sub

    'Immer wenn sich der Pfad für die Teilebilder änder ziese Routine ausgelöst warden
    'Anzeige des Teilebildes im Dialogfeld
    Private Sub TxtTBPfad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTBPfad.TextChanged

        ' The old image is disposed only after the PictureBox holds its replacement, so the box
        ' never shows a disposed image; Image.FromFile keeps its file locked until the image is
        ' disposed.
        Dim altesBild As System.Drawing.Image = PictureBoxTB.Image
        Try
            PictureBoxTB.Image = System.Drawing.Image.FromFile(TxtTBPfad.Text)
        Catch ex As Exception
            ' A missing file, a non-image file or an empty path clears the preview instead of
            ' raising an error.
            PictureBoxTB.Image = Nothing
        End Try
        If altesBild IsNot Nothing Then altesBild.Dispose()

    End Sub

    Private Sub FormAllgPPDaten_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ' Releases the last preview image and its file lock when the form goes away.
        If PictureBoxTB.Image IsNot Nothing Then PictureBoxTB.Image.Dispose()

    End Sub

    'Es Muss sich entweder für die Datenablage entschieden werden oder es ist keine Datenablage vorgesehen
    'Ist eine Datenablage vorhanden muss auch der Pfad angelegt werden
    Private Sub RadioButtonNoDaten_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonNoDaten.CheckedChanged

        ' The path controls appear only when a storage format is chosen; showing them also resets
        ' the box to the stored path, which drops any path picked earlier in this session.
        If Not RadioButtonNoDaten.Checked Then
            LblPfadDatenablage.Visible = True
            TxtPfadDatenablage.Visible = True
            CmdDatenablagePfad.Visible = True
            TxtPfadDatenablage.Text = AllgPfadDatenablage
        Else
            LblPfadDatenablage.Visible = False
            TxtPfadDatenablage.Visible = False
            CmdDatenablagePfad.Visible = False
        End If

    End Sub

    'Auslesen der aktuel vorhandenen com-Schnittstellen am Panel und eintragen die Namen in die Combobox
    'sortierne der Anschlüsse
    Private Sub FillComboBoxCOM()
        Dim Ports As String() = New String() {}
        Dim lngi As Integer

        ' Only "COM" names can be addressed by their number (Mono on Linux also lists /dev/tty* paths).
        Ports = Array.FindAll(System.IO.Ports.SerialPort.GetPortNames, Function(p) p.StartsWith("COM"))
        ' With no COM ports found, the combo box keeps its current items rather than being
        ' cleared.
        If Ports.Length > 0 Then
            For lngi = 0 To Ports.Length - 1
                ' Single-digit ports get a space after "COM" so that a plain string sort puts them
                ' before two-digit ones, because a space sorts before a digit:
                ' "COM3","COM12","COM1" becomes "COM 3","COM12","COM 1" and sorts to "COM 1","COM
                ' 3","COM12".
                If CInt(Ports(lngi).Substring(3)) < 10 Then Ports(lngi) = "COM " & Ports(lngi).Substring(3)
            Next lngi

            Array.Sort(Ports)
            For lngi = 0 To Ports.Length - 1
                ' Dropping "COM" and trimming leaves only the number, so "COM 3" becomes "3" and
                ' "COM12" becomes "12"; the list holds bare port numbers.
                Ports(lngi) = Ports(lngi).Substring(3).Trim
            Next lngi

            ComboBoxCOM.Items.Clear()
            For lngi = 0 To Ports.Length - 1
                ComboBoxCOM.Items.Add(Ports(lngi))
            Next lngi

        End If
    End Sub

    Private Sub FormAllgPPDaten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim liPos As Integer
        Dim Ausdruck As String
        Dim File As String

        Sprache_anpassen()
        FillComboBoxCOM()
        ' The stored port is set as text even when it is not among the listed ports;
        ' ComboBoxCOM_LostFocus only corrects it once the box has had focus.
        ComboBoxCOM.Text = COMPort

        ' Decimal places can be chosen from 0 to 4; ComboBoxNachkomma_LostFocus falls back to 2
        ' for any other entry.
        ComboBoxNachkomma.Items.Clear()
        ComboBoxNachkomma.Items.Add("0")
        ComboBoxNachkomma.Items.Add("1")
        ComboBoxNachkomma.Items.Add("2")
        ComboBoxNachkomma.Items.Add("3")
        ComboBoxNachkomma.Items.Add("4")

        TxtPPKurzBez.Text = AllgPPKurzBezeichnug
        TxtAnzMerkmale.Text = AllgAnzMerk
        TxtSTPAnz.Text = AllgAnzSTP

        RadioButtonMerkWechseln.Checked = AllgMerkWechsel
        RadioButtonMerkNichtWechseln.Checked = AllgMerkNichtWechsel
        RadioButtonMehrstellenMVR.Checked = AllgMehrstellenMVR

        ComboBoxNachkomma.Text = AllgAnzNachkomma
        ' The default value is shown with two decimals, for example 70 appears as "70.00".
        TxtEGVoreinstellung.Text = Format(AllgEGVoreinstellung, "#0.00")
        TxtTBPfad.Text = AllgPfadTB

        RadioButtonEW.Checked = AllgAnzeigeEW
        RadioButtonSaeule.Checked = AllgAnzeigeSaeule
        RadioButtonGrafik.Checked = AllgAnzeigeGrafik
        RadioButtonHis.Checked = AllgAnzeigeHis
        RadioButtonGesStat.Checked = AllgAnzeigeGesStat
        RadioButtonRK.Checked = AllgAnzeigeRK
        RadioButtonMulti.Checked = AllgAnzeigeMulti

        RadioButtonNoDaten.Checked = AllgKeineDatenablage
        RadioButtonASCII.Checked = AllgTXTDatenablage
        RadioButtonCSV.Checked = AllgCSVDatenablage
        RadioButtonQsStatDFD.Checked = AllgDFDDatenablage
        RadioButtonQsStatDFQ.Checked = AllgDFQDatenablage
        TxtPfadDatenablage.Text = AllgPfadDatenablage

        CheckBoxRefNachStart.Checked = AllgRefStart
        CheckBoxRefErzwingen.Checked = AllgRefMuss
        TxtRefStueck.Text = AllgRefStueck
        TxtRefZeit.Text = AllgRefZeit
        CheckBoxKWahl.Checked = AllgKurzwahl


        ' Visibility is set here directly because setting RadioButtonNoDaten above raises
        ' CheckedChanged only when its value actually changes.
        If Not RadioButtonNoDaten.Checked Then
            LblPfadDatenablage.Visible = True
            TxtPfadDatenablage.Visible = True
            CmdDatenablagePfad.Visible = True
        Else
            LblPfadDatenablage.Visible = False
            TxtPfadDatenablage.Visible = False
            CmdDatenablagePfad.Visible = False
        End If

        ComboBoxDiscriptorwahl.Items.Clear()

        For Each File In My.Computer.FileSystem.GetFiles(Descriptorpath)
            ' Slashes are turned into backslashes before searching, so the last separator is found
            ' in either style of path.
            liPos = InStrRev(File.Replace("/", "\"), "\")
            ' Removes the folder and the last four characters; for "C:\D\abc.dcp", liPos is 5 and
            ' Mid(File, 6, 12-5-4) gives "abc".
            Ausdruck = Mid$(File, liPos + 1, Len(File) - liPos - 4)
            ComboBoxDiscriptorwahl.Items.Add(Ausdruck)
        Next File
        ' Strips the four-character extension from the stored name in the same way, so "abc.dcp"
        ' selects "abc".
        ComboBoxDiscriptorwahl.Text = Mid(Discriptorname, 1, Len(Discriptorname) - 4)

        ' nurLesen decides whether the five group boxes go to DisabelControl or EnabelControl,
        ' each with one instance of every control type in the groups; in the first case the accept
        ' button is also hidden, so nothing can be saved.
        If nurLesen = True Then
            Dim _DisLock1 As New DisabelControl(GroupBoxProjektdaten, New Windows.Forms.Control() {New TextBox, New ComboBox, New RadioButton, New CheckBox, New Button, New Label})
            Dim _DisLock2 As New DisabelControl(GroupBoxDatenablage, New Windows.Forms.Control() {New TextBox, New ComboBox, New RadioButton, New CheckBox, New Button, New Label})
            Dim _DisLock3 As New DisabelControl(GroupBoxDescriptor, New Windows.Forms.Control() {New TextBox, New ComboBox, New RadioButton, New CheckBox, New Button, New Label})
            Dim _DisLock4 As New DisabelControl(GroupBoxReferenz, New Windows.Forms.Control() {New TextBox, New ComboBox, New RadioButton, New CheckBox, New Button, New Label})
            Dim _DisLock5 As New DisabelControl(GroupBoxAnzeige, New Windows.Forms.Control() {New TextBox, New ComboBox, New RadioButton, New CheckBox, New Button, New Label})
            CmdUebernahme.Visible = False
        Else
            Dim _DisLock1 As New EnabelControl(GroupBoxProjektdaten, New Windows.Forms.Control() {New TextBox, New ComboBox, New RadioButton, New CheckBox, New Button, New Label})
            Dim _DisLock2 As New EnabelControl(GroupBoxDatenablage, New Windows.Forms.Control() {New TextBox, New ComboBox, New RadioButton, New CheckBox, New Button, New Label})
            Dim _DisLock3 As New EnabelControl(GroupBoxDescriptor, New Windows.Forms.Control() {New TextBox, New ComboBox, New RadioButton, New CheckBox, New Button, New Label})
            Dim _DisLock4 As New EnabelControl(GroupBoxReferenz, New Windows.Forms.Control() {New TextBox, New ComboBox, New RadioButton, New CheckBox, New Button, New Label})
            Dim _DisLock5 As New EnabelControl(GroupBoxAnzeige, New Windows.Forms.Control() {New TextBox, New ComboBox, New RadioButton, New CheckBox, New Button, New Label})
            CmdUebernahme.Visible = True
        End If
        ' Stores the index that matches the stored descriptor, or -1 if that descriptor is not in
        ' the folder, for use in ComboBoxDiscriptorwahl_LostFocus.
        DescriptorSelect = ComboBoxDiscriptorwahl.SelectedIndex

    End Sub

    Private Sub ComboBoxNachkomma_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxNachkomma.LostFocus

        ' Typed text that matches no list entry is replaced with 2 decimal places.
        If ComboBoxNachkomma.SelectedIndex < 0 Then
            ComboBoxNachkomma.Text = "2"
        End If

    End Sub

    Private Sub TxtAnzMerkmale_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAnzMerkmale.LostFocus

        ' A blank field defaults to one characteristic.
        If TxtAnzMerkmale.Text = "" Then TxtAnzMerkmale.Text = "1"

    End Sub

    Private Sub TxtSTPAnz_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSTPAnz.LostFocus

        ' A blank field defaults to 5 stations.
        If TxtSTPAnz.Text = "" Then TxtSTPAnz.Text = "5"

    End Sub

    Private Sub TxtEGVoreinstellung_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEGVoreinstellung.LostFocus
        Dim Zahl As Double

        ' Val reads only the leading number, so "85,5" gives 85 and non-numeric text gives 0.
        Zahl = Val(TxtEGVoreinstellung.Text)

        Try
            ' Values outside 1 to 100 (0 included) become 70; for example "150" ends up as "70.00"
            ' and "42.5" as "42.50".
            If Zahl > 100 Or Zahl < 1 Then
                Zahl = "70"
            End If
        Catch ex As Exception
            Zahl = "70"
        End Try

        TxtEGVoreinstellung.Text = Format(Zahl, "#0.00").ToString

    End Sub

    Private Sub TxtRefStueck_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRefStueck.LostFocus

        ' A blank field defaults to 0.
        If TxtRefStueck.Text = "" Then TxtRefStueck.Text = "0"

    End Sub

    Private Sub TxtRefZeit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRefZeit.LostFocus

        ' A blank field defaults to 0.
        If TxtRefZeit.Text = "" Then TxtRefZeit.Text = "0"

    End Sub

    Private Sub ComboBoxCOM_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxCOM.LostFocus

        ' Text that matches no listed port selects the first port; with an empty list the typed
        ' text is kept.
        If ComboBoxCOM.SelectedIndex < 0 AndAlso ComboBoxCOM.Items.Count > 0 Then ComboBoxCOM.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Holds the descriptor index selected when the form loaded.
    ''' </summary>
    Private DescriptorSelect As Integer

    Private Sub ComboBoxDiscriptorwahl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxDiscriptorwahl.LostFocus

        ' Text that matches no file restores the load-time selection; if the stored descriptor was
        ' not found, that index is -1 and nothing is selected.
        If ComboBoxDiscriptorwahl.SelectedIndex < 0 Then ComboBoxDiscriptorwahl.SelectedIndex = DescriptorSelect
    End Sub
End Class
