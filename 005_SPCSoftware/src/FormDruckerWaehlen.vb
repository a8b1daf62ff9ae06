' Dialog for choosing an installed printer and a page orientation for the PrintDocument in prdoc,
' with the option to print to a .prn file instead. On load it lists the installed printers and
' shows the document's current printer name. Choosing a printer writes the name back to prdoc and
' mirrors its orientation into the radio buttons, whose handlers write the orientation back. prdoc
' must be set before the form loads.
Imports System.Drawing.Printing

Public Class FormDruckerWaehlen

    ''' <summary>
    ''' The caller assigns this before showing the form; every handler reads and changes this same
    ''' object, so the choices end up in the caller's document.
    ''' </summary>
    Public prdoc As Printing.PrintDocument

    'Texte neu laden (Sprache ändern)

    Private Sub Sprache_anpassen()
        With lngDLL
            Me.Text = .loadtext(1400)
            Label1.Text = .loadtext(1401)
            ButtonOK.Text = .loadtext(1402)
            ButtonCancel.Text = .loadtext(1403)
            chkPrintToFile.Text = .loadtext(1404)
            GroupBox1.Text = .loadtext(1405)
            RadioButtonPortrait.Text = .loadtext(1406)
            RadioButtonLandscape.Text = .loadtext(1407)
        End With
    End Sub

    Private Sub FormDruckerWaehlen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Sprache_anpassen()
        Dim printer_name As String
        For Each printer_name In Printing.PrinterSettings.InstalledPrinters
            ComboBoxPrinter.Items.Add(printer_name)
        Next printer_name

        ComboBoxPrinter.Text = prdoc.PrinterSettings.PrinterName
    End Sub

    Private Sub ComboBoxPrinter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPrinter.SelectedIndexChanged
        prdoc.PrinterSettings.PrinterName = ComboBoxPrinter.Text
        ' Refreshes the radio buttons from the document's orientation once the printer has
        ' changed.
        Call SyncPrinterSettings()
    End Sub

    Private Sub SyncPrinterSettings()
        If prdoc.DefaultPageSettings.Landscape Then
            RadioButtonLandscape.Checked = True
        Else
            RadioButtonPortrait.Checked = True
        End If
    End Sub

    Private Sub RadioButtonPortrait_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonPortrait.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked, so only the newly checked
        ' button writes the orientation.
        If RadioButtonPortrait.Checked Then
            prdoc.DefaultPageSettings.Landscape = False
        End If
    End Sub

    Private Sub RadioButtonLandscape_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonLandscape.CheckedChanged
        If RadioButtonLandscape.Checked Then
            prdoc.DefaultPageSettings.Landscape = True
        End If
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        If chkPrintToFile.Checked = True Then
            With SaveFileDialog1
                .Title = "In Datei drucken"
                .Filter = "Druckdateien|*.prn"
                .AddExtension = True
                ' If the save dialog is cancelled, DialogResult stays unset, so the form stays
                ' open and the print-to-file settings are unchanged.
                If .ShowDialog() = DialogResult.OK Then
                    prdoc.PrinterSettings.PrintToFile = True
                    prdoc.PrinterSettings.PrintFileName = SaveFileDialog1.FileName
                    DialogResult = Windows.Forms.DialogResult.OK
                End If
            End With
        Else
            ' Clears any print-to-file choice left on the document.
            prdoc.PrinterSettings.PrintToFile = False
            DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
