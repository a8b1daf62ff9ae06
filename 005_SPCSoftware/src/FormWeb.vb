''' <summary>
''' Opened by the logo buttons of the measuring and evaluation forms. Shows the page BramelinLink
''' names when it is set.
''' </summary>
Public Class FormWeb

    Private Sub FormWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If BramelinLink <> "" Then
            Me.Text = BramelinLink
            WebBrowser1.Navigate(BramelinLink)
        End If
    End Sub

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub

End Class
