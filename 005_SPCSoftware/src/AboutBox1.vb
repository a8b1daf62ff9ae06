Public NotInheritable Partial Class AboutBox1
    Private Text1 As String
    Private Text2 As String
    Private Text3 As String
    Private Text4 As String
    Private Text5 As String

    ''' <summary>
    ''' Must run before the description box is filled; otherwise the Text fields are still Nothing
    ''' and the box ends up with only blank rows.
    ''' </summary>
    Private Sub Sprache_anpassen()
        With lngDLL
            Text1 = .loadtext(2600)
            Text2 = .loadtext(2601)
            Text3 = .loadtext(2602)
            Text4 = .loadtext(2603)
            Text5 = .loadtext(2604)
        End With
    End Sub

    Private Sub AboutBox1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Sprache_anpassen()

        ' Titel des Formulars festlegen.
        Dim ApplicationTitle As String
        ' An empty Title falls back to the assembly name, with any extension stripped.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("Info {0}", ApplicationTitle)
        ' Alle benötigten Felder für den Dialog einstellen    
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        ' Each loaded text goes on its own row, in id order from 2600 to 2604.
        Me.TextBoxDescription.Text = Text1 & vbNewLine & Text2 & vbNewLine & Text3 & vbNewLine & Text4 & vbNewLine & Text5
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
