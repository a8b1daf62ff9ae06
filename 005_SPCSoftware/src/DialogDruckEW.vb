''' <summary>
''' Lets the user choose what to print. Each of the three buttons closes the form with its own
''' DialogResult for the caller to read: OK means CmdNurGrafik, Cancel means CmdNurEW, and Abort
''' means CmdKomplett. Button captions are loaded from lngDLL when the form opens.
''' </summary>
Public Class DialogDruckEW
    Private Sub Sprache_anpassen()
        With lngDLL
            CmdNurGrafik.Text = .loadtext(2500)
            CmdNurEW.Text = .loadtext(2501)
            CmdKomplett.Text = .loadtext(2502)
        End With
    End Sub

    Private Sub CmdNurGrafik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNurGrafik.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub CmdNurEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNurEW.Click
        ' Cancel stands for a real choice here, not for dismissing the dialog.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub CmdKomplett_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdKomplett.Click
        ' Abort is used only to give this third choice its own result value.
        DialogResult = Windows.Forms.DialogResult.Abort
        Close()
    End Sub

    Private Sub DialogDruckEW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Sprache_anpassen()
    End Sub

End Class
