Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports System.String
Imports System.Math
Imports Microsoft.Win32
Module Modul_Ini_Datei

#Region "IniFile APIs"

    ''' <summary>
    ''' These are the ANSI variants. Strings are converted to the system code page, so characters
    ''' outside it do not survive a round trip through the file.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" ( _
                    ByVal lpApplicationName As String, ByVal lpSchlüsselName As String, _
                    ByVal lpDefault As String, ByVal lpReturnedString As String, _
                    ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ' Key and value are passed as plain strings: Mono cannot pass Nothing (the null that deletes) as
    ' a writable VB string buffer.
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" ( _
                    ByVal lpApplicationName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpKeyName As String, _
                    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpString As String, ByVal lpFileName As String) As Integer

    'api löscht einen Eintrag einer .ini Datei
    Private Declare Function DeletePrivateProfileSection Lib "kernel32" Alias "WritePrivateProfileStringA" ( _
                    ByVal Section As String, ByVal NoKey As Integer, _
                    ByVal NoSetting As Integer, ByVal FileName As String) As Integer

    '************************************************************************************
    ' GetPrivateProfileSection
    '
    ' lpapplicationName    ' Pointer to section name
    ' lpszReturnBuffer    ' Pointer to buffer for returned keys and values.
    ' nSize    ' Size of the buffer pointed to by the lpszReturnBuffer parameter
    ' lpFileName    ' Pointer to initialization filename
    ' Returns
    ' If the function succeeds, the return value is the number of characters copied to the buffer, not including the terminating null character. If the buffer is not large enough to contain all of the key name and value pairs associated with the named section, the return value is equal to size minus one.
    ' If the function fails, the return value is zero.

    Public Declare Function GetPrivateProfileSection Lib "kernel32" Alias "GetPrivateProfileSectionA" ( _
      ByVal lpAppName As String, _
      ByVal lpRetunedString As String, _
      ByVal nSize As Integer, _
      ByVal lpFileName As String) As Integer

    Private Declare Function GetPrivateProfileInt Lib "kernel32" Alias "GetPrivateProfileIntA" ( _
    ByVal lpAppName As String, _
    ByVal lpKeyName As String, _
    ByVal nDefault As Integer, _
    ByVal lpFileName As String) As Integer

    '************************************************************************************
    ' WritePrivateProfileSection
    '
    ' The WritePrivateProfileSection function replaces the keys and values under the specified section in an initialization file.
    ' lpapplicationName    ' Pointer to section name
    ' lpszString    ' Pointer to buffer containing the text, in the following format:
    '   key=string<0x00>
    '   [key=string<0x00>]
    '   [...]
    '   <0x00>
    ' lpFileName    ' Pointer to initialization filename
    ' Returns
    ' If the function succeeds, the return value is nonzero.
    ' If the function fails, the return value is zero.

    Public Declare Function WritePrivateProfileSection Lib "kernel32" Alias "WritePrivateProfileSectionA" ( _
      ByVal lpAppName As String, _
      ByVal lpKeyName As String, _
      ByVal lpFileName As String) As Boolean

#End Region

#Region "Löschen eines Eintrages aus einer Ini-Datei"

    'löscht einen Eintrag einer .ini Datei
    Public Function DelPrivSection(ByVal File As String, ByVal Section As String) As Integer
        ' A nonzero result means the call succeeded.
        DelPrivSection = DeletePrivateProfileSection(Section, 0&, 0&, File)
    End Function

#End Region

#Region "Auslesen einer Section einer Ini-Datei"
    Public Function GetPrivSection(ByVal file As String, ByVal Section As String) As Integer

        Dim mystring As String
        mystring = New String(vbNullChar, 30000)

        GetPrivSection = GetPrivateProfileSection(Section, mystring, Len(mystring), file)
    End Function
#End Region

    ''' <summary>
    ''' Returns True only if the key exists with a non-empty value. The default is "" and the result
    ''' is the number of characters copied, so an empty value and a missing key both return False.
    ''' </summary>
    Public Function LookPrivIni(ByVal file As String, ByVal Section As String, ByVal key As String) As Boolean
        '''''''rückgabe von true wenn lesen erfolgreich war
        Dim RetVal As String
        Dim retlen As Integer
        Dim vorgabe As String
        RetVal = New String(vbNullChar, 255)
        vorgabe = ""
        retlen = GetPrivateProfileString(Section, key, vorgabe, RetVal, Len(RetVal), file)
        If retlen > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' A key with an empty value also returns cDef, because the API then reports 0 characters.
    ''' Values longer than 254 characters come back truncated.
    ''' </summary>
    Public Function GetPrivINI(ByVal file As String, ByVal Section As String, ByVal key As String, ByVal cDef As String) As String
        'FileName: muss sein Filename UND Path (z.B."C:\test.ini")
        'Section: Abschnittname
        'key: Kopfname
        'Default: default/vorgabe Wert falls kein Wert im File
        '''''''rückgabe: -Wert falls Eintrag im File
        '''''''          -vorgabe wert falls kein Eintrag im File
        Dim RetVal As String
        Dim retlen As Long
        RetVal = Space(255)
        retlen = GetPrivateProfileString(Section, key, cDef, RetVal, 255, file)
        If retlen = 0 Then
            Return cDef
        Else
            ' The API writes a null after the value into the space-filled buffer. Everything from
            ' that null onward is cut off.
            Return Left(RetVal, InStr(RetVal, vbNullChar) - 1)
        End If
    End Function

    ''' <summary>
    ''' def must convert with CInt, or an InvalidCastException is thrown. An existing key whose
    ''' value does not start with digits yields 0, not def.
    ''' </summary>
    Public Function GetPrivIntINI(ByVal file As String, ByVal Section As String, ByVal key As String, ByVal def As String) As Long
        'FileName: muss sein Filename UND Path (z.B."C:\test.ini")
        'Section: Abschnittname
        'key: Kopfname
        'Default: default/vorgabe Wert falls kein Wert im File (aber als Häkchen &H1)
        '''''''rückgabe: -Wert falls eintrag in file
        '''''''          -vorgabe wert falls kein Eintrag im File

        GetPrivIntINI = (GetPrivateProfileInt(Section, key, CInt(def), file))
    End Function

    Public Function WritePrivStr(ByVal file As String, ByVal Section As String, ByVal key As String, ByVal setVal As String) As Boolean
        '''''''rückgabe von true wenn wert geschrieben wurde
        Dim RetVal As String                    ' das ret wert muss ein String als Parameter sein
        ' The marshalled string ends at the first null, so the appended one does not reach the
        ' file.
        RetVal = setVal & vbNullChar
        WritePrivStr = WritePrivateProfileString(Section, key, RetVal, file)
    End Function

    ''' <summary>
    ''' key carries the whole section as "key=value" entries, each ended by a null, with an extra
    ''' null at the end. All existing keys in the section are replaced.
    ''' </summary>
    Public Function WritePrivSection(ByVal file As String, ByVal Section As String, ByVal key As String) As Boolean
        '''''''rückgabe von true wenn wert geschrieben wurde
        WritePrivSection = WritePrivateProfileSection(Section, key, file)
    End Function

    ''' <summary>
    ''' Builds "&lt;program folder&gt;\&lt;FileName&gt;.ini", with FileName passed without
    ''' extension. For example, folder "C:\Tool" and "Global" give "C:\Tool\Global.ini".
    ''' </summary>
    Private Function PrivINIPath(ByVal FileName As String) As String
        Dim MyI As String
        MyI = My.Application.Info.DirectoryPath
        If MyI <> "" And Right(MyI, 1) <> "\" Then
            MyI = MyI & "\"
        End If
        MyI = MyI & FileName & ".ini"
        PrivINIPath = MyI
    End Function

    Public Function SetPrivINI(ByVal FileName As String, ByVal Section As String, ByVal key As String, ByVal setVal As String) As Boolean
        SetPrivINI = SetPrivPro(PrivINIPath(FileName), Section, key, setVal)
    End Function

    Public Function SetPrivSectionINI(ByVal FileName As String, ByVal Section As String, ByVal setArray As Object) As Boolean
        SetPrivSectionINI = SetPrivSectionPro(PrivINIPath(FileName), Section, setArray)
    End Function

    Public Function GetPrivPro(ByVal FilePath As String, ByVal Section As String, ByVal key As String, ByVal cDef As String) As String
        ' Any exception in this function returns the default instead.
        On Error GoTo L0                ' Fehler wenn man keinen Wert bekommt

        Dim RetVal As String
        RetVal = New String(vbNullChar, 255)

        If GetPrivateProfileString(Section, key, cDef + vbNullChar, RetVal, Len(RetVal), FilePath) > 0 Then
            Return Left(RetVal, InStr(RetVal, vbNullChar) - 1)
        End If
L0:
        Return cDef 'default
    End Function

    Public Function GetPrivIntPro(ByVal FilePath As String, ByVal Section As String, ByVal key As String, ByVal def As Long) As Long
        'FileName: muss sein Filename UND Path (z.B."C:\test.ini")
        'Section: Abschnittname
        'key: Kopfname
        '''''''rückgabe: -Wert falls eintrag in file

        Dim RetVal As String
        RetVal = New String(vbNullChar, 255)

        Dim cDef As String
        cDef = CStr(def) + vbNullChar

        GetPrivateProfileString(Section, key, cDef, RetVal, Len(RetVal), FilePath)

        GetPrivIntPro = CInt(RetVal)
    End Function


    ''' <summary>
    ''' There are three cases. A non-empty value is written. An empty value with a key removes that
    ''' key. An empty key as well removes the whole section.
    ''' </summary>
    Public Function SetPrivPro(ByVal FilePath As String, ByVal Section As String, ByVal key As String, ByVal setVal As String) As Boolean
        Dim RetVal As String
        If Len(setVal) > 0 Then
            RetVal = setVal + vbNullChar
            SetPrivPro = WritePrivateProfileString(Section, key, RetVal, FilePath)
        ElseIf Len(key) > 0 Then
            RetVal = Nothing
            SetPrivPro = WritePrivateProfileString(Section, key, RetVal, FilePath)
        Else
            RetVal = Nothing
            SetPrivPro = WritePrivateProfileString(Section, RetVal, RetVal, FilePath)
        End If
    End Function

    ''' <summary>
    ''' setArray holds "key=value" strings. Element 0 is skipped when empty; every entry is followed
    ''' by a null, and one more null ends the list. An array whose upper bound is 0 removes the
    ''' section instead of writing its single entry.
    ''' </summary>
    Public Function SetPrivSectionPro(ByVal FilePath As String, ByVal Section As String, ByVal setArray As Object) As Boolean
        Dim i As Integer, RetVal As String
        If UBound(setArray) > 0 Then
            If Len(setArray(0)) > 0 Then RetVal = setArray(0) & Microsoft.VisualBasic.Chr(0)
            For i = 1 To UBound(setArray)
                RetVal = RetVal & setArray(i) & Microsoft.VisualBasic.Chr(0)
            Next
            RetVal = RetVal + vbNullChar
            SetPrivSectionPro = WritePrivateProfileSection(Section, CStr(RetVal), FilePath)
        Else
            RetVal = Nothing
            SetPrivSectionPro = WritePrivateProfileString(Section, CStr(RetVal), RetVal, FilePath)
        End If
    End Function

End Module
