''' <summary>
''' Holds module-wide serial input and output buffers and configures MDIParent1.SerialPort1 from
''' global settings before opening it. InitSeriellPort closes an open port, applies the port name,
''' speed, data bits, parity, stop bits, handshake and line states, and then opens the port again.
''' It returns True only when this call opened the port.
''' </summary>
Module ModuleSerielleSchnittstelle

    Public SSInputStr As String
    Public SSInputWerte As Single
    Public SSInputByte(1023) As Byte
    Public SSOutputStr As String
    Public SSDatenVorhanden As Boolean
    Public Function InitSeriellPort() As Boolean

        Dim ret As Boolean

        ' The result starts as False, because ret keeps its default value, and becomes True only
        ' after a successful Open.
        InitSeriellPort = ret
        ' When DiscriptorTastatur is set, the port is left untouched and the function returns
        ' False.
        If DiscriptorTastatur Then

        Else

            ' An open port is closed first so the new settings apply to a fresh open; this also
            ' means the IsOpen check below always leads to an Open attempt.
            If MDIParent1.SerialPort1.IsOpen = True Then
                MDIParent1.SerialPort1.Close()
            End If
            ' COMPort holds only the number, so 3 gives the port name COM3.
            MDIParent1.SerialPort1.PortName = "COM" & COMPort
            MDIParent1.SerialPort1.BaudRate = CType(BaudRate, Integer)
            MDIParent1.SerialPort1.DataBits = CType(DatenBit, Integer)

            ' Parity is matched by its text, and any other value leaves the port's previous parity
            ' unchanged.
            Select Case Parity
                Case "None"
                    MDIParent1.SerialPort1.Parity = System.IO.Ports.Parity.None
                Case "Odd"
                    MDIParent1.SerialPort1.Parity = System.IO.Ports.Parity.Odd
                Case "Even"
                    MDIParent1.SerialPort1.Parity = System.IO.Ports.Parity.Even
                Case "Mark"
                    MDIParent1.SerialPort1.Parity = System.IO.Ports.Parity.Mark
                Case "Space"
                    MDIParent1.SerialPort1.Parity = System.IO.Ports.Parity.Space
            End Select

            Select Case StopBit
                Case "0"
                    ' The port does not accept no stop bits; the previous setting then stays.
                    Try
                        MDIParent1.SerialPort1.StopBits = System.IO.Ports.StopBits.None
                    Catch ex As ArgumentOutOfRangeException
                    End Try
                Case "1"
                    MDIParent1.SerialPort1.StopBits = System.IO.Ports.StopBits.One
                Case "1.5"
                    MDIParent1.SerialPort1.StopBits = System.IO.Ports.StopBits.OnePointFive
                Case "2"
                    MDIParent1.SerialPort1.StopBits = System.IO.Ports.StopBits.Two
            End Select

            ' The handshake flags are checked in this order and the first true one wins; with none
            ' set, the handshake stays as before.
            If DiscriptorHDSnone Then
                MDIParent1.SerialPort1.Handshake = System.IO.Ports.Handshake.None
            ElseIf DiscriptorHDSRTS Then
                MDIParent1.SerialPort1.Handshake = System.IO.Ports.Handshake.RequestToSend
            ElseIf DiscriptorHDSXon Then
                MDIParent1.SerialPort1.Handshake = System.IO.Ports.Handshake.XOnXOff
            ElseIf DiscriptorHDSRTSXon Then
                MDIParent1.SerialPort1.Handshake = System.IO.Ports.Handshake.RequestToSendXOnXOff
            End If

            MDIParent1.SerialPort1.RtsEnable = DiscriptorRTS
            MDIParent1.SerialPort1.DtrEnable = DiscriptorDTR
            ' Reads and writes wait at most 500 milliseconds before timing out.
            MDIParent1.SerialPort1.ReadTimeout = 500
            MDIParent1.SerialPort1.WriteTimeout = 500

            If Not (MDIParent1.SerialPort1.IsOpen = True) Then

                ' These German texts remain whenever the lngDLL lookup of texts 3100 and 3101
                ' throws.
                Dim ErrorText As String = "Die angegebene Schnittstelle ist nicht bekannt."
                Dim ErrorVarText As String = "Wählen Sie eine gültige COM Nummer"

                Try
                    With lngDLL
                        ErrorText = .loadtext(3100)
                        ErrorVarText = .loadtext(3101)
                    End With
                Catch ex As Exception
                End Try

                Try
                    MDIParent1.SerialPort1.Open()
                    InitSeriellPort = True
                Catch ex As Exception
                    ' On any open failure the user sees the port name with both texts, and the
                    ' function returns False.
                    MsgBox("COM" & COMPort & ": " & ErrorText & vbCrLf & ErrorVarText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                End Try
            End If
        End If
    End Function

End Module
