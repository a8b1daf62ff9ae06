' Sends channel command strings to a serial device and prints the measurement grid in page-sized
' slices. InitialisiereKanal first switches all channels off through DeInitialisiereKanaele,
' waits, then sends the single init string chosen by MIni(MNr, 22); in passive mode it only
' updates the status label. Printing shares form fields across the PrintDocument events: the print
' click sets TabZAnz to the total row count, BeginPrint sets the first row slice, page count and
' page range, and each PrintPage draws one slice, counts TabZAnz down and advances the slice.
' EndPrint then sets pageNr to -1.
Partial Public Class FormMessen
    Inherits System.Windows.Forms.Form
#Region "Kanal-Init"
    ''' <summary>
    ''' Channels are addressed 1 to DiscriptorAnzKanal. When DiscriptorDisableAll is empty, each
    ''' channel's own deinit string is sent in turn; otherwise that one string is sent instead.
    ''' </summary>
    Private Sub DeInitialisiereKanaele()
        If DiscriptorDisableAll = "" Then
            ' alle Kanäle werden nach und nach abgearbeitet:
            Dim zaehler As Integer
            For zaehler = 1 To DiscriptorAnzKanal
                ' Empty per-channel strings are skipped, so nothing is sent for them; each command
                ' sent is terminated with a carriage return.
                If DiscriptorDeinitStr(zaehler).Length > 0 Then StringAnCOM(DiscriptorDeinitStr(zaehler) + Chr(13))
            Next
        Else
            StringAnCOM(DiscriptorDisableAll + Chr(13))
        End If
    End Sub
    Private Sub InitialisiereKanal(ByVal MNr As Integer)
        ' In passive mode no command goes to the port; only the descriptor name is shown.
        If DiscriptorTastatur Then ' Passiver Modus
            ToolStripStatusLabel3.Text = DiscriptorBezeichnung
        Else
            ' When MIni returns 2 for the column-1 value of the current grid row, the method
            ' returns before anything is switched off, so the channel state is left unchanged.
            If CInt(MIni(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value, 2)) = 2 Then Exit Sub
            ' All channels are switched off first, so at most one channel is initialised
            ' afterwards; the 500 ms sleep blocks the UI thread before the init string is sent.
            DeInitialisiereKanaele() ' erst mal alle Kanäle abschalten
            System.Threading.Thread.Sleep(500)  ' Zeit lassen

            Dim IniNr As Integer
            ' Val yields 0 for text that does not start with a number. Values of 17 and above skip
            ' both the status update and the init command, which leaves every channel switched
            ' off.
            IniNr = Val(MIni(MNr, 22))
            If IniNr < 17 Then
                ToolStripStatusLabel3.Text = DiscriptorBezeichnung.ToString & "  " & lngDLL.loadtext(956) & " " & IniNr
                If DiscriptorInitStr(IniNr).Length > 0 Then StringAnCOM(DiscriptorInitStr(IniNr) + Chr(13))
            End If

        End If
    End Sub
    Private Sub TimerDTRAnforderung_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDTRAnforderung.Tick
        ' The timer runs once: it copies the DTR setting to the port and then disables itself.
        MDIParent1.SerialPort1.DtrEnable = DiscriptorDTR
        TimerDTRAnforderung.Enabled = False
    End Sub
#End Region

#Region "Drucken"
    Private Sub DruckenToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DruckenToolStripButton.Click
        Dim prdial As New FormDruckerWaehlen

        ' TabZAnz is the number of grid rows still to print and is used up by PrintSTPTabelle, so
        ' it is set again on every click.
        TabZAnz = AllgAnzSTP * AllgAnzMerk
        prdial.prdoc = PrintDocument1
        If prdial.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim druckername As String
            druckername = PrintDocument1.PrinterSettings.PrinterName
            ' Portrait orientation is set on each print job, whatever the dialog left behind.
            PrintDocument1.DefaultPageSettings.Landscape = False
            PrintDocument1.Print()
        End If
        prdial.Dispose()
    End Sub
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        Dim therest As Integer

        PrintTeilAnfang = 1
        ' The first slice runs from row 1 to the smaller of TabZAnz and STPTabMaxZ.
        If TabZAnz > STPTabMaxZ Then
            PrintTeilEnde = STPTabMaxZ
        Else
            PrintTeilEnde = TabZAnz
        End If

        If TabZAnz <= STPTabMaxZ Then
            STPMaxPage = 1
        Else
            ' Example: 120 rows at 50 per page give Int(120/50) = 2 full pages, and the remainder
            ' of 20 adds one more, so STPMaxPage = 3.
            STPMaxPage = Int(TabZAnz / 50)
            therest = TabZAnz Mod STPTabMaxZ
            If therest <> 0 Then STPMaxPage = STPMaxPage + 1
        End If

        With PrintDocument1.PrinterSettings
            If .PrintRange = Printing.PrintRange.SomePages Then
                pageNr = .FromPage
                ' Example with 50 rows per page, 120 rows and pages 2 to 3: the start is row 51,
                ' TabZAnz = Min(70, 100) = 70, and the end is 50 + 50 = 100.
                PrintTeilAnfang = (.FromPage - 1) * STPTabMaxZ + 1
                TabZAnz = Math.Min(TabZAnz - (PrintTeilAnfang - 1), (.ToPage - .FromPage + 1) * STPTabMaxZ)
                PrintTeilEnde = PrintTeilAnfang - 1 + Math.Min(TabZAnz, STPTabMaxZ)
            Else
                pageNr = 1
            End If
        End With
    End Sub
    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        pageNr = -1
    End Sub
    Private Sub PrintDocument1_PrintPage1(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The form is drawn before the table on every page.
        PrinterFormular(e)
        PrintSTPTabelle(e)
    End Sub
    Private Sub PrintSTPTabelle(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim g As Graphics
        Dim i, z As Integer
        Dim druckstr As String
        Dim myPen As Pen
        Dim myBrush As Brush
        Dim leerfont, bigfont, midfont As Font
        Dim druckSize As New SizeF

        g = e.Graphics

        myPen = New Pen(Color.Black, 2.0F)
        myBrush = Brushes.Black
        bigfont = New Font("Arial", 14, FontStyle.Bold)
        midfont = New Font("Arial", 10, FontStyle.Bold)
        leerfont = New Font("Arial", 9, FontStyle.Bold)

        Dim TabZAnzMax As Integer
        If TabZAnz > STPTabMaxZ Then
            TabZAnzMax = STPTabMaxZ
        Else
            TabZAnzMax = TabZAnz
        End If
        ' als erstes wird die Datagrid-Überschrift ausgedruckt:
        druckSize = g.MeasureString("XXX", midfont)
        z = 1
        With DataGridViewMW
            druckstr = DataGridViewMW.Columns(0).HeaderText
            g.DrawString(druckstr, midfont, myBrush, 160 - 105, 160 - (druckSize.Height * z))
            druckstr = DataGridViewMW.Columns(1).HeaderText
            g.DrawString(druckstr, midfont, myBrush, 160 - 75, 160 - (druckSize.Height * z))
            druckstr = DataGridViewMW.Columns(2).HeaderText
            ' From here on, the header line and all row spacing use the height of the column-2
            ' header text instead.
            druckSize = g.MeasureString(druckstr, midfont)
            g.DrawString(druckstr, midfont, myBrush, 160 - 45, 160 - (druckSize.Height * z))
            druckstr = DataGridViewMW.Columns(3).HeaderText
            g.DrawString(druckstr, midfont, myBrush, 500 - 135, 160 - (druckSize.Height * z))
            druckstr = DataGridViewMW.Columns(4).HeaderText
            g.DrawString(druckstr, midfont, myBrush, 580 - 135, 160 - (druckSize.Height * z))
            druckstr = DataGridViewMW.Columns(5).HeaderText
            g.DrawString(druckstr, midfont, myBrush, 660 - 150, 160 - (druckSize.Height * z))
            druckstr = DataGridViewMW.Columns(6).HeaderText
            g.DrawString(druckstr, midfont, myBrush, 800 - 215, 160 - (druckSize.Height * z))
            druckstr = DataGridViewMW.Columns(7).HeaderText
            g.DrawString(druckstr, midfont, myBrush, 875 - 215, 160 - (druckSize.Height * z))
            druckstr = DataGridViewMW.Columns(8).HeaderText
            g.DrawString(druckstr, midfont, myBrush, 960 - 225, 160 - (druckSize.Height * z))
        End With
        z = 1
        ' PrintTeilAnfang and PrintTeilEnde are 1-based row numbers, so grid row i - 1 is read.
        For i = PrintTeilAnfang To PrintTeilEnde
            druckstr = DataGridViewMW.Rows(i - 1).Cells(0).Value
            g.DrawString(druckstr, midfont, myBrush, 160 - 105, 160 + (druckSize.Height * z))
            druckstr = DataGridViewMW.Rows(i - 1).Cells(1).Value
            g.DrawString(druckstr, midfont, myBrush, 160 - 75, 160 + (druckSize.Height * z))
            druckstr = DataGridViewMW.Rows(i - 1).Cells(2).Value
            g.DrawString(druckstr, midfont, myBrush, 160 - 45, 160 + (druckSize.Height * z))
            druckstr = DataGridViewMW.Rows(i - 1).Cells(3).Value
            g.DrawString(druckstr, midfont, myBrush, 500 - 135, 160 + (druckSize.Height * z))
            druckstr = DataGridViewMW.Rows(i - 1).Cells(4).Value
            g.DrawString(druckstr, midfont, myBrush, 580 - 135, 160 + (druckSize.Height * z))
            druckstr = DataGridViewMW.Rows(i - 1).Cells(5).Value
            g.DrawString(druckstr, midfont, myBrush, 660 - 150, 160 + (druckSize.Height * z))
            druckstr = DataGridViewMW.Rows(i - 1).Cells(6).Value
            g.DrawString(druckstr, midfont, myBrush, 800 - 215, 160 + (druckSize.Height * z))
            druckstr = DataGridViewMW.Rows(i - 1).Cells(7).Value
            g.DrawString(druckstr, midfont, myBrush, 875 - 215, 160 + (druckSize.Height * z))
            druckstr = DataGridViewMW.Rows(i - 1).Cells(8).Value
            g.DrawString(druckstr, midfont, myBrush, 960 - 225, 160 + (druckSize.Height * z))
            ' Each printed row lowers TabZAnz, and the next-page decision below depends on this
            ' count.
            TabZAnz -= 1
            z += 1
        Next
        ' The page number is printed as "current/total", centred at x = 425 near the bottom edge.
        druckstr = pageNr.ToString & "/" & STPMaxPage.ToString
        druckSize = g.MeasureString(druckstr, midfont)
        g.DrawString(druckstr, midfont, myBrush, 425 - (druckSize.Width / 2), 1060 - (druckSize.Height * 1))
        pageNr += 1

        ' Continuing the example above: after rows 51 to 100, TabZAnz is 20, so the next slice
        ' runs from 101 to 20 + 100 = 120, and then HasMorePages becomes False.
        If TabZAnz > 0 Then
            e.HasMorePages = True
            PrintTeilAnfang += STPTabMaxZ
            If TabZAnz > STPTabMaxZ Then
                PrintTeilEnde = STPTabMaxZ + (PrintTeilAnfang - 1)
            Else
                PrintTeilEnde = TabZAnz + (PrintTeilAnfang - 1)
            End If

        Else
            e.HasMorePages = False
        End If
        ' The pen and fonts are created anew for each page, so they are disposed here.
        myPen.Dispose()
        bigfont.Dispose()
        midfont.Dispose()
        leerfont.Dispose()
    End Sub
#End Region

End Class
