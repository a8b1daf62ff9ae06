Module SGLW32
    Public Const SGL_SUCCESS As UInteger = 0 'Funktion erfolgreich ausgeführt
    ' XXX Fehlerwerte der SGL-Funktionen
    Public Const SGL_DGL_NOT_FOUND As UInteger = 1 'Die sglsys32.dgl wurde nicht gefunden
    Public Const SGL_LPT_BUSY As UInteger = 2 'Recoursen vom LPT-Port werden von einem anderen Prozess benutzt
    Public Const SGL_LPT_OPEN_ERROR As UInteger = 3 'LPT-Port konnte nicht geöffnet werden
    Public Const SGL_NO_LPT_PORT_FOUND As UInteger = 4 'kein LPT-Port gefunden 
    Public Const SGL_AUTHENTICATION_REQUIRED As UInteger = 5 'Programm ist noch nicht authentifiziert 
    Public Const SGL_AUTHENTICATION_FAILED As UInteger = 6 'Authentifizierung ist fehlgeschlagen 
    Public Const SGL_FUNCTION_NOT_SUPPORTED As UInteger = 7 'Funktion wird nicht unterstützt 
    Public Const SGL_PARAMETER_INVALID As UInteger = 8 'ungültiger Parameter 
    Public Const SGL_SIGNATURE_INVALID As UInteger = 9 'Signatur ungültig oder Dongle hat falschen Datenhalt 
    Public Const SGL_USB_BUSY As UInteger = 10
    Public Const SGL_PID_INVALID As UInteger = 99

    ' XXX Universelle Defines:
    Public Const SGL_SIGNATURE_GENERATE As UInteger = 0 'Mit der SglCalculateSignature-Funktion wird eine Signatur (Datenhash) generiert
    Public Const SGL_SIGNATURE_VERIFY As UInteger = 1 'Mit der SglCalculateSignature-Funktion wird eine Signatur (Datenhash) verifiziert
    ' XXX Defines für SglCalculateSignature:
    Public Const SGL_SIGN_DATA_INITVECTOR_1 As UInteger = &HC4F8424EUI 'Initialisierungsvektor 1
    Public Const SGL_SIGN_DATA_INITVECTOR_2 As UInteger = &HAB99A60CUI 'Initialisierungsvektor 2
    Public Const SGL_SIGN_DATA_FILLUPDATA As UInteger = &HF6A67A11UI 'Initialisierungsvektor

    ' XXX Defines für SglReadConfig:
    Public Const SGL_READ_CONFIG_LOCK_INFO As UInteger = 0 'Lock Info (allgemeine Infos zu einem Dongle)
    Public Const SGL_CONFIG_LOCK_SERIES_2 As UInteger = 1 'Dongle der Familie 2
    Public Const SGL_CONFIG_LOCK_SERIES_3 As UInteger = 2 'Dongle der Familie 3
    Public Const SGL_CONFIG_LOCK_SERIES_4 As UInteger = 3 'Dongle der Familie 4
    ' XXX Defines für SglWriteConfig:
    Public Const SGL_CONFIG_INTERFACE_USB As UInteger = 0 'USB-Schnittstelle
    Public Const SGL_CONFIG_INTERFACE_LPT As UInteger = 1 'LPT-Schnittstelle

    Declare Function SglSearchLock Lib "SglW32.dll" (ByVal ProductId As UInteger) As UInteger
    Declare Function SglReadSerialNumber Lib "SglW32.dll" (ByVal ProductId As UInteger, ByRef SerialNumber As UInteger) As UInteger
    Declare Function SglReadProductId Lib "SglW32.dll" (ByRef ProductId As UInteger) As UInteger
    Declare Function SglWriteProductId Lib "SglW32.dll" (ByVal OldProductId As UInteger, ByVal NewProductId As UInteger) As UInteger
    Declare Function SglReadConfig Lib "SglW32.dll" (ByVal ProductId As UInteger, ByVal Category As UInteger, ByRef Data As UInteger) As UInteger

    Private Declare Function SglAuthentA Lib "SglW32.dll" (ByVal AuthentCode() As UInteger, ByVal AppRandNum() As UInteger, ByVal LibRandNum() As UInteger) As UInteger
    Private Declare Function SglAuthentB Lib "SglW32.dll" (ByVal LibRandNum() As UInteger) As UInteger

    ''' <summary>
    ''' AuthentCode needs at least 12 entries: 0 to 7 go to SglAuthentA and 8 to 11 form the TEA
    ''' key. Returns 0 on success and 6 on any failed step.
    ''' </summary>
    Public Function SglAuthent(ByRef AuthentCode As UInteger()) As Object
        Dim AppRandNum(1) As UInteger
        Dim LibRandNum(1) As UInteger
        Dim EncRandNum(1) As UInteger
        Dim TempCode(7) As UInteger
        Dim TeaKey(3) As UInteger
        Dim Z As UInteger
        Dim Status As UInteger

        For Z = 0 To 7
            TempCode(Z) = AuthentCode(Z)

            ' Until the library call returns, entries 0 to 7 of the caller's array hold filler
            ' values. The loop after the call puts the originals back.
            AuthentCode(Z) = CUInt(2147483647 - (1 * Rnd()))
        Next

        Randomize()

        Dim RandBytes(7) As Byte
        ' The 8-byte challenge comes from the cryptographic generator, not from Rnd.
        Using Rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            Rng.GetBytes(RandBytes)
        End Using
        AppRandNum(0) = BitConverter.ToUInt32(RandBytes, 0)
        AppRandNum(1) = BitConverter.ToUInt32(RandBytes, 4)

        LibRandNum(0) = AppRandNum(0)
        LibRandNum(1) = AppRandNum(1)

        ' Any nonzero status is a failure. The checks below rely on LibRandNum holding the
        ' library's answer after this call, and EncRandNum holding its own challenge.
        Status = SglAuthentA(TempCode, LibRandNum, EncRandNum)

        For Z = 0 To 7
            AuthentCode(Z) = TempCode(Z)
        Next

        If Status Then
            Return 6UI 'SGL_AUTHENTICATION_FAILED
        End If

        For Z = 0 To 3
            TeaKey(Z) = AuthentCode(8 + Z)
        Next

        SglTeaEncipher(AppRandNum, AppRandNum, TeaKey)

        ' This passes only when the library answered with the TEA encryption of our challenge
        ' under key entries 8 to 11.
        If AppRandNum(0) <> LibRandNum(0) Or AppRandNum(1) <> LibRandNum(1) Then
            Return 6UI 'SGL_AUTHENTICATION_FAILED
        End If

        ' Encrypting the library's challenge with the same key shows we hold that key, and
        ' SglAuthentB checks the result.
        SglTeaEncipher(EncRandNum, EncRandNum, TeaKey)

        Status = SglAuthentB(EncRandNum)

        If Status Then
            Return 6UI 'SGL_AUTHENTICATION_FAILED
        End If

        Return 0UI 'SGL_SUCCESS
    End Function

    ''' <summary>
    ''' InData and OutData may be the same array, because both words are read into locals before
    ''' anything is written.
    ''' </summary>
    Private Sub SglTeaEncipher(ByRef InData() As UInteger, ByRef OutData() As UInteger, ByRef TeaKey() As UInteger)
        ' Long holds the 32-bit values so sums and shifts cannot overflow. Each result is masked
        ' back to 32 bits to act like unsigned wraparound.
        Dim V0 As Long, V1 As Long, K0 As Long, K1 As Long, K2 As Long, K3 As Long, SUM As Long
        Dim Z As UInteger, Dl As Long

        V0 = InData(0) And &HFFFFFFFFL
        V1 = InData(1) And &HFFFFFFFFL 'in data  
        K0 = TeaKey(0) And &HFFFFFFFFL
        K1 = TeaKey(1) And &HFFFFFFFFL
        K2 = TeaKey(2) And &HFFFFFFFFL
        K3 = TeaKey(3) And &HFFFFFFFFL 'key  
        SUM = 0
        Dl = &H9E3779B9L  'delta  
        ' This runs 32 rounds. After the last one SUM is 32 × &H9E3779B9 mod 2^32 = &HC6EF3720.
        Z = 32
        While Z > 0
            Z -= 1
            SUM = (SUM + Dl) And &HFFFFFFFFL
            ' In VB, + binds tighter than Xor, so this is ((V1<<4)+K0) Xor (V1+SUM) Xor
            ' ((V1>>5)+K1). V1<<4 stays below 2^36, well within Long.
            V0 = (V0 + ((V1 << 4) + K0 Xor V1 + SUM Xor (V1 >> 5) + K1)) And &HFFFFFFFFL
            V1 = (V1 + ((V0 << 4) + K2 Xor V0 + SUM Xor (V0 >> 5) + K3)) And &HFFFFFFFFL
        End While

        OutData(0) = V0 And &HFFFFFFFFL
        OutData(1) = V1 And &HFFFFFFFFL
    End Sub
End Module
