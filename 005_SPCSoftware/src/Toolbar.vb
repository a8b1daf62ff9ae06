''' <summary>
''' Reads and changes the Windows taskbar's auto-hide and always-on-top state through the shell's
''' SHAppBarMessage call, and keeps a copy of that state under a per-user registry key. AlwaysOnTop
''' reads the state with ABM_GETSTATE, writes a new one with ABM_SETSTATE only when the on-top bit
''' differs from the request, then reads again to report whether the change took. GetStatusToolbar
''' saves the read state to the registry and GetRegTollbar returns the saved value.
''' </summary>
Public Class Toolbar

    'Constants:
    Const ABS_AUTOHIDE As Integer = &H1
    Const ABS_ONTOP As Integer = &H2
    Const ABM_NEW As Integer = &H0
    Const ABM_REMOVE As Integer = &H1
    Const ABM_QUERYPOS As Integer = &H2
    Const ABM_SETPOS As Integer = &H3
    Const ABM_GETSTATE As Integer = &H4
    Const ABM_SETSTATE As Integer = &HA
    Const ABS_ALWAYSONTOP As Integer = &H2

    Const ABM_GETTASKBARPOS As Integer = &H5
    Const ABM_ACTIVATE As Integer = &H6
    Const ABM_GETAUTOHIDEBAR As Integer = &H7
    Const ABM_SETAUTOHIDEBAR As Integer = &H8
    Const ABM_WINDOWPOSCHANGED As Integer = &H9

    'Structs needed as parameters
    Private Structure APPBARDATA
        Public cbSize As Integer
        Public hwnd As IntPtr
        Public uCallbackMessage As Integer
        Public uEdge As Integer
        Public rc As RECT
        Public lParam As IntPtr
        ' message specific 
    End Structure

    Private Structure RECT
        Public rLeft As Integer
        Public rTop As Integer
        Public rRight As Integer
        Public rBottom As Integer
    End Structure

    'The API-function
    Private Declare Function apiSHAppBarMessage Lib "shell32" Alias "SHAppBarMessage" (ByVal dwMessage As Integer, ByRef pData As APPBARDATA) As Integer

    'Must be declared at module/form level so that they are not lost upon function call completion
    Dim APPBARDATACOPY As APPBARDATA

    Public Shared Function AlwaysOnTop(ByVal kOnTop As Boolean) As Integer
        ' Any error in the calls below is skipped and execution goes on with the next statement.
        On Error Resume Next
        Dim X As APPBARDATA
        Dim lngResult As Integer
        X = New APPBARDATA
        ' The shell reads cbSize to tell which layout of the structure it was given, so it is set
        ' before the first call.
        X.cbSize = System.Runtime.InteropServices.Marshal.SizeOf(GetType(APPBARDATA))
        lngResult = apiSHAppBarMessage(ABM_GETSTATE, X)
        If kOnTop Then
            ' A state of 0 or 1 means the on-top bit (2) is clear. The write uses ABS_ONTOP alone,
            ' so an auto-hide bit is dropped: state 1 becomes 2.
            If lngResult = 0 Or lngResult = 1 Then
                lngResult = ABS_ONTOP
                X.lParam = New IntPtr(lngResult)
                apiSHAppBarMessage(ABM_SETSTATE, X)
                lngResult = apiSHAppBarMessage(ABM_GETSTATE, X)
                ' If the bit is still clear after the write, the result is 0; otherwise it is 1. A
                ' state that was already 2 or 3 skips this branch and is returned as read.
                If lngResult = 0 Or lngResult = 1 Then
                    lngResult = 0
                    Return lngResult
                End If
                lngResult = 1
                Return lngResult
            End If
        Else
            ' A state of 2 or 3 means on top is set. Writing 1 (the auto-hide bit) clears it, so
            ' state 3 becomes 1.
            If lngResult = 2 Or lngResult = 3 Then
                lngResult = 1
                X.lParam = New IntPtr(lngResult)
                apiSHAppBarMessage(ABM_SETSTATE, X)
                SendKeys.Flush()
                Threading.Thread.Sleep(0)
                lngResult = apiSHAppBarMessage(ABM_GETSTATE, X)
                ' If the on-top bit is still set, the result is 0; otherwise it is 1. A state that
                ' was 0 or 1 is returned unchanged.
                If lngResult = 2 Or lngResult = 3 Then
                    lngResult = 0
                    Return lngResult
                Else
                    lngResult = 1
                End If
            End If
        End If
        Return lngResult
    End Function

    Public Shared Function GetStatusToolbar() As Integer
        Dim lngResult As Integer


        Dim key As Microsoft.Win32.RegistryKey

        ' CreateSubKey opens the key and creates it if it is absent, so SetValue has a target on
        ' the first run.
        key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\ObriNix\Collapse\Toolbar")

        Dim X As New APPBARDATA
        X.cbSize = System.Runtime.InteropServices.Marshal.SizeOf(GetType(APPBARDATA))
        lngResult = apiSHAppBarMessage(ABM_GETSTATE, X)
        key.SetValue("Status", lngResult.ToString)
        key.Close()

        Return lngResult
    End Function

    Public Shared Function GetRegTollbar() As Integer
        Dim key As Microsoft.Win32.RegistryKey

        key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\ObriNix\Collapse\Toolbar")
        ' GetValue yields Nothing when Status was never saved. The Object is converted to Integer
        ' on return, so "3" gives 3 and Nothing gives 0.
        Dim value As Object = key.GetValue("Status")
        key.Close()
        Return value

    End Function
End Class
