' Stand-in for the EOLO device, the USB fan controller, on the far end of a socat pty pair whose near
' end is linked as /dev/ttyUSB0. It answers the controller's protocol at 9600 8N1:
'   "?"     -> a line starting with "!"
'   "#"     -> two lines, the second the hardware version
'   digits  -> a fan power (no terminator, one every 800 ms); it prints the power it now drives.
' Usage: EoloDevice.exe PORT [HARDWARE_VERSION]
Module Program
    Sub Main(args As String())
        Dim hardware As String = If(args.Length > 1, args(1), "1.0")
        Using port As New SerialPort(args(0), 9600, Parity.None, 8, StopBits.One)
            port.NewLine = vbLf
            port.ReadTimeout = 200
            port.Open()
            Console.WriteLine("EOLO device stand-in on " & args(0) & ", hardware v " & hardware)
            Dim digits As String = ""
            Do
                Dim c As Char
                Try
                    c = ChrW(port.ReadChar())
                Catch ex As TimeoutException
                    ' A pause ends a fan power: the controller sends none without one.
                    If digits <> "" Then
                        Console.WriteLine("Fan power: " & CInt(digits) & " %")
                        digits = ""
                    End If
                    Continue Do
                End Try
                Select Case c
                    Case "?"c
                        port.WriteLine("!EOLO")
                    Case "#"c
                        port.WriteLine("EOLO")
                        port.WriteLine(hardware)
                    Case "0"c To "9"c
                        digits &= c
                End Select
            Loop
        End Using
    End Sub
End Module
