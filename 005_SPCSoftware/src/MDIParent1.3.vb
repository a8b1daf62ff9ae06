' Main MDI window of the application: its menu, toolbar and serial-port handlers lead the user
' into modal dialogs for configuration, project preparation, measuring, deleting, evaluation and
' language choice. Most menu entries follow one pattern: if the needed codeword flag is not set
' yet, FormCodeworteingabe is shown with a Tag, and the flag is tested again before the target
' dialog opens. Switching project sets aktProjektFileName, stores it with PutAktPPName, reloads it
' with AktuPPDaten and refreshes the header with Kopfdatenaktuallisieren. The language lives in
' NationKenn and is applied through InitSprachDLL and Spracheanpassen, while serial input is
' parsed into shared SS* fields.
Imports System.Resources
Imports System.IO
Imports System.Diagnostics
Imports System.Threading
Imports Microsoft.Win32
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports SPC_Software.ModuleSerielleSchnittstelle

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates an empty MDI child form and titles it "Fenster n". The m_ChildFormNumber counter
    ''' only grows, so numbers are not reused after a child closes.
    ''' </summary>
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs)
        Dim ChildForm As New System.Windows.Forms.Form
        ChildForm.MdiParent = Me
        m_ChildFormNumber += 1
        ChildForm.Text = "Fenster " & m_ChildFormNumber
        ChildForm.Show()
    End Sub

    ''' <summary>
    ''' Messdaten erfassen
    ''' </summary>
    Private Sub Messen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMessenITEM.Click

        'open FormMessen to test, if Error HASP 9999 appeard -> no Licence exists
        If DongelError = 0 Then
            ' CheckDiscName shows its own warning when the descriptor file is missing. In that
            ' case the code goes to the admin branch below, where the general project data can be
            ' completed instead of measuring.
            If CheckDiscName() Then
                ' Überprüfen ob Refernz in Projekt vorhanden und gesetzt ist

                If CheckReferenz() Then
                    FormRefHinweis.ShowDialog()
                End If
                ' This flag is set to True before every opening of FormMessen, not only the first
                ' one.
                ZumErstenMalFormMessen = True
                FormMessen.ShowDialog()

            Else
                ' Tag 1 goes with the admin flag here. The flag is tested again after the dialog
                ' returns, so FormAllgPPDaten opens only if the entry succeeded or the flag was
                ' already set.
                If CodewortAdminOK = False Then
                    FormCodeworteingabe.Tag = 1
                    FormCodeworteingabe.ShowDialog()
                End If

                If CodewortAdminOK Then
                    FormAllgPPDaten.ShowDialog()
                    ' Reloads the project data so that changes made in the dialog take effect.
                    AktuPPDaten()
                End If
            End If
        Else
            ' Any nonzero DongelError blocks measuring and shows only this critical message.
            Dim antwort As Microsoft.VisualBasic.MsgBoxResult
            Dim style As Microsoft.VisualBasic.MsgBoxStyle
            style = MsgBoxStyle.Critical
            antwort = MsgBox("Error HASP: 9999", style)
        End If

    End Sub

    Private Sub MDIParent1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The toolbar is switched to always-on-top only when GetRegTollbar returns 2; for any
        ' other value it is left unchanged.
        If Toolbar.GetRegTollbar() = 2 Then
            Toolbar.AlwaysOnTop(True)
        End If
        ' A dialog's default instance that was shown is never disposed. Mono finalizes it at exit,
        ' and its Dispose(False) lays out a form whose font may already be finalized, which ends
        ' the process with an error. Disposed here, no finalizer of theirs is left to run.
        Dim Fenster As Form
        ' Each field of My.Forms holds a form's default instance, or Nothing if that form was
        ' never created. The ?. operator skips the Nothing entries, and Me is skipped because it
        ' is the form that is closing.
        For Each Feld As Reflection.FieldInfo In My.Forms.GetType().GetFields()
            Fenster = Feld.GetValue(My.Forms)
            If Fenster IsNot Me Then Fenster?.Dispose()
        Next

    End Sub

    ''' <summary>
    ''' The process list for the current name includes this process. One running copy gives an array
    ''' of length 1, so UBound is 0 and the result is False. A second copy gives length 2, UBound 1,
    ''' and the result is True.
    ''' </summary>
    Private Function PrevInstance() As Boolean
        If (UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0) Then
            PrevInstance = True
        Else
            PrevInstance = False
        End If
    End Function

    Private Sub MDIParent1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'check if application still started
        ' if = True --> close application because only one instance is allowed
        If PrevInstance() Then
            End
        End If

        'Sprach dll register
        DLLRegister()

        'checks or the Toolbar schould be top
        If Toolbar.GetStatusToolbar() <> 1 Then
            ' The toolbar loses always-on-top for every status other than 1.
            Toolbar.AlwaysOnTop(False)
        End If

        'Ablaufdatum
        Dim gestern As Date
        Dim ActCount As Long
        Dim TimeLine As Long

        ' In a beta build, the ticks of MinLizenzDatum are written to the registry value Time1
        ' when that value is missing. GetValue returns Nothing then, which converts to 0. When the
        ' current time is earlier than MinLizenzDatum, the ticks of EndLizenzDatum overwrite it.
        If BetaVersion = True Then
            Dim Register As RegistryKey

            gestern = Now
            ' CreateSubKey opens the key, or creates it if it is absent, so the GetValue below
            ' always has a key to read.
            Register = Registry.CurrentUser.CreateSubKey("Software\ObriNix\Collapse\Time")

            TimeLine = Register.GetValue("Time1")

            If TimeLine = 0 Then
                Register.SetValue("Time1", MinLizenzDatum.Ticks.ToString)
            End If


            ActCount = gestern.Ticks
            TimeLine = MinLizenzDatum.Ticks
            If ActCount < TimeLine Then
                Register.SetValue("Time1", EndLizenzDatum.Ticks.ToString)
            End If
            Register.Close()


        End If


        'Pfade belegen
        MeDirectoryPath = My.Application.Info.DirectoryPath & "\"
        ' MeDirectoryPath already ends with a backslash, so each folder name is simply appended to
        ' it.
        ProjektPathName = MeDirectoryPath & "Project"
        Descriptorpath = MeDirectoryPath & "Descriptor"
        Datenablagepath = MeDirectoryPath & "Data"
        Einzelwertpath = MeDirectoryPath & "EW"
        Teilebildpath = MeDirectoryPath & "Picture"

        AktuPPDaten()

        ResetSprachITEM()
        ' Each known code checks its menu item, loads the language resources with its own index
        ' (DK uses 7, not 5) and chooses the help file. DE gets its own help file, and the other
        ' codes share the GB file.
        Select Case NationKenn

            Case "DE"
                mnuDeutschITEM.Checked = True
                InitSprachDLL(0)
                Spracheanpassen()
                Me.HelpProvider1.HelpNamespace = MeDirectoryPath & "\Lormenia SPC.chm"

            Case "GB"
                mnuEnglischITEM.Checked = True
                InitSprachDLL(1)
                Spracheanpassen()
                Me.HelpProvider1.HelpNamespace = MeDirectoryPath & "\Lormenia SPC GB.chm"

            Case "FR"
                mnuFranzITEM.Checked = True
                InitSprachDLL(2)
                Spracheanpassen()
                Me.HelpProvider1.HelpNamespace = MeDirectoryPath & "\Lormenia SPC GB.chm"

            Case "ES"
                mnuSpanischITEM.Checked = True
                InitSprachDLL(3)
                Spracheanpassen()
                Me.HelpProvider1.HelpNamespace = MeDirectoryPath & "\Lormenia SPC GB.chm"

            Case "IT"
                mnuItaliITEM.Checked = True
                InitSprachDLL(4)
                Spracheanpassen()
                Me.HelpProvider1.HelpNamespace = MeDirectoryPath & "\Lormenia SPC GB.chm"

            Case "DK"
                mnuDänischITEM.Checked = True
                InitSprachDLL(7)
                Spracheanpassen()
                Me.HelpProvider1.HelpNamespace = MeDirectoryPath & "\Lormenia SPC GB.chm"


        End Select

        ' Runs once more after the Select, so texts are applied even when NationKenn matches none
        ' of the cases.
        Spracheanpassen()

        'check if Discriptor exist
        CheckKeyStart()

        ' Only for ProductId 5999 is the demo label filled and shown. The header is then refreshed
        ' and the form repainted at once.
        If ProductId = 5999 Then
            LblDemoMT.Text = DemoMTText
            LblDemoMT.Visible = True

            Kopfdatenaktuallisieren()
            Me.Refresh()
        End If


    End Sub

#Region "Menupunkt Konfiguration"

    Private Sub Kundendaten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKundendatenITEM.Click
        ' Same admin codeword gate as in the menu handlers below. Kopfdatenaktuallisieren returns
        ' the header string, which becomes the window title after the customer data has been
        ' edited.
        If CodewortAdminOK = False Then
            FormCodeworteingabe.Tag = 1
            FormCodeworteingabe.ShowDialog()
        End If

        If CodewortAdminOK Then
            FormKundendaten.ShowDialog()
            Me.Text = Kopfdatenaktuallisieren()
        End If

    End Sub

    Private Sub mnuMessinterfaceITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMessinterfaceITEM.Click
        If CodewortAdminOK = False Then
            FormCodeworteingabe.Tag = 1
            FormCodeworteingabe.ShowDialog()
        End If

        If CodewortAdminOK Then
            ' Opens the measuring-interface selection only when the admin codeword is accepted.
            FormMessinterfaceSelect.ShowDialog()
        End If

    End Sub


#End Region

#Region "Menupunkt Start"
    Private Sub mnuAdminCodewortITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdminCodewortITEM.Click
        ' The two codeword menus open the same dialog and differ only in its Tag, "1" for the
        ' admin entry and "2" for the user entry, both passed as strings.
        FormCodewort.Tag = "1"
        FormCodewort.ShowDialog()
    End Sub

    Private Sub mnuUserCodewortITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserCodewortITEM.Click
        FormCodewort.Tag = "2"
        FormCodewort.ShowDialog()
    End Sub

#End Region

#Region "Menupunkt Arbeitsvorbereitung"

    ''' <summary>
    ''' Menuklick Projekt neu
    ''' </summary>
    Private Sub mnuProjektneuITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPPneuITEM.Click
        Dim antwort As Microsoft.VisualBasic.MsgBoxResult
        Dim style As Microsoft.VisualBasic.MsgBoxStyle
        Dim Answ As String

        'check if Codewort ok
        If CodewortAdminOK = False Then
            ' Tag 1 is shown before the admin flag is tested again below; a new project can be
            ' created only with the admin codeword.
            FormCodeworteingabe.Tag = 1
            FormCodeworteingabe.ShowDialog()
        End If

        If CodewortAdminOK Then


            'Try to read answer out of inputbox
            Try
                ' If the folder already exists, MkDir raises an error, and control jumps to the
                ' Text2 message before aktProjektFileName is changed.
                Answ = InputBox(Text1)


                'Directory create
                MkDir(ProjektPath & "\" & Answ)

                'set new pp name to aktProjektFileName
                aktProjektFileName = Answ

                'write aktProjektFileName into Registry
                PutAktPPName()

                'setting last Auftrag and Pruefer to "" because new
                LastAuftrag = ""
                ' Clears the last order and inspector names so that the new project does not
                ' inherit them.
                LastPruefername = ""

                'load List aktPPDaten with Data for the new Projekt
                AktuPPDaten()
                'start FormAllgPPDaten
                FormAllgPPDaten.ShowDialog()

                'reload aktPPDaten
                AktuPPDaten()


                'if parameter set open FormAllgStatDaten
                If AllgDFDDatenablage = True Or AllgDFQDatenablage = True Then
                    ' The statistics settings dialog is shown only when DFD or DFQ data storage is
                    ' switched on, or both, as set in the project data just reloaded.
                    FormAllgStatDaten.ShowDialog()
                End If


                'open Merkmalsdaten
                FormMerkmalsdaten.ShowDialog()

                'set form Auftrag for the created Projekt
                Kopfdatenaktuallisieren()


            Catch ex As Exception
                ' Any failure in the steps above ends here with the same message. Steps already
                ' done, such as the created folder or the registry entry, are not undone.
                style = MsgBoxStyle.Exclamation
                'die Fehlermeldung ausgeben
                antwort = MsgBox(Text2, style)

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Load a new projekt 
    ''' </summary>
    Private Sub mnuPPwaehlenITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPPwaehlenITEM.Click

        ' Choosing a project needs only the user codeword, which is why Tag 2 and CodewortUserOK
        ' are used here.
        If CodewortUserOK = False Then
            FormCodeworteingabe.Tag = 2
            FormCodeworteingabe.ShowDialog()
        End If

        If CodewortUserOK Then


            ' After the dialog closes, the project data and the header are reloaded, whether or
            ' not the choice changed.
            FormPPWaehlen.ShowDialog()

            'load again the new projekt
            AktuPPDaten()

            'show new Auftrag informations 
            Kopfdatenaktuallisieren()

        End If


    End Sub

    ''' <summary>
    ''' open form FormAllgPPDaten
    ''' </summary>
    Private Sub mnuAllgPPDatenITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAllgPPDatenITEM.Click
        ' Admin gate; after the general project data is edited, AktuPPDaten reloads the data.
        If CodewortAdminOK = False Then
            FormCodeworteingabe.Tag = 1
            FormCodeworteingabe.ShowDialog()
        End If

        If CodewortAdminOK Then


            FormAllgPPDaten.ShowDialog()
            'reload data
            AktuPPDaten()

        End If


    End Sub

    ''' <summary>
    ''' open form FormAllgStatDaten
    ''' </summary>
    Private Sub mnuAllgStatDatenITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAllgStatDatenITEM.Click
        ' Admin gate for the general statistics settings; nothing is reloaded afterwards.
        If CodewortAdminOK = False Then
            FormCodeworteingabe.Tag = 1
            FormCodeworteingabe.ShowDialog()
        End If

        If CodewortAdminOK Then


            FormAllgStatDaten.ShowDialog()


        End If
    End Sub

    Private Sub mnuFormulardatenITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormulardatenITEM.Click
        ' Admin gate for the form (Formular) data dialog.
        If CodewortAdminOK = False Then
            FormCodeworteingabe.Tag = 1
            FormCodeworteingabe.ShowDialog()
        End If

        If CodewortAdminOK Then

            FormFormulardaten.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' show form FormMerkmalDaten
    ''' </summary>
    Private Sub mnuMerkmalITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMerkmalITEM.Click
        ' Admin gate for the characteristic (Merkmal) data dialog.
        If CodewortAdminOK = False Then
            FormCodeworteingabe.Tag = 1
            FormCodeworteingabe.ShowDialog()
        End If

        If CodewortAdminOK Then

            FormMerkmalsdaten.ShowDialog()
        End If

    End Sub

    Private Sub mnuVerknITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerknITEM.Click
        ' Admin gate for frmFE_Dialogue.
        If CodewortAdminOK = False Then
            FormCodeworteingabe.Tag = 1
            FormCodeworteingabe.ShowDialog()
        End If

        If CodewortAdminOK Then

            frmFE_Dialogue.ShowDialog()


        End If
    End Sub

#End Region


#Region "Menupunkt Loeschen"

    Private Sub mnuLoeStat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoeStat.Click
        Dim antwort As Microsoft.VisualBasic.MsgBoxResult
        Dim style As Microsoft.VisualBasic.MsgBoxStyle

        ' Deleting needs the admin codeword and a confirmation. Statistikloeschen runs only when
        ' Yes is chosen, and No does nothing.
        If CodewortAdminOK = False Then
            FormCodeworteingabe.Tag = 1
            FormCodeworteingabe.ShowDialog()
        End If

        If CodewortAdminOK Then


            style = MsgBoxStyle.YesNo Or MsgBoxStyle.Question
            antwort = MsgBox(Text3, style)
            If antwort = MsgBoxResult.Yes Then
                Statistikloeschen()
            End If
        End If

    End Sub


#End Region

#Region "Menupunkt Auswertung"
    Private Sub mnuEinzelwerteITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEinzelwerteITEM.Click
        ' Evaluation needs an existing single-value file. The values are read first, then the
        ' selection criteria are asked for, and then the evaluation dialog opens. Without the
        ' file, only the Text4 notice is shown.
        If CheckEWDatei() Then
            EinzelwerteEinlesen()
            FormAuswKriterien.ShowDialog()
            FormAuswEW.ShowDialog()
        Else
            Dim antwort As Microsoft.VisualBasic.MsgBoxResult
            Dim style As Microsoft.VisualBasic.MsgBoxStyle
            style = MsgBoxStyle.Information
            antwort = MsgBox(Text4, style)
        End If

    End Sub

    Private Sub mnuRegelkarte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegelkarte.Click
        ' Same sequence as the single-value evaluation, ending in the control chart dialog.
        If CheckEWDatei() Then
            EinzelwerteEinlesen()
            FormAuswKriterien.ShowDialog()
            FormAuswStatistikRK.ShowDialog()
        Else
            Dim antwort As Microsoft.VisualBasic.MsgBoxResult
            Dim style As Microsoft.VisualBasic.MsgBoxStyle
            style = MsgBoxStyle.Information
            antwort = MsgBox(Text4, style)
        End If

    End Sub

    Private Sub mnuHistogramm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHistogramm.Click
        ' Same sequence, ending in the histogram dialog.
        If CheckEWDatei() Then

            EinzelwerteEinlesen()
            FormAuswKriterien.ShowDialog()
            FormAuswStatistikHis.ShowDialog()
        Else
            Dim antwort As Microsoft.VisualBasic.MsgBoxResult
            Dim style As Microsoft.VisualBasic.MsgBoxStyle
            style = MsgBoxStyle.Information
            antwort = MsgBox(Text4, style)
        End If

    End Sub

    Private Sub mnuListen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGesamtstatistik.Click
        ' Same sequence, ending in the overall statistics dialog.
        If CheckEWDatei() Then
            EinzelwerteEinlesen()
            FormAuswKriterien.ShowDialog()
            FormAuswStatistikGesamtstatistik.ShowDialog()


        Else
            Dim antwort As Microsoft.VisualBasic.MsgBoxResult
            Dim style As Microsoft.VisualBasic.MsgBoxStyle
            style = MsgBoxStyle.Information
            antwort = MsgBox(Text4, style)
        End If

    End Sub

#End Region


#Region "ToolstripButton PP"

    ''' <summary>
    ''' All fourteen project buttons share this handler, and each button's Tag holds a project name.
    ''' sender is late-bound, so .tag is resolved at run time. An empty Tag, or the project that is
    ''' already active, leaves everything unchanged.
    ''' </summary>
    Private Sub ToolStripButtonPP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click, ToolStripButton2.Click, ToolStripButton3.Click, ToolStripButton4.Click, ToolStripButton5.Click, ToolStripButton6.Click, ToolStripButton7.Click, ToolStripButton8.Click, ToolStripButton9.Click, ToolStripButton10.Click, ToolStripButton11.Click, ToolStripButton12.Click, ToolStripButton13.Click, ToolStripButton14.Click


        'check if button not empty
        If sender.tag = "" Then Exit Sub
        'check if aktProjekt is equal to the new Projekt
        If aktProjektFileName = sender.tag Then Exit Sub

        'set aktProjektFileName with the new Projekt
        aktProjektFileName = sender.tag

        'write aktProjekt into Registry
        PutAktPPName()

        ' Reloads the project before the header is rebuilt, so the title shows the new project's
        ' data.
        AktuPPDaten()

        'show Kopfdaten
        Me.Text = Kopfdatenaktuallisieren()

        'set aktAufrag = "" for new Auftrag
        LastAuftrag = ""
        ' The last order and inspector names are cleared because the project has changed.
        LastPruefername = ""


    End Sub

    ''' <summary>
    ''' Switches to the button's project and then goes straight to measuring. The order and
    ''' inspector names are cleared only if the project actually changes, and the data and header
    ''' are reloaded in every case.
    ''' </summary>
    Private Sub ToolStripButtonPP_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.DoubleClick, ToolStripButton2.DoubleClick, ToolStripButton3.DoubleClick, ToolStripButton4.DoubleClick, ToolStripButton5.DoubleClick, ToolStripButton6.DoubleClick, ToolStripButton7.DoubleClick, ToolStripButton8.DoubleClick, ToolStripButton9.DoubleClick, ToolStripButton10.DoubleClick, ToolStripButton11.DoubleClick, ToolStripButton12.DoubleClick, ToolStripButton13.DoubleClick, ToolStripButton14.DoubleClick
        If sender.tag = "" Then Exit Sub
        If aktProjektFileName <> sender.tag Then
            LastAuftrag = ""
            LastPruefername = ""
        End If

        aktProjektFileName = sender.tag

        'Registry Write
        PutAktPPName()

        AktuPPDaten()

        'aktuallisiere Kopfdaten
        Me.Text = Kopfdatenaktuallisieren()

        'check Directory and Ablageparameter to know which function must be changed
        If CheckDiscName() Then

            ' Überprüfen ob Refernz in Projekt vorhanden und gesetzt ist
            If CheckReferenz() Then
                FormRefHinweis.ShowDialog()
            End If
            ZumErstenMalFormMessen = True
            FormMessen.ShowDialog()

        Else

            If CodewortAdminOK = False Then
                FormCodeworteingabe.Tag = 1
                FormCodeworteingabe.ShowDialog()
            End If

            If CodewortAdminOK Then

                FormAllgPPDaten.ShowDialog()

                'transfer the new data in the field menu
                AktuPPDaten()

            End If

        End If


    End Sub


#End Region

#Region "Nation"

    ''' <summary>
    ''' Each language handler clears all language checkmarks, stores the code, checks its own item
    ''' and calls PutNation. PutNation itself loads and applies the language for five of the codes,
    ''' and these handlers then load and apply it once more.
    ''' </summary>
    Private Sub nmuDeutschITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeutschITEM.Click
        'deutsch
        ResetSprachITEM()
        NationKenn = "DE"
        mnuDeutschITEM.Checked = True
        PutNation()
        InitSprachDLL(0)
        Spracheanpassen()

    End Sub

    Private Sub mnuEnglischITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnglischITEM.Click
        'englisch
        ResetSprachITEM()
        NationKenn = "GB"
        mnuEnglischITEM.Checked = True
        PutNation()
        InitSprachDLL(1)
        Spracheanpassen()

    End Sub

    Private Sub mnuFranzITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFranzITEM.Click
        ResetSprachITEM()
        NationKenn = "FR"
        mnuFranzITEM.Checked = True
        PutNation()
        InitSprachDLL(2)
        Spracheanpassen()
    End Sub

    Private Sub mnuSpanischITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSpanischITEM.Click
        ResetSprachITEM()
        NationKenn = "ES"
        mnuSpanischITEM.Checked = True
        PutNation()
        InitSprachDLL(3)
        Spracheanpassen()
    End Sub

    Private Sub mnuItaliITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuItaliITEM.Click
        ResetSprachITEM()
        NationKenn = "IT"
        mnuItaliITEM.Checked = True
        PutNation()
        InitSprachDLL(4)
        Spracheanpassen()
    End Sub

    ''' <summary>
    ''' For PL, NL, CZ, SK and SI only the code and the checkmark are set. PutNation has no case for
    ''' them, so it only writes the setting with PutNationIni, and the current texts stay loaded.
    ''' </summary>
    Private Sub mnuPolnischITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPolnischITEM.Click
        ResetSprachITEM()
        NationKenn = "PL"
        mnuPolnischITEM.Checked = True
        PutNation()

    End Sub

    Private Sub mnuNiederlITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNiederlITEM.Click
        ResetSprachITEM()
        NationKenn = "NL"
        mnuNiederlITEM.Checked = True
        PutNation()


    End Sub

    ''' <summary>
    ''' Danish uses language index 7. PutNation has no DK case, so only the two calls below apply
    ''' the language.
    ''' </summary>
    Private Sub mnuDänischITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDänischITEM.Click
        ResetSprachITEM()
        NationKenn = "DK"
        mnuDänischITEM.Checked = True
        PutNation()
        InitSprachDLL(7)
        Spracheanpassen()

    End Sub

    Private Sub mnuTschechischITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTschechischITEM.Click
        ResetSprachITEM()
        NationKenn = "CZ"
        mnuTschechischITEM.Checked = True
        PutNation()

    End Sub

    Private Sub mnuSlovakischITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSlovakischITEM.Click
        ResetSprachITEM()
        NationKenn = "SK"
        mnuSlovakischITEM.Checked = True
        PutNation()

    End Sub

    Private Sub mnuSlovenischITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSlovenischITEM.Click
        ResetSprachITEM()
        NationKenn = "SI"
        mnuSlovenischITEM.Checked = True
        PutNation()

    End Sub

    ''' <summary>
    ''' For DE, GB, FR, ES and IT, PutNation checks the item, loads and applies the language and
    ''' sets the help file, exactly as in the load handler. Every code, including those without a
    ''' case, reaches PutNationIni.
    ''' </summary>
    Private Sub PutNation()
        Select Case NationKenn

            Case "DE"
                mnuDeutschITEM.Checked = True
                InitSprachDLL(0)
                Spracheanpassen()
                Me.HelpProvider1.HelpNamespace = MeDirectoryPath & "\Lormenia SPC.chm"

            Case "GB"
                mnuEnglischITEM.Checked = True
                InitSprachDLL(1)
                Spracheanpassen()
                Me.HelpProvider1.HelpNamespace = MeDirectoryPath & "\Lormenia SPC GB.chm"

            Case "FR"
                mnuFranzITEM.Checked = True
                InitSprachDLL(2)
                Spracheanpassen()
                Me.HelpProvider1.HelpNamespace = MeDirectoryPath & "\Lormenia SPC GB.chm"

            Case "ES"
                mnuSpanischITEM.Checked = True
                InitSprachDLL(3)
                Spracheanpassen()
                Me.HelpProvider1.HelpNamespace = MeDirectoryPath & "\Lormenia SPC GB.chm"

            Case "IT"
                mnuItaliITEM.Checked = True
                InitSprachDLL(4)
                Spracheanpassen()
                Me.HelpProvider1.HelpNamespace = MeDirectoryPath & "\Lormenia SPC GB.chm"
        End Select


        PutNationIni()

    End Sub

#End Region

    Private Sub mnuPPExportITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPPExportITEM.Click

        ' Exporting projects needs the admin codeword.
        If CodewortAdminOK = False Then
            FormCodeworteingabe.Tag = 1
            FormCodeworteingabe.ShowDialog()
        End If

        If CodewortAdminOK Then
            FormPPexportieren.ShowDialog()
        End If

    End Sub

    Private Sub mnuPPImportITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPPImportITEM.Click
        If CodewortAdminOK = False Then
            FormCodeworteingabe.Tag = 1
            FormCodeworteingabe.ShowDialog()
        End If

        ' After an import, the project data is reloaded, since the import may have replaced the
        ' current project.
        If CodewortAdminOK Then
            FormPPImportieren.ShowDialog()
            AktuPPDaten()
        End If

    End Sub

    Private Sub mnuTestITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTestITEM.Click
        ' Opens FormTest without any codeword check.
        FormTest.ShowDialog()

    End Sub

    ''' <summary>
    ''' Receive message from serial interface
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        ' Runs on every DataReceived event of SerialPort1. It first clears the shared buffer,
        ' string and ready flag, then waits ReadTimeout milliseconds so that the rest of the
        ' message can arrive.
        Dim SSBufferSize As Integer        'Puffergröße in Byte
        Dim SSByteRead As Integer
        Dim Index As Integer

        'Read bytes from interface
        SSBufferSize = SerialPort1.BytesToRead

        SSInputByte = New Byte(1023) {}     'Daten lesen
        SSInputStr = ""                     'eingelesenen Daten
        SSDatenVorhanden = False            'keine Daten vorhanden
        Thread.Sleep(SerialPort1.ReadTimeout)    'time is given to read the data

        ' The byte count is read again after the wait and capped at the 1024-byte buffer, so at
        ' most 1024 bytes are taken per event.
        SSBufferSize = SerialPort1.BytesToRead
        If SSBufferSize > SSInputByte.Length Then
            SSBufferSize = SSInputByte.Length
        End If

        'Read if byte bigger then 2
        If SSBufferSize >= 2 Then

            ' Fewer than two waiting bytes leave SSDatenVorhanden False and the buffer unread.
            SSByteRead = SerialPort1.Read(SSInputByte, 0, SSBufferSize)

            'transfer byte array to string
            For Index = 0 To SSBufferSize - 1
                ' Zero bytes are dropped, and every other byte becomes one character through Chr.
                If SSInputByte(Index) > 0 Then
                    SSInputStr = SSInputStr & Chr(SSInputByte(Index))
                End If
            Next

            ' Takes the characters from Discriptorstartpos to Discriptorendpos inclusive. For
            ' example, with "ST+012.50kg", start 3 and end 9, Mid gives "+012.50", and Val returns
            ' 12.5. Val stops at the first character that is not part of a number, and gives 0
            ' when there is none.
            SSInputWerte = CSng(Val(Mid(SSInputStr, Discriptorstartpos, Discriptorendpos - Discriptorstartpos + 1)))

            ' The flag is set only after SSInputWerte holds the parsed value.
            SSDatenVorhanden = True


        End If

    End Sub

    ''' <summary>
    ''' Checks whether the file named Discriptorname exists in the Descriptor folder, and warns with
    ''' Text5 to Text7 when it does not.
    ''' </summary>
    Private Function CheckDiscName() As Boolean

        Dim antwort As Microsoft.VisualBasic.MsgBoxResult
        Dim style As Microsoft.VisualBasic.MsgBoxStyle
        'Return value if file exist
        Dim FileExist As Boolean = False

        Dim i As Integer
        Dim DateiNameString As String


        For Each foundFile As String In My.Computer.FileSystem.GetFiles(Descriptorpath)

            ' Slashes are turned into backslashes only to find the last separator. The replacement
            ' keeps the length, so the position also fits the unchanged path:
            ' "/x/Descriptor/Waage.txt" yields "Waage.txt".
            i = InStrRev(foundFile.Replace("/", "\"), "\")
            DateiNameString = Mid(foundFile, i + 1)

            ' CompareMethod.Text makes the name comparison ignore case. The loop stops at the
            ' first match.
            If StrComp(DateiNameString, Discriptorname, CompareMethod.Text) = 0 Then
                FileExist = True
                Exit For

            End If

        Next

        'Ausgabe, falls nicht vorhanden
        If FileExist = False Then
            style = MsgBoxStyle.Exclamation
            'die Fehlermeldung ausgeben
            antwort = MsgBox(Text5 & vbCrLf & Text6 & vbCrLf & Text7, style)
        End If

        'return value
        CheckDiscName = FileExist

    End Function


    Private Sub HanduchItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HanduchItem1.Click
        ' Opens the manual dialog.
        FormHanduch.ShowDialog()
    End Sub


    Private Sub VersionMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionMenuItem1.Click
        ' Opens the About box.
        AboutBox1.ShowDialog()


    End Sub

    Private Sub KontaktMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KontaktMenuItem1.Click
        ' Opens the contact dialog.
        FormKontakt.ShowDialog()

    End Sub
End Class
