''' <summary>
''' Verknüpfungen: shows the formula lines of the current plan (Formula.fml, Module_Fe_Declares)
''' for editing. While an edit is not saved, TimerFlash makes CmdUebernahme blink.
''' </summary>
Public Class frmFE_Dialogue

    Private Sub frmFE_Dialogue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FmlLoadAtStartup()
    End Sub

    ''' <summary>
    ''' Shows FormulaLines from index 1 on, one per line. Index 0 is never used.
    ''' </summary>
    Public Sub UpdateText()
        Dim i As Integer
        Dim Zeilen As New System.Text.StringBuilder

        If FormulaLines IsNot Nothing Then
            For i = 1 To UBound(FormulaLines)
                If i > 1 Then Zeilen.Append(vbCrLf)
                Zeilen.Append(FormulaLines(i))
            Next
        End If
        ' Setting Text resets Modified, so a shown file counts as unchanged.
        TxtFormel.Text = Zeilen.ToString
    End Sub

    Private Sub TxtFormel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFormel.TextChanged
        If TxtFormel.Modified Then
            DataNotSavedFlg = True
            TimerFlash.Enabled = True
        End If
    End Sub

    Private Sub TimerFlash_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerFlash.Tick
        If CmdUebernahme.BackColor = Color.Yellow Then
            CmdUebernahme.BackColor = SystemColors.Control
        Else
            CmdUebernahme.BackColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' Takes the lines back into FormulaLines (from index 1) and saves them where
    ''' FmlLoadAtStartup read them: the plan's formula file, or the file of the free window.
    ''' </summary>
    Private Sub CmdUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUebernahme.Click
        Dim i As Integer
        Dim Zeilen() As String = TxtFormel.Lines
        Dim Datei As String = ProjektPath & "\" & aktProjektFileName & "\" & formulaFile

        ' The free window has a file only when one was named on the command line.
        If freeFileFlg Then Datei = FmlFile
        If Datei = "" Then Exit Sub

        ReDim FormulaLines(Zeilen.Length)
        For i = 1 To Zeilen.Length
            FormulaLines(i) = Zeilen(i - 1)
        Next
        FmlSave(Datei)

        DataNotSavedFlg = False
        TimerFlash.Enabled = False
        CmdUebernahme.BackColor = SystemColors.Control
        TxtFormel.Modified = False
    End Sub

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        TimerFlash.Enabled = False
        Me.Close()
    End Sub

End Class
