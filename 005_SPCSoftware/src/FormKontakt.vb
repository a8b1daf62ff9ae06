''' <summary>
''' Help / Kontakt/Update: the maker, product, version and copyright of the program, taken from
''' My.Application.Info as AboutBox1 shows them.
''' </summary>
Public Class FormKontakt

    Private Sub Sprache_anpassen()
        With lngDLL
            Me.Text = .loadtext(1100)
        End With
    End Sub

    Private Sub FormKontakt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Sprache_anpassen()
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub

End Class
