''' <summary>
''' The serial line to the module. btnRun_Click creates Rs232, and every exchange goes through
''' SendStr.
''' </summary>
Module Module1

    Public Rs232 As System.IO.Ports.SerialPort

    ''' <summary>
    ''' Sends text on Rs232 and returns the module's whole reply, or "" when nothing arrives within
    ''' timeout milliseconds. The line is polled every interval milliseconds, and the reply ends once
    ''' ten polls in a row bring nothing new, so a reply sent in several pieces (AT+LIST's "OK" CR LF,
    ''' then its list) comes back whole.
    ''' </summary>
    Public Function SendStr(ByVal text As String, ByVal timeout As Integer, ByVal interval As Integer) As String
        Rs232.DiscardInBuffer()
        Rs232.Write(text)

        Dim reply As String = ""
        Dim waited As Integer = 0
        Do While Rs232.BytesToRead = 0
            If waited >= timeout Then Return ""
            System.Threading.Thread.Sleep(interval)
            waited += interval
        Loop

        Dim quiet As Integer = 0
        Do While quiet < 10
            If Rs232.BytesToRead > 0 Then
                reply &= Rs232.ReadExisting()
                quiet = 0
            Else
                quiet += 1
            End If
            System.Threading.Thread.Sleep(interval)
        Loop
        Return reply
    End Function

End Module
