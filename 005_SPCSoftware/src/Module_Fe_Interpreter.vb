Module Module_Fe_Interpreter

    Public Const NumPosDestM As Integer = 49    'Anzahl Zielpositionen fuer ZUORDNUNG Merkmaldaten, Zeile "M"
    Public Const NumPosDestX As Integer = 64    'Anzahl Zielpositionen fuer ZUORDNUNG Teiledaten,    Zeile "X"
    Public Const NumInterimResults As Integer = 1999 'Anzahl Zwischenergebnisvariablen
    ''' <summary>
    ''' Lines are held from index 1; index 0 stays empty.
    ''' </summary>
    Public FormulaLines() As String             'Fertigungsebene: Array zur Aufnahme der Formelzeilen


    ''' <summary>
    ''' These are the values for the mode argument of CalcFormula.
    ''' </summary>
    Public Const MODE_CARRYOUT As Integer = 0
    Public Const MODE_CHECKSYNTAX As Integer = 1
    Public Const MODE_TESTCALCULATION As Integer = 2

End Module
