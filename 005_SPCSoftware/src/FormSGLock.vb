''' <summary>
''' Lock Key Status: shows the state that MDIParent1's key check left in DongelError and
''' ProductId, and whether the demo descriptor is in use. It does not ask the key itself.
''' </summary>
Public Class FormSGLock

    Private Sub Sprache_anpassen()
        With lngDLL
            If DongelError = 0 Then
                LblStatus.Text = .loadtext(3200)
            Else
                LblStatus.Text = .loadtext(3201) & " (" & DongelError & ")"
            End If
        End With
    End Sub

    Private Sub FormSGLock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Sprache_anpassen()
        LblProductId.Text = "Product ID: " & ProductId
        CheckBoxDemo.Checked = (LCase(Discriptorname) = "demomode.dcp")
    End Sub

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub

End Class
