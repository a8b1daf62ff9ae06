Imports Microsoft.Win32
Partial Public Class MDIParent1
    Inherits Form

    ''' <summary>
    ''' Runs only while BetaVersion is set and otherwise disables itself on the first tick. The
    ''' current time in ticks is checked against the stored Time1 value and then against
    ''' MinLizenzDatum. A clock earlier than either gives Tagediff = -1. Otherwise Tagediff is the
    ''' tick distance to EndLizenzDatum, and the current time is saved as the new Time1.
    ''' </summary>
    Private Sub TimerLizenz_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLizenz.Tick
        If BetaVersion = False Then
            TimerLizenz.Enabled = False
            Exit Sub
        End If
        Dim akt As Date = Date.Now
        Dim keys As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\ObriNix\Collapse\Time")
        Dim Val1 As Long = akt.Ticks
        ' A missing Time1 value comes back as Nothing, which converts to 0, so the first run
        ' passes this comparison.
        Dim Val2 As Long = keys.GetValue("Time1")
        Dim Tagediff As Long
        If Val1 < Val2 Then
            Tagediff = -1
        Else
            Val2 = MinLizenzDatum.Ticks
            If Val1 < Val2 Then
                Tagediff = -1
            Else
                Val2 = EndLizenzDatum.Ticks
                ' This becomes negative once the current time is past EndLizenzDatum; for example,
                ' now = End + 1 tick gives -1.
                Tagediff = Val2 - Val1
                keys.SetValue("Time1", akt.Ticks.ToString)
                keys.Close()
            End If
        End If
        ' The timer is stopped before the message box so that no further tick runs while the
        ' dialog is open and the form closes.
        If Tagediff < 0 Then
            TimerLizenz.Enabled = False
            Dim Btn As MsgBoxResult
            Dim style As MsgBoxStyle = MsgBoxStyle.Critical
            Btn = MsgBox(Text8, style)
            Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' nurLesen is true only while the modal dialog is open and is reset as soon as ShowDialog
    ''' returns; the three handlers below follow the same pattern.
    ''' </summary>
    Private Sub mnuAllgPPDatenanzeigenITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAllgPPDatenanzeigenITEM.Click
        nurLesen = True
        FormAllgPPDaten.ShowDialog()
        nurLesen = False
    End Sub
    Private Sub mnuAllgStatDatenanzeigenITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAllgStatDatenanzeigenITEM.Click
        nurLesen = True
        FormAllgStatDaten.ShowDialog()
        nurLesen = False
    End Sub
    Private Sub mnuFormulardatenanzeigenITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormulardatenanzeigenITEM.Click
        nurLesen = True
        FormFormulardaten.ShowDialog()
        nurLesen = False
    End Sub
    Private Sub mnuMerkmalanzeigenITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMerkmalanzeigenITEM.Click

        nurLesen = True
        FormMerkmalsdaten.ShowDialog()
        nurLesen = False
    End Sub
    ''' <summary>
    ''' Probes the lock once at startup and then starts TimerHasp, which repeats the probe every 500
    ''' ms. DongelError is preset to 9999 so that an exception thrown inside SearchSGL still counts
    ''' as a failure.
    ''' </summary>
    Private Sub CheckKeyStart()
        Dim key As RegistryKey
        key = Registry.CurrentUser.CreateSubKey("Software\ObriNix\Collapse\Key")
        Dim Regtest As Long = key.GetValue("Key1")

        DongelError = 9999
        Try
            DongelError = SearchSGL()
        Catch ex As Exception
        End Try
        ' A stored Key1 value of 5546 skips all error handling here; a missing value reads as 0
        ' and does not match.
        If Regtest = 5546 Then
            ' nothing at the moment
        Else
            If DongelError <> 0 Then
                MsgBox("SG Softwarekey Error:" & DongelError, MsgBoxStyle.Exclamation, "Softwarekey")             ' feste Werte
                Sleep(1000)
                Dim Btn As MsgBoxResult
                Dim style As MsgBoxStyle
                style = MsgBoxStyle.Question Or MsgBoxStyle.YesNo
                Btn = MsgBox("Demo Mode ?", style)
                If Btn = MsgBoxResult.No Then
                    Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close)) ' after Load: Mono cannot close a form inside its Load
                Else
                    ' After this name is set, later SearchSGL calls return 0 at once, so the
                    ' periodic check does not prompt again.
                    Discriptorname = "demomode.dcp"
                    mnuMessinterfaceITEM.Enabled = False
                End If
            End If
        End If
        TimerHasp.Interval = 500
        TimerHasp.Enabled = True
    End Sub
    ''' <summary>
    ''' Repeats the startup probe. The timer is off during the check so that no tick can run again
    ''' while a message box is showing, and it is switched back on at the end.
    ''' </summary>
    Private Sub TimerHasp_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerHasp.Tick
        Dim key As RegistryKey
        key = Registry.CurrentUser.CreateSubKey("Software\ObriNix\Collapse\Key")
        Dim Regtest As Long = key.GetValue("Key1")
        TimerHasp.Enabled = False

        DongelError = 9999
        Try
            DongelError = SearchSGL()
        Catch ex As Exception
        End Try

        If Regtest <> 5546 Then
            If DongelError <> 0 Then
                MsgBox("SG Softwarekey Error:" & DongelError, MsgBoxStyle.Exclamation, "Softwarekey")             ' feste Werte
                Sleep(1000)
                Dim Btn As MsgBoxResult
                Dim style As MsgBoxStyle
                style = MsgBoxStyle.Question Or MsgBoxStyle.YesNo
                Btn = MsgBox("Demo Mode ?", style)
                If Btn = MsgBoxResult.No Then
                    ' Close is called directly here because the form has already finished loading
                    ' when the timer fires.
                    Me.Close()
                Else
                    Discriptorname = "demomode.dcp"
                    mnuMessinterfaceITEM.Enabled = False
                End If
            End If
        Else
            ' With Key1 at 5546, the error is cleared whatever the lock returned.
            DongelError = 0
        End If
        TimerHasp.Enabled = True
    End Sub
    ''' <summary>
    ''' Returns 0 when the lock is found, or the first nonzero code from authentication, product id
    ''' read or lock search. It returns 99 when the product id is neither 5000 nor 5999. In demo
    ''' mode it returns 0 without calling the lock library.
    ''' </summary>
    Private Function SearchSGL() As Integer
        Dim SGProductID As Object
        Dim Resultcode, i, ret As Integer
        Dim SGType(7) As Integer
        Dim SGADR(255) As Integer
        Dim SGReserved(3) As Integer
        Dim FSet(2) As Integer
        Dim SGData(1) As Integer
        Resultcode = 0
        SGProductID = 0
        If LCase(Discriptorname) = "demomode.dcp" Then
            SearchSGL = Resultcode
            Exit Function
        End If
        Dim SGCode(11) As UInt32
        SGCode(0) = 0
        SGCode(1) = 0
        SGCode(2) = 0
        SGCode(3) = 0
        SGCode(4) = 0
        SGCode(5) = 0
        SGCode(6) = 0
        SGCode(7) = 0
        SGCode(8) = 0
        SGCode(9) = 0
        SGCode(10) = 0
        SGCode(11) = 0
        Resultcode = SGLW32.SglAuthent(SGCode)
        If Resultcode <> 0 Then
            SearchSGL = Resultcode
            Exit Function
        End If
        Resultcode = SGLW32.SglReadProductId(SGProductID)
        If Resultcode <> 0 Then
            SearchSGL = Resultcode
            Exit Function
        End If
        ' ProductId keeps the value that was read even when the id is rejected just below.
        ProductId = SGProductID
        If (SGProductID <> 5000) And (SGProductID <> 5999) Then
            SearchSGL = 99
            Exit Function
        End If
        Resultcode = SGLW32.SglSearchLock(SGProductID)
        If Resultcode <> 0 Then
            SearchSGL = Resultcode
            Exit Function
        End If
        SearchSGL = Resultcode
    End Function
    Private Sub SGLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SGLock.Click
        FormSGLock.ShowDialog()
    End Sub
    ''' <summary>
    ''' Flips the check mark, mirrors the new state into KuOp001NoCP and hands it to PutKuOp001NoCP.
    ''' </summary>
    Private Sub mnuCpCmAusblendenITEM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCpCmAusblendenITEM.Click
        mnuCpCmAusblendenITEM.Checked = Not mnuCpCmAusblendenITEM.Checked
        If mnuCpCmAusblendenITEM.Checked Then KuOp001NoCP = True Else KuOp001NoCP = False
        PutKuOp001NoCP()
    End Sub

    ''' <summary>
    ''' The code word dialog opens only if CodewortUserOK is still false, and selection proceeds
    ''' only once it is true. The selection dialog's Tag is 1 just for this call and cleared
    ''' afterwards. The PP data and header are then refreshed from the new choice.
    ''' </summary>
    Private Sub mnuPPAuswaehlenITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPPAuswaehlenITEM.Click
        If CodewortUserOK = False Then
            FormCodeworteingabe.Tag = 2
            FormCodeworteingabe.ShowDialog()
        End If
        If CodewortUserOK = True Then
            FormPPWaehlen.Tag = 1
            FormPPWaehlen.ShowDialog()
            FormPPWaehlen.Tag = Nothing

            AktuPPDaten()
            Kopfdatenaktuallisieren()
        End If
    End Sub


End Class
