''' <summary>
''' Stand-in for the gateway module (a device these machines do not have). It holds the module's
''' values in memory, starting from factory values of its own, and answers the setup tool's AT
''' commands on its end of a serial line, each reply ending CR LF:
''' AT -> OK; AT+LIST -> OK, then the 21 comma fields; AT+SET and a 15-field line -> stores it, OK
''' (ERROR for another count); AT+RST -> factory values, OK; anything else -> ERROR.
''' Usage: ModuleStub.exe PORT
''' </summary>
Module Program

    ' 0 SSID, 1 password, 2 DHCP 1/0, 3-5 DHCP-given IP, gateway, mask, 6-8 static IP, gateway,
    ' mask, 9 web port, 10 unused, 11 R/A, 12 speed code 1-8, 13 data bits, 14 parity n/e/o,
    ' 15-16 unused, 17-20 Modbus TCP ports 1-4.
    Private Function Factory() As String()
        Return {"GTW-AP", "12345678", "1", "192.168.1.120", "192.168.1.1", "255.255.255.0",
                "192.168.1.100", "192.168.1.1", "255.255.255.0", "80", "0", "R", "4", "8", "n",
                "0", "0", "502", "503", "504", "505"}
    End Function

    ' Where each of AT+SET's 15 fields is kept; the addresses (3-5) go to the static set only
    ' when DHCP is 0.
    Private ReadOnly SetFields As Integer() = {0, 1, 2, 6, 7, 8, 9, 11, 12, 13, 14, 17, 18, 19, 20}

    Sub Main(ByVal args As String())
        Dim values As String() = Factory()
        Dim port As New System.IO.Ports.SerialPort(args(0), 9600) With {.NewLine = vbCrLf}
        port.Open()
        Do
            Dim reply As String = "ERROR"
            Select Case port.ReadLine()
                Case "AT"
                    reply = "OK"
                Case "AT+LIST"
                    reply = "OK" & vbCrLf & String.Join(",", values)
                Case "AT+RST"
                    values = Factory()
                    reply = "OK"
                Case "AT+SET"
                    Dim fields As String() = port.ReadLine().Split(","c)
                    If fields.Length = SetFields.Length Then
                        For i As Integer = 0 To fields.Length - 1
                            If i < 3 OrElse i > 5 OrElse fields(2) = "0" Then values(SetFields(i)) = fields(i)
                        Next
                        reply = "OK"
                    End If
            End Select
            port.Write(reply & vbCrLf)
        Loop
    End Sub

End Module
