''' <summary>
''' Checks the IT, DK, ES, GB and FR language libraries against the German one: each must define
''' exactly the text numbers German defines, and its LoadText must return the same string as its
''' Texte entry. Every library is initialised with IniDLL before it is read, and all calls on the
''' others are late-bound.
''' </summary>
Public Class SpracheTests

    ' The program fetches its texts by number through late binding (Modul_Sprache.vb), so every
    ' language library must hold each text number that the German one holds.
    <Fact>
    Public Sub JedeSpracheHatDieTextnummernDerDeutschen()
        Dim deutsch As New SPC_DLL2_DE.SPC_Sprach_DLL
        deutsch.IniDLL()
        Dim sprachen As New Dictionary(Of String, Object) From {
            {"IT", New SPC_DLL2_IT.SPC_Sprach_DLL}, {"DK", New SPC_DLL2_DK.SPC_Sprach_DLL},
            {"ES", New SPC_DLL2_ES.SPC_Sprach_DLL}, {"GB", New SPC_DLL2_GB.SPC_Sprach_DLL},
            {"FR", New SPC_DLL2_FR.SPC_Sprach_DLL}}
        Dim nummern = Enumerable.Range(0, deutsch.Texte.Length).Where(Function(n) deutsch.Texte(n) IsNot Nothing).ToList()
        ' A floor on the count catches a German table that failed to fill.
        Assert.True(nummern.Count > 400)
        For Each sprache In sprachen
            sprache.Value.IniDLL()
            For n = 0 To deutsch.Texte.Length - 1
                Dim text As String = sprache.Value.LoadText(n)
                If nummern.Contains(n) Then
                    Assert.False(String.IsNullOrEmpty(text), sprache.Key & " fehlt Text " & n)
                    Assert.Equal(sprache.Value.Texte(n), text)
                Else
                    Assert.True(text Is Nothing, sprache.Key & " hat Text " & n & ", den Deutsch nicht hat")
                End If
            Next
        Next
    End Sub

End Class
