Module Modul_Global_Variablen

    ''' <summary>
    ''' Result of the last WritePrivStr call that a form keeps (True when the value was written).
    ''' </summary>
    Public RetWert As Boolean

End Module
