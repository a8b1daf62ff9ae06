''' <summary>
''' Overall statistics: one row per characteristic from the statistics that FormAuswKriterien
''' builds from the chosen values (HisAusw for the counts and cm/cmk, RKAusw for cp/cpk).
''' </summary>
Public Class FormAuswStatistikGesamtstatistik

#Region "Sprache"
    ''' <summary>
    ''' The header texts come from text numbers 1900 to 1921.
    ''' </summary>
    Private Sub Sprache_anpassen()
        With lngDLL
            Me.Text = .loadtext(1900)
            CmdSortKrit.Text = .loadtext(1901)
            CmdEnd.Text = .loadtext(1902)
            GroupBox1.Text = .loadtext(1910)
            ColMNr.HeaderText = .loadtext(1911)
            ColBenennung.HeaderText = .loadtext(1912)
            ColGesamt.HeaderText = .loadtext(1913)
            ColGutProz.HeaderText = .loadtext(1914)
            ' All three percentage columns share text 1914, so they carry the same header.
            ColAusschussProz.HeaderText = .loadtext(1914)
            ColNachProz.HeaderText = .loadtext(1914)
            ColGut.HeaderText = .loadtext(1915)
            ColAusschuss.HeaderText = .loadtext(1916)
            ColNacharbeit.HeaderText = .loadtext(1917)
            Colcp.HeaderText = .loadtext(1918)
            Colcpk.HeaderText = .loadtext(1919)
            Colcm.HeaderText = .loadtext(1920)
            Colcmk.HeaderText = .loadtext(1921)
        End With
    End Sub
#End Region

#Region "Anzeigen"
    ''' <summary>
    ''' Fills one row per characteristic 1..AllgAnzMerk. Percentages are shares of the total, as in
    ''' the histogram. Attributive characteristics (column 2 = "2") have no cp, cpk, cm, cmk.
    ''' </summary>
    Private Sub AktuAnzeige()
        Dim MNr, Zeile As Integer

        ' The rows are cleared first, so a rerun after the criteria dialog replaces the table
        ' instead of adding to it.
        DataGridViewGS.Rows.Clear()
        For MNr = 1 To AllgAnzMerk
            ' Rows.Add returns the index of the new row. Cells are then filled by position: 0
            ' number, 1 name, 2 total, 3/5/7 good, scrap and rework counts, 4/6/8 their
            ' percentages, 9 to 12 cp, cpk, cm and cmk.
            Zeile = DataGridViewGS.Rows.Add()
            With DataGridViewGS.Rows(Zeile)
                .Cells(0).Value = MNr
                .Cells(1).Value = MIni(MNr, 3)
                .Cells(2).Value = HisAusw(MNr).NGesamt
                .Cells(3).Value = HisAusw(MNr).Gut
                .Cells(5).Value = HisAusw(MNr).Ausschuss
                .Cells(7).Value = HisAusw(MNr).Nacharbeit
                ' With a total of zero, the percentage cells stay empty instead of dividing by
                ' zero.
                If HisAusw(MNr).NGesamt > 0 Then
                    ' For example, Gut 45 of NGesamt 50 gives 45 / 50 * 100 = 90, shown as
                    ' "90.00%".
                    .Cells(4).Value = Format(HisAusw(MNr).Gut / HisAusw(MNr).NGesamt * 100, "0.00") & "%"
                    .Cells(6).Value = Format(HisAusw(MNr).Ausschuss / HisAusw(MNr).NGesamt * 100, "0.00") & "%"
                    .Cells(8).Value = Format(HisAusw(MNr).Nacharbeit / HisAusw(MNr).NGesamt * 100, "0.00") & "%"
                End If
                ' For attributive characteristics, cells 9 to 12 stay empty.
                If MIni(MNr, 2) <> "2" Then
                    ' FStr is set in Load before this runs. For example, with two decimals 1.3333
                    ' shows as 1.33.
                    .Cells(9).Value = Format(RKAusw(MNr).cp, FStr)
                    .Cells(10).Value = Format(RKAusw(MNr).cpk, FStr)
                    .Cells(11).Value = Format(HisAusw(MNr).cm, FStr)
                    .Cells(12).Value = Format(HisAusw(MNr).cmk, FStr)
                End If
            End With
        Next MNr

        ' Hidden together with the capability figures of the other evaluations.
        Colcp.Visible = Not KuOp001NoCP
        Colcpk.Visible = Not KuOp001NoCP
        Colcm.Visible = Not KuOp001NoCP
        Colcmk.Visible = Not KuOp001NoCP
    End Sub
#End Region

#Region "Ereignisse"
    Private Sub FormAuswStatistikGesamtstatistik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim SmallFont As New Font("Sans Serif", 8, FontStyle.Bold)
        Dim MeduimFont As New Font("Sans Serif", 10, FontStyle.Bold)
        Dim BigFont As New Font("Sans Serif", 12, FontStyle.Bold)

        ' The font size of the criteria button depends on the language: 8 pt for ES, 10 pt for IT
        ' and 12 pt otherwise.
        Select Case NationKenn
            Case "ES"
                Me.CmdSortKrit.Font = SmallFont
            Case "IT"
                Me.CmdSortKrit.Font = MeduimFont
            Case Else
                Me.CmdSortKrit.Font = BigFont
        End Select

        ' The texts come first and FStr second, because AktuAnzeige uses both. A decimal count
        ' above 4 (or below 0) takes "###0.0###", which shows one to four decimals.
        Call Sprache_anpassen()
        Select Case AllgAnzNachkomma
            Case 0
                FStr = "###0"
            Case 1
                FStr = "###0.0"
            Case 2
                FStr = "###0.00"
            Case 3
                FStr = "###0.000"
            Case 4
                FStr = "###0.0000"
            Case Else
                FStr = "###0.0###"
        End Select

        Call AktuAnzeige()
    End Sub

    Private Sub CmdSortKrit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSortKrit.Click
        FormAuswKriterien.ShowDialog()
        ' The criteria dialog has rebuilt HisAusw and RKAusw.
        Call AktuAnzeige()
    End Sub

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub
#End Region

End Class
