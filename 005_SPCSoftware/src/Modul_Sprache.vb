''' <summary>
''' Loads a language library at run time, keeps it in a shared late-bound object and clears the
''' language menu check marks. InitSprachDLL maps a numeric mode to a language assembly, creates
''' that assembly's SPC_Sprach_DLL type by name and calls IniDLL on it, falling back to English when
''' either step throws. Calls through lngDLL are resolved at run time because it is typed Object.
''' DLLUnregister removes the COM registration of five libraries through regsvr32.
''' </summary>
Module Modul_Sprache


    Public Const NationDE As String = "DE"
    Public Const NationGB As String = "GB"
    Public Const NationIT As String = "IT"
    Public Const NationES As String = "ES"
    Public Const NationFR As String = "FR"
    Public Const NationPL As String = "PL"
    Public Const NationNL As String = "NL"
    Public Const NationDK As String = "DK"
    Public Const NationCZ As String = "CZ"
    Public Const NationSK As String = "SK"
    Public Const NationSI As String = "SI"

    Public NationKenn As String
    Public lngDLL As Object


    Declare Sub IniDLL Lib "SPC_DLL2_DE.DLL" ()
    Declare Function load_text Lib "SPC_DLL2_DE.DLL" (ByVal ResID As Long) As String


    ''' <summary>
    ''' Modes 0, 1, 2, 3, 4 and 7 select DE, GB, FR, ES, IT and DK. Any other mode, such as 5,
    ''' matches no Case, so lngDLL keeps whatever library it already held and no English fallback
    ''' happens.
    ''' </summary>
    Public Sub InitSprachDLL(ByVal mode As Integer)
        Dim Check As String = ""

        Try
            Select Case mode

                Case 0
                    lngDLL = Nothing
                    ' CreateInstance returns an ObjectHandle, and Unwrap yields the actual
                    ' instance. IniDLL runs inside the Try, so an exception from it also leads to
                    ' the English fallback.
                    lngDLL = Activator.CreateInstance("SPC_DLL2_DE", "SPC_DLL2_DE.SPC_Sprach_DLL").Unwrap()
                    lngDLL.IniDLL()

                Case 1
                    lngDLL = Nothing
                    lngDLL = Activator.CreateInstance("SPC_DLL2_GB", "SPC_DLL2_GB.SPC_Sprach_DLL").Unwrap()
                    lngDLL.IniDLL()

                Case 2
                    lngDLL = Nothing
                    lngDLL = Activator.CreateInstance("SPC_DLL2_FR", "SPC_DLL2_FR.SPC_Sprach_DLL").Unwrap()
                    lngDLL.IniDLL()

                Case 3
                    lngDLL = Nothing
                    lngDLL = Activator.CreateInstance("SPC_DLL2_ES", "SPC_DLL2_ES.SPC_Sprach_DLL").Unwrap()
                    lngDLL.IniDLL()

                Case 4
                    lngDLL = Nothing
                    lngDLL = Activator.CreateInstance("SPC_DLL2_IT", "SPC_DLL2_IT.SPC_Sprach_DLL").Unwrap()
                    lngDLL.IniDLL()

                Case 7
                    lngDLL = Nothing
                    lngDLL = Activator.CreateInstance("SPC_DLL2_DK", "SPC_DLL2_DK.SPC_Sprach_DLL").Unwrap()
                    lngDLL.IniDLL()

            End Select
        Catch ex As Exception
            ' If creating or initializing the chosen library throws (each is loaded by name, so a
            ' missing library file throws here too), English is loaded instead; an exception from
            ' this fallback is not caught and reaches the caller.
            lngDLL = Nothing
            lngDLL = Activator.CreateInstance("SPC_DLL2_GB", "SPC_DLL2_GB.SPC_Sprach_DLL").Unwrap()
            lngDLL.IniDLL()
        End Try


    End Sub
    Public Sub DLLRegister()

        Dim Test As String = ""
        Dim Test2 As String
        Test2 = ""

    End Sub
    Public Sub DLLUnregister()
        ' Shell returns without waiting, so the five regsvr32 processes may run at the same time.
        ' The /s switch suppresses their dialogs, and the ..\ paths resolve against the current
        ' working directory.
        Shell("regsvr32 /U /s ..\SPC_DLL_DE.dll", AppWinStyle.MinimizedFocus)
        Shell("regsvr32 /U /s ..\SPC_DLL_GB.dll", AppWinStyle.MinimizedFocus)
        Shell("regsvr32 /U /s ..\SPC_DLL_IT.dll", AppWinStyle.MinimizedFocus)
        Shell("regsvr32 /U /s ..\SPC_DLL_ES.dll", AppWinStyle.MinimizedFocus)
        Shell("regsvr32 /U /s ..\SPC_DLL_FR.dll", AppWinStyle.MinimizedFocus)
    End Sub

    Public Sub ResetSprachITEM()

        ' Clears all eleven language items, including Polish, Dutch, Czech, Slovak and Slovenian,
        ' which have no Case in InitSprachDLL.
        MDIParent1.mnuDeutschITEM.Checked = False
        MDIParent1.mnuEnglischITEM.Checked = False
        MDIParent1.mnuFranzITEM.Checked = False
        MDIParent1.mnuSpanischITEM.Checked = False
        MDIParent1.mnuItaliITEM.Checked = False
        MDIParent1.mnuPolnischITEM.Checked = False
        MDIParent1.mnuNiederlITEM.Checked = False
        MDIParent1.mnuDänischITEM.Checked = False

        MDIParent1.mnuTschechischITEM.Checked = False
        MDIParent1.mnuSlovakischITEM.Checked = False
        MDIParent1.mnuSlovenischITEM.Checked = False

    End Sub

End Module
