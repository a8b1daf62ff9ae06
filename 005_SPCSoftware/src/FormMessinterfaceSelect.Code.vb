Partial Public Class FormMessinterfaceSelect

    ''' <summary>
    ''' File name (with extension) of the descriptor that the form shows and edits.
    ''' </summary>
    Private AktDiscDatei As String = ""

    ''' <summary>
    ''' Channel strings of the descriptor being edited, channels 1 to MaxAnzKanal. The TextChanged
    ''' handler of the channel boxes keeps them up to date.
    ''' </summary>
    Private EditSendStr(MaxAnzKanal) As String
    ''' <summary>
    ''' Ident, Init and Deinit strings per channel, indexed like EditSendStr; element 0 is never
    ''' read or written, since every loop over them runs from 1 to MaxAnzKanal.
    ''' </summary>
    Private EditIdentStr(MaxAnzKanal) As String
    Private EditInitStr(MaxAnzKanal) As String
    Private EditDeinitStr(MaxAnzKanal) As String

    ''' <summary>
    ''' True once the function test has set MDIParent1.SerialPort1 to the form's settings.
    ''' </summary>
    Private TestPortGeaendert As Boolean = False

    ''' <summary>
    ''' Spracheanpassen
    ''' </summary>
    Private Sub Spracheanpassen()
        ' Captions come from lngDLL text numbers 700 to 759; the four channel labels share text
        ' 740 because each only names the channel column of its tab.
        With lngDLL
            Text = .loadtext(700)
            CmdSelect.Text = .loadtext(701)
            CmdNeu.Text = .loadtext(702)
            CmdSend.Text = .loadtext(703)
            CmdUebernahme.Text = .loadtext(704)
            CmdEnd.Text = .loadtext(705)

            LblInterfaceListe.Text = .loadtext(710)
            LblAktDisc.Text = .loadtext(711)
            LblArtikelNr.Text = .loadtext(712)
            LblCOM.Text = .loadtext(713)
            LblBaud.Text = .loadtext(714)
            LblDatenbits.Text = .loadtext(715)
            LblStop.Text = .loadtext(716)
            LblParity.Text = .loadtext(717)

            LblAnzKanal.Text = .loadtext(720)
            LblAnzNachkomma.Text = .loadtext(721)
            LblPosText.Text = .loadtext(722)
            LblAnfPos.Text = .loadtext(723)
            LblEndPos.Text = .loadtext(724)
            LblFaktor.Text = .loadtext(725)
            LblEndzeichen1.Text = .loadtext(726)
            LblEndzeichen2.Text = .loadtext(727)
            LblDisableAll.Text = .loadtext(728)
            LblAbschlusszeichen.Text = .loadtext(729)

            TabPage1.Text = .loadtext(730)
            TabPage2.Text = .loadtext(731)
            TabPage3.Text = .loadtext(732)
            TabPage4.Text = .loadtext(733)
            TabPage5.Text = .loadtext(734)
            TabPage6.Text = .loadtext(735)

            LblSendString.Text = .loadtext(736)
            LblReciveString.Text = .loadtext(737)
            CheckBoxDTRAnforderung.Text = .loadtext(738)
            LblMessstr.Text = .loadtext(739)
            LblKanalSende.Text = .loadtext(740)
            LblKanalEmpfang.Text = .loadtext(740)
            LblKanalInit.Text = .loadtext(740)
            LblKanalDeInit.Text = .loadtext(740)

            GroupBoxTest.Text = .loadtext(745)
            GroupBoxHDS.Text = .loadtext(750)
            RadioButtonHDSNone.Text = .loadtext(751)
            RadioButtonHDSRTSCTS.Text = .loadtext(752)
            RadioButtonHDSXonXOff.Text = .loadtext(753)
            RadioButtonRTSXOn.Text = .loadtext(754)
            GroupBoxEnable.Text = .loadtext(755)
            CheckBoxRTS.Text = .loadtext(756)
            CheckBoxUSRRTS.Text = .loadtext(757)
            CheckBoxDTR.Text = .loadtext(758)
        End With
    End Sub

    ''' <summary>
    ''' Fills the selection lists of the COM and Allgemein tabs.
    ''' </summary>
    Private Sub ListenFuellen()
        ' The port numbers are sorted as integers, so the list reads 1, 2, 10 rather than 1, 10, 2
        ' as a plain string sort of "COM1", "COM10", "COM2" would give.
        Dim Nummern As New List(Of Integer)
        Dim Port As String

        ' Only ports named COM<n> are listed, by number, as the plan stores them (COMx).
        For Each Port In System.IO.Ports.SerialPort.GetPortNames
            ' "COM3" gives "3"; a bare "COM" gives "", which IsNumeric rejects, and AndAlso keeps
            ' Substring from running on names that do not start with "COM".
            If Port.StartsWith("COM") AndAlso IsNumeric(Port.Substring(3)) Then Nummern.Add(CInt(Port.Substring(3)))
        Next
        Nummern.Sort()
        ComboBoxCOM.Items.Clear()
        For Each Nr As Integer In Nummern
            ComboBoxCOM.Items.Add(CStr(Nr))
        Next

        ' The parity names and the stop bit texts "1.5" and "2" are the exact strings matched by
        ' the Select Case blocks in TestPortOeffnen; any other text there falls to None and One.
        ListeSetzen(ComboBoxBaud, "300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200")
        ListeSetzen(ComboBoxDaten, "5", "6", "7", "8")
        ListeSetzen(ComboBoxStopp, "1", "1.5", "2")
        ListeSetzen(ComboBoxParity, "None", "Odd", "Even", "Mark", "Space")
        ' End characters are stored as their character code; the name only helps the reader.
        ListeSetzen(ComboBoxEndZeichen1, "0", "3 ETX", "4 EOT", "10 LF", "13 CR")
        ListeSetzen(ComboBoxEndzeichen2, "0", "3 ETX", "4 EOT", "10 LF", "13 CR")
    End Sub

    ''' <summary>
    ''' The list is cleared first, so filling it again does not duplicate entries.
    ''' </summary>
    Private Sub ListeSetzen(ByVal Box As ComboBox, ByVal ParamArray Eintraege() As String)
        Box.Items.Clear()
        Box.Items.AddRange(Eintraege)
    End Sub

    ''' <summary>
    ''' Lists the ";"-separated parts of Wert and shows the whole value, as FormAuswahlDiscriptor
    ''' splits names and article numbers.
    ''' </summary>
    Private Sub TeilListeZeigen(ByVal Box As ComboBox, ByVal Wert As String)
        ' For example "Gauge A;Gauge B;" lists two entries, skipping the empty part after the last
        ' ";", while Box.Text keeps the whole string so SchreibeDescriptor writes it back
        ' unchanged.
        Box.Items.Clear()
        For Each Teil As String In Split(Wert, ";")
            If Teil <> "" Then Box.Items.Add(Teil)
        Next
        Box.Text = Wert
    End Sub

    Private Sub EndzeichenZeigen(ByVal Box As ComboBox, ByVal Wert As String)
        ' Val("13") is 13; the box first shows the bare code and then the list entry whose leading
        ' number matches, e.g. "13 CR", while a code with no entry, such as 27, stays as "27".
        Dim Code As Integer = CInt(Val(Wert))
        Box.Text = CStr(Code)
        For Each Eintrag As String In Box.Items
            If Val(Eintrag) = Code Then Box.Text = Eintrag
        Next
    End Sub

    ''' <summary>
    ''' Reads from the GlobIni_Discriptor section only, with the default stored as "True" or
    ''' "False". "True" in any case or any nonzero number such as "1" or "-1" gives True; "False",
    ''' "0" and "" give False, because Val("False") is 0.
    ''' </summary>
    Private Function IniBool(ByVal Pfad As String, ByVal Key As String, ByVal Vorgabe As Boolean) As Boolean
        Dim Wert As String = GetPrivINI(Pfad, GlobIni_Discriptor, Key, CStr(Vorgabe))
        Return LCase(Wert) = "true" OrElse Val(Wert) <> 0
    End Function

    ''' <summary>
    ''' Controls.Find searches child containers, so boxes on tab pages are found; indexing (0) fails
    ''' when no control has that name, and CType fails when it is not a TextBox, so each channel up
    ''' to MaxAnzKanal needs all four boxes.
    ''' </summary>
    Private Function KanalBox(ByVal Name As String) As TextBox
        Return CType(Controls.Find(Name, True)(0), TextBox)
    End Function

    ''' <summary>
    ''' Shows the descriptor file Datei (name with extension, in Descriptorpath) on all tabs.
    ''' </summary>
    Private Sub ZeigeDescriptor(ByVal Datei As String)
        Dim Pfad As String
        Dim i As Integer

        ' AktDiscDatei is set first so that CmdUebernahme writes back to the file now shown; the
        ' name box shows the file name without the extension when it ends in it.
        AktDiscDatei = Datei
        If LCase(Datei).EndsWith(Discriptorextension) Then
            TxtAktDiscName.Text = Datei.Substring(0, Len(Datei) - Len(Discriptorextension))
        Else
            TxtAktDiscName.Text = Datei
        End If
        Pfad = Descriptorpath & "\" & Datei

        ' The name list is read under the current nation code; a missing key gives an empty list
        ' and empty text.
        TeilListeZeigen(ComboBoxInterfaceliste, GetPrivINI(Pfad, GlobIni_Interface, NationKenn, ""))
        TeilListeZeigen(ComboBoxArtikelNrListe, GetPrivINI(Pfad, GlobIni_Interface, DiscriptorIni_Artikelnr, ""))
        TxtBoxInfo.Text = GetPrivINI(Pfad, GlobIni_Interface, DiscriptorIni_Info, "")

        ' When a key is missing the form shows 9600 baud, 8 data bits, 1 stop bit and no parity.
        ComboBoxBaud.Text = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_Baud, "9600")
        ComboBoxDaten.Text = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_Daten, "8")
        ComboBoxStopp.Text = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_Stop, "1")
        ComboBoxParity.Text = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_Parity, "None")

        ' A file without handshake keys leaves only None checked, through its True default, and
        ' the other three radio buttons unchecked.
        RadioButtonHDSNone.Checked = IniBool(Pfad, DiscriptorIni_HDSnone, True)
        RadioButtonHDSRTSCTS.Checked = IniBool(Pfad, DiscriptorIni_HDSRTS, False)
        RadioButtonHDSXonXOff.Checked = IniBool(Pfad, DiscriptorIni_HDSXon, False)
        RadioButtonRTSXOn.Checked = IniBool(Pfad, DiscriptorIni_HDSRTSXon, False)
        CheckBoxRTS.Checked = IniBool(Pfad, DiscriptorIni_RTS, False)
        CheckBoxUSRRTS.Checked = IniBool(Pfad, DiscriptorIni_UsrRTS, False)
        CheckBoxDTR.Checked = IniBool(Pfad, DiscriptorIni_DTR, False)

        ' Missing keys show 1 channel, 2 decimals, positions 1 to 255, factor 1 and end characters
        ' 13 and 10.
        TxtAnzKanal.Text = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_AnzKanal, "1")
        TxtAnzNachkomma.Text = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_AnzNachkomma, "2")
        TxtAnfPos.Text = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_StartPos, "1")
        TxtEndPos.Text = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_EndPos, "255")
        TxtFaktor.Text = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_Faktor, "1")
        EndzeichenZeigen(ComboBoxEndZeichen1, GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_EndChr1, "13"))
        EndzeichenZeigen(ComboBoxEndzeichen2, GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_EndChr2, "10"))
        TxtDisableAll.Text = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_DisableAll, "")
        CheckBoxDTRAnforderung.Checked = IniBool(Pfad, DiscriptorIni_DTRDatenanforderung, False)

        ' Each array element is loaded before its box, because setting the box raises
        ' TxtKanal_TextChanged, which then stores the same text back into the array.
        For i = 1 To MaxAnzKanal
            EditSendStr(i) = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_SendStr & i, "")
            EditIdentStr(i) = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_IdentStr & i, "")
            EditInitStr(i) = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_InitStr & i, "")
            EditDeinitStr(i) = GetPrivINI(Pfad, GlobIni_Discriptor, DiscriptorIni_DeinitStr & i, "")
            KanalBox("TxtSend" & i).Text = EditSendStr(i)
            KanalBox("TxtIdent" & i).Text = EditIdentStr(i)
            KanalBox("TxtInit" & i).Text = EditInitStr(i)
            KanalBox("TxtDeInit" & i).Text = EditDeinitStr(i)
        Next i
    End Sub

    ''' <summary>
    ''' Writes what the form shows to the descriptor file Datei in Descriptorpath. The name goes
    ''' under the current nation code; other nation codes get it only where they have none yet.
    ''' The keyboard-interface flag and the Enable flag have no control here and stay as they are
    ''' in the file.
    ''' </summary>
    Private Sub SchreibeDescriptor(ByVal Datei As String)
        ' Datei carries its extension; only the directory is added here.
        Dim Pfad As String = Descriptorpath & "\" & Datei
        Dim i As Integer

        ' The current nation code is always written; for the other ten codes LookPrivIni decides,
        ' so a new file gets the name under all eleven codes, while an existing translation is
        ' kept.
        For Each Nation As String In New String() {NationDE, NationGB, NationIT, NationES, NationFR, NationPL, NationNL, NationDK, NationCZ, NationSK, NationSI}
            If Nation = NationKenn OrElse Not LookPrivIni(Pfad, GlobIni_Interface, Nation) Then
                WritePrivStr(Pfad, GlobIni_Interface, Nation, ComboBoxInterfaceliste.Text)
            End If
        Next
        WritePrivStr(Pfad, GlobIni_Interface, DiscriptorIni_Artikelnr, ComboBoxArtikelNrListe.Text)
        WritePrivStr(Pfad, GlobIni_Interface, DiscriptorIni_Info, TxtBoxInfo.Text)

        ' Booleans are written with CStr as "True" or "False", which IniBool reads back.
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_Baud, ComboBoxBaud.Text)
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_Daten, ComboBoxDaten.Text)
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_Stop, ComboBoxStopp.Text)
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_Parity, ComboBoxParity.Text)
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_HDSnone, CStr(RadioButtonHDSNone.Checked))
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_HDSRTS, CStr(RadioButtonHDSRTSCTS.Checked))
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_HDSXon, CStr(RadioButtonHDSXonXOff.Checked))
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_HDSRTSXon, CStr(RadioButtonRTSXOn.Checked))
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_RTS, CStr(CheckBoxRTS.Checked))
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_UsrRTS, CStr(CheckBoxUSRRTS.Checked))
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_DTR, CStr(CheckBoxDTR.Checked))

        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_AnzKanal, TxtAnzKanal.Text)
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_AnzNachkomma, TxtAnzNachkomma.Text)
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_StartPos, TxtAnfPos.Text)
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_EndPos, TxtEndPos.Text)
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_Faktor, TxtFaktor.Text)
        ' Only the leading number of the end character is stored: "13 CR" becomes "13", and text
        ' with no leading number becomes "0".
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_EndChr1, CStr(CInt(Val(ComboBoxEndZeichen1.Text))))
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_EndChr2, CStr(CInt(Val(ComboBoxEndzeichen2.Text))))
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_DisableAll, TxtDisableAll.Text)
        WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_DTRDatenanforderung, CStr(CheckBoxDTRAnforderung.Checked))

        For i = 1 To MaxAnzKanal
            ' Concatenating with "" writes an empty value for an element that is still Nothing.
            WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_SendStr & i, "" & EditSendStr(i))
            WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_IdentStr & i, "" & EditIdentStr(i))
            WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_InitStr & i, "" & EditInitStr(i))
            WritePrivStr(Pfad, GlobIni_Discriptor, DiscriptorIni_DeinitStr & i, "" & EditDeinitStr(i))
        Next i
    End Sub

    ''' <summary>
    ''' The lists are filled before ZeigeDescriptor, because EndzeichenZeigen can only swap a code
    ''' for its named entry once the entries exist.
    ''' </summary>
    Private Sub FormMessinterfaceSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Spracheanpassen()
        ListenFuellen()
        ' The test port is the plan's COM port unless another one is chosen here.
        ComboBoxCOM.Text = "" & COMPort
        TxtSendString.Text = ""
        TxtReciveString.Text = ""
        TxtMessstr.Text = ""
        ' Reset on each showing, so CmdEnd restores the port only after a test run in this session
        ' of the form.
        TestPortGeaendert = False
        ZeigeDescriptor("" & Discriptorname)
    End Sub

    Private Sub CmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSelect.Click
        ' FormAuswahlDiscriptor leaves the chosen name without extension in the Tag of this form's
        ' default instance, the one the menu shows, and "" when nothing was chosen.
        Tag = ""
        ' ShowDialog is modal, so the Tag check below runs only after FormAuswahlDiscriptor has
        ' closed.
        FormAuswahlDiscriptor.ShowDialog()
        ' AndAlso skips the file check for an empty Tag; no choice, or a chosen file that does not
        ' exist, leaves the shown descriptor as it is.
        If CStr(Tag) <> "" AndAlso My.Computer.FileSystem.FileExists(Descriptorpath & "\" & CStr(Tag) & Discriptorextension) Then
            ZeigeDescriptor(CStr(Tag) & Discriptorextension)
        End If
    End Sub

    Private Sub CmdNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNeu.Click
        Dim NeuerName As String

        ' Trim makes a name of blanks count as empty; InputBox returns "" on Cancel, so Cancel
        ' also ends here.
        NeuerName = Trim(InputBox(lngDLL.loadtext(759), Text))
        If NeuerName = "" Then Exit Sub
        ' An existing descriptor is not overwritten.
        If My.Computer.FileSystem.FileExists(Descriptorpath & "\" & NeuerName & Discriptorextension) Then
            MsgBox(lngDLL.loadtext(317), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The new file is written from what the form shows, so it starts as a copy of the current
        ' settings, and is then read back to switch the form to it.
        SchreibeDescriptor(NeuerName & Discriptorextension)
        ZeigeDescriptor(NeuerName & Discriptorextension)
    End Sub

    Private Sub CmdUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click
        ' Empty only while no descriptor has been shown, in which case there is no file to write
        ' to.
        If AktDiscDatei = "" Then Exit Sub
        SchreibeDescriptor(AktDiscDatei)
        ' The plan's own descriptor is read again so measuring uses the new settings.
        If StrComp(AktDiscDatei, Discriptorname, CompareMethod.Text) = 0 Then
            GetInterfacedaten()
        End If
    End Sub

    ''' <summary>
    ''' Sets MDIParent1.SerialPort1 to the settings the form shows and opens it.
    ''' </summary>
    Private Function TestPortOeffnen() As Boolean
        ' Any failure, whether a property value the port refuses or an Open on a busy or missing
        ' port, ends in the Catch and returns False.
        Try
            With MDIParent1.SerialPort1
                ' The port is closed first because the port name cannot be changed while it is
                ' open; TestPortGeaendert is set before any change, so even a failed open makes
                ' CmdEnd restore the plan's settings.
                If .IsOpen Then .Close()
                TestPortGeaendert = True
                .PortName = "COM" & ComboBoxCOM.Text
                ' Val of an empty box gives 0, which the port rejects as a baud rate, so that case
                ' also reaches the Catch.
                .BaudRate = CInt(Val(ComboBoxBaud.Text))
                .DataBits = CInt(Val(ComboBoxDaten.Text))
                Select Case ComboBoxParity.Text
                    Case "Odd"
                        .Parity = System.IO.Ports.Parity.Odd
                    Case "Even"
                        .Parity = System.IO.Ports.Parity.Even
                    Case "Mark"
                        .Parity = System.IO.Ports.Parity.Mark
                    Case "Space"
                        .Parity = System.IO.Ports.Parity.Space
                    Case Else
                        .Parity = System.IO.Ports.Parity.None
                End Select
                Select Case ComboBoxStopp.Text
                    Case "1.5"
                        .StopBits = System.IO.Ports.StopBits.OnePointFive
                    Case "2"
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case Else
                        .StopBits = System.IO.Ports.StopBits.One
                End Select
                If RadioButtonHDSRTSCTS.Checked Then
                    .Handshake = System.IO.Ports.Handshake.RequestToSend
                ElseIf RadioButtonHDSXonXOff.Checked Then
                    .Handshake = System.IO.Ports.Handshake.XOnXOff
                ElseIf RadioButtonRTSXOn.Checked Then
                    .Handshake = System.IO.Ports.Handshake.RequestToSendXOnXOff
                Else
                    .Handshake = System.IO.Ports.Handshake.None
                End If
                ' The port refuses RtsEnable while the handshake drives RTS itself.
                If .Handshake = System.IO.Ports.Handshake.None OrElse .Handshake = System.IO.Ports.Handshake.XOnXOff Then
                    .RtsEnable = CheckBoxRTS.Checked
                End If
                ' DTR starts at the form's setting; with DTR request, CmdSend lowers it afterwards
                ' for the pulse.
                .DtrEnable = CheckBoxDTR.Checked
                ' Reads and writes give up after 500 ms.
                .ReadTimeout = 500
                .WriteTimeout = 500
                .Open()
            End With
            Return True
        Catch ex As Exception
            MsgBox("COM" & ComboBoxCOM.Text & ": " & lngDLL.loadtext(3100) & vbCrLf & lngDLL.loadtext(3101), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Function test: sends TxtSendString with a carriage return, or with DTR request a DTR pulse.
    ''' MDIParent1.SerialPort1_DataReceived answers into SSInputStr; TimerAktWerte shows it.
    ''' </summary>
    Private Sub CmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSend.Click
        ' Both result boxes are cleared first, so a failed open or a missing answer shows nothing
        ' rather than the previous result.
        TxtReciveString.Text = ""
        TxtMessstr.Text = ""
        If Not TestPortOeffnen() Then Exit Sub

        ' The flag is cleared before sending, so only an answer that arrives after this point is
        ' shown; the timer checks it every 100 ms.
        SSDatenVorhanden = False
        TimerAktWerte.Interval = 100
        TimerAktWerte.Enabled = True

        Try
            If CheckBoxDTRAnforderung.Checked Then
                ' DTR is dropped now, and TimerDTRAnforderung sets it back after about 150 ms;
                ' with CheckBoxDTR checked this gives a 150 ms low pulse.
                MDIParent1.SerialPort1.DtrEnable = False
                TimerDTRAnforderung.Interval = 150
                TimerDTRAnforderung.Enabled = True
            Else
                ' For example "?" is sent as "?" followed by character 13.
                MDIParent1.SerialPort1.Write(TxtSendString.Text & vbCr)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub TimerAktWerte_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAktWerte.Tick
        Dim AnfPos As Integer
        Dim EndPos As Integer

        If SSDatenVorhanden = True Then
            ' DataReceived cut the value at the plan's positions; the test cuts it at the form's.
            AnfPos = Math.Max(1, CInt(Val(TxtAnfPos.Text)))
            EndPos = Math.Max(AnfPos - 1, CInt(Val(TxtEndPos.Text)))
            ' Val stops at the first character that is not part of a number and always reads "."
            ' as the decimal point; an empty cut gives 0.
            SSInputWerte = CSng(Val(Mid(SSInputStr, AnfPos, EndPos - AnfPos + 1)))
            TxtReciveString.Text = SSInputStr
            TxtMessstr.Text = CStr(SSInputWerte)
            ' The flag is cleared so the next answer is shown again; the timer keeps running until
            ' CmdEnd.
            SSDatenVorhanden = False
        End If
    End Sub

    Private Sub TimerDTRAnforderung_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDTRAnforderung.Tick
        ' End of the DTR pulse: DTR goes back to the form's setting, once.
        MDIParent1.SerialPort1.DtrEnable = CheckBoxDTR.Checked
        TimerDTRAnforderung.Enabled = False
    End Sub

    ''' <summary>
    ''' Takes an edited channel string into the descriptor being edited; the channel number is the
    ''' end of the box's name.
    ''' </summary>
    Private Sub TxtKanal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            TxtSend1.TextChanged, TxtSend2.TextChanged, TxtSend3.TextChanged, TxtSend4.TextChanged, TxtSend5.TextChanged, TxtSend6.TextChanged, TxtSend7.TextChanged, TxtSend8.TextChanged, _
            TxtSend9.TextChanged, TxtSend10.TextChanged, TxtSend11.TextChanged, TxtSend12.TextChanged, TxtSend13.TextChanged, TxtSend14.TextChanged, TxtSend15.TextChanged, TxtSend16.TextChanged, _
            TxtIdent1.TextChanged, TxtIdent2.TextChanged, TxtIdent3.TextChanged, TxtIdent4.TextChanged, TxtIdent5.TextChanged, TxtIdent6.TextChanged, TxtIdent7.TextChanged, TxtIdent8.TextChanged, _
            TxtIdent9.TextChanged, TxtIdent10.TextChanged, TxtIdent11.TextChanged, TxtIdent12.TextChanged, TxtIdent13.TextChanged, TxtIdent14.TextChanged, TxtIdent15.TextChanged, TxtIdent16.TextChanged, _
            TxtInit1.TextChanged, TxtInit2.TextChanged, TxtInit3.TextChanged, TxtInit4.TextChanged, TxtInit5.TextChanged, TxtInit6.TextChanged, TxtInit7.TextChanged, TxtInit8.TextChanged, _
            TxtInit9.TextChanged, TxtInit10.TextChanged, TxtInit11.TextChanged, TxtInit12.TextChanged, TxtInit13.TextChanged, TxtInit14.TextChanged, TxtInit15.TextChanged, TxtInit16.TextChanged, _
            TxtDeInit1.TextChanged, TxtDeInit2.TextChanged, TxtDeInit3.TextChanged, TxtDeInit4.TextChanged, TxtDeInit5.TextChanged, TxtDeInit6.TextChanged, TxtDeInit7.TextChanged, TxtDeInit8.TextChanged, _
            TxtDeInit9.TextChanged, TxtDeInit10.TextChanged, TxtDeInit11.TextChanged, TxtDeInit12.TextChanged, TxtDeInit13.TextChanged, TxtDeInit14.TextChanged, TxtDeInit15.TextChanged, TxtDeInit16.TextChanged
        ' The channel number is the part of the name after its prefix: "TxtSend12" from position 7
        ' gives 12, "TxtDeInit3" from position 9 gives 3; no prefix is the start of another, so
        ' the order of the checks does not matter.
        Dim Box As TextBox = CType(sender, TextBox)
        Dim BoxName As String = Box.Name

        If BoxName.StartsWith("TxtSend") Then
            EditSendStr(CInt(Val(BoxName.Substring(7)))) = Box.Text
        ElseIf BoxName.StartsWith("TxtIdent") Then
            EditIdentStr(CInt(Val(BoxName.Substring(8)))) = Box.Text
        ElseIf BoxName.StartsWith("TxtInit") Then
            EditInitStr(CInt(Val(BoxName.Substring(7)))) = Box.Text
        ElseIf BoxName.StartsWith("TxtDeInit") Then
            EditDeinitStr(CInt(Val(BoxName.Substring(9)))) = Box.Text
        End If
    End Sub

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        ' Both timers are stopped first, so neither can use the port after the form has closed or
        ' while it is being reset.
        TimerAktWerte.Enabled = False
        TimerDTRAnforderung.Enabled = False
        ' After a test the port gets the plan's descriptor settings back (closed for a keyboard
        ' interface, where InitSeriellPort leaves it alone).
        If TestPortGeaendert Then
            TestPortGeaendert = False
            If MDIParent1.SerialPort1.IsOpen Then MDIParent1.SerialPort1.Close()
            InitSeriellPort()
        End If
        Close()
    End Sub

End Class
