''' <summary>
''' Opened by the Test menu item, which MDIParent1's designer keeps invisible. It holds nothing
''' but CmdEnd.
''' </summary>
Public Class FormTest

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub

End Class
