Imports GTW_MTCP_Modbus

''' <summary>
''' The serial tasks, through the real form on the module stand-in's line (stubs/line names it in
''' GTW_MODULE_PORT).
''' </summary>
Public Class ModuleTests

    Private ReadOnly Port As String = Environment.GetEnvironmentVariable("GTW_MODULE_PORT")

    ''' <summary>Shows Main and opens the given port with the form's own button.</summary>
    Private Function OpenOn(name As String) As Main
        Dim form = ShowMain()
        form.cboCom.Text = name
        form.cboSpeed.SelectedItem = "9600"
        form.cboData.SelectedItem = "8"
        form.cboParity.SelectedItem = "None"
        form.cboStop.SelectedItem = "1"
        ' An empty list means the open raised no message box, whereas an unlisted port would raise
        ' one.
        Assert.Empty(Answer(Sub() form.btnRun.PerformClick()))
        Return form
    End Function

    Private Sub Done(form As Main)
        ' The port is closed with the form's own button before disposing, so Module1.Rs232 is
        ' released before the next test opens the same line.
        form.btnStop.PerformClick()
        form.Dispose()
    End Sub

    ''' <summary>Puts the stand-in back to its factory values, then reads them into the form.</summary>
    Private Function ReadFactory() As Main
        Dim form = OpenOn(Port)
        Assert.Equal("OK" & vbCrLf, Module1.SendStr("AT+RST" & vbCrLf, 1000, 10))
        ' The read must finish with its single success message, leaving the form filled with the
        ' factory values.
        Assert.Equal({"讀取完畢 !!"}, Answer(Sub() form.btnRead.PerformClick()))
        Return form
    End Function

    <Fact>
    Public Sub OpenWarnsForAnUnlistedPortAndOpensAListedOne()
        Dim form = ShowMain()
        Try
            form.cboCom.Text = "/dev/ttyNONE"
            ' A name that is not in the port list draws a not-found message, and the form stays in
            ' its closed state.
            Assert.Equal({"沒有發現 /dev/ttyNONE 通訊埠 !!"}, Answer(Sub() form.btnRun.PerformClick()))
            Assert.True(form.btnRun.Enabled)
            Assert.False(form.boxNet.Enabled)
        Finally
            form.Dispose()
        End Try

        form = OpenOn(Port)
        Try
            ' Module1.Rs232 is the port the form created, so its name and baud rate confirm that
            ' the form passed the chosen settings on.
            Assert.True(Module1.Rs232.IsOpen)
            Assert.Equal(Port, Module1.Rs232.PortName)
            Assert.Equal(9600, Module1.Rs232.BaudRate)
            Assert.False(form.boxCOM.Enabled)
            Assert.True(form.boxNet.Enabled AndAlso form.btnRead.Enabled AndAlso form.btnReset.Enabled)
            Assert.False(form.btnRun.Enabled)
        Finally
            Done(form)
        End Try
    End Sub

    <Fact>
    Public Sub CloseReturnsTheButtonsToTheClosedState()
        Dim form = OpenOn(Port)
        Try
            form.btnStop.PerformClick()
            Assert.False(Module1.Rs232.IsOpen)
            Assert.True(form.boxCOM.Enabled AndAlso form.btnRun.Enabled)
            Assert.False(form.boxNet.Enabled OrElse form.btnRead.Enabled OrElse form.btnReset.Enabled OrElse form.btnStop.Enabled)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ReadFillsTheFieldsFromTheModule()
        Dim form = ReadFactory()
        Try
            ' In the factory values DHCP is 1, so the address boxes show the DHCP-given set rather
            ' than the static one. Speed code 4 is expected to show as 9600 and parity n as None.
            Assert.Equal({"GTW-AP", "12345678", "192.168.1.120", "192.168.1.1", "255.255.255.0", "80"},
                         {form.txtWifi_ssid.Text, form.txtWifi_PW.Text, form.txtIP.Text, form.txtGateway.Text, form.txtMask.Text, form.txtHttp_Port.Text})
            Assert.True(form.chkDHCP.Checked AndAlso form.rdoRTU.Checked)
            Assert.Equal({"9600", "8", "None"}, {form.cboModbus_Speed.Text, form.cboModbus_Data.Text, form.cboModbus_Parity.Text})
            Assert.Equal({"502", "503", "504", "505"}, {form.txtTCP1.Text, form.txtTCP2.Text, form.txtTCP3.Text, form.txtTCP4.Text})
        Finally
            Done(form)
        End Try
    End Sub

    <Fact>
    Public Sub ReadWithNoModuleAnsweringTimesOut()
        ' A second line with nobody on its other end; clicking the port list finds it.
        Dim silent = Process.Start("socat", "pty,raw,echo=0,link=/dev/ttyUSB91 pty,raw,echo=0")
        ' The form starts as Nothing so that Finally only closes a form that was actually made.
        Dim form As Main = Nothing
        Try
            ' Waits up to 100 times 50 ms, five seconds, for socat to create the link before the
            ' ports are listed.
            For wait = 1 To 100
                If IO.File.Exists("/dev/ttyUSB91") Then Exit For
                Threading.Thread.Sleep(50)
            Next
            form = ShowMain()
            ' A click on the port list is expected to scan the ports again, since the link
            ' appeared after the form was shown.
            Raise(form.cboCom, "OnClick", EventArgs.Empty)
            Assert.Contains("/dev/ttyUSB91", form.cboCom.Items.Cast(Of String)())
            form.Dispose()
            form = OpenOn("/dev/ttyUSB91")
            ' Nothing answers on this line, so the read must end in the timeout message and leave
            ' the fields empty.
            Assert.Equal({"通訊愈時，請確認模組在設定模式下(SET按壓1秒) !!"}, Answer(Sub() form.btnRead.PerformClick()))
            Assert.Equal("", form.txtWifi_ssid.Text)
        Finally
            If form IsNot Nothing Then Done(form)
            silent.Kill()
            ' The link is deleted as well as the socat process being killed, so a later run starts
            ' without it.
            IO.File.Delete("/dev/ttyUSB91")
        End Try
    End Sub

    <Fact>
    Public Sub WriteSendsTheEditsAndABlankAddressSendsNothing()
        Dim form = ReadFactory()
        Try
            ' With DHCP off the static IP is required. A blank IP must stop the write with one
            ' message, and the reread still shows GTW-AP, so nothing was stored.
            form.chkDHCP.Checked = False
            form.txtWifi_ssid.Text = "Plant-2"
            form.txtIP.Text = ""
            Assert.Equal({"【IP 位址】不可以空白 !!"}, Answer(Sub() form.btnSET.PerformClick()))
            Assert.Equal({"讀取完畢 !!"}, Answer(Sub() form.btnRead.PerformClick()))
            Assert.Equal("GTW-AP", form.txtWifi_ssid.Text)

            form.chkDHCP.Checked = False
            form.txtWifi_ssid.Text = "Plant-2"
            form.txtIP.Text = "10.1.2.3"
            ' The edits cover each kind of field: the SSID text, a static address, the mode radio,
            ' the speed and parity combos and a port box.
            form.rdoASCII.Checked = True
            form.cboModbus_Speed.Text = "115200"
            form.cboModbus_Parity.Text = "Even"
            form.txtTCP4.Text = "1502"
            Assert.Equal({"參數設定完成，模組請重新開機 !!"}, Answer(Sub() form.btnSET.PerformClick()))
            Assert.Equal({"讀取完畢 !!"}, Answer(Sub() form.btnRead.PerformClick()))
            Assert.Equal({"Plant-2", "10.1.2.3", "115200", "Even", "1502"},
                         {form.txtWifi_ssid.Text, form.txtIP.Text, form.cboModbus_Speed.Text, form.cboModbus_Parity.Text, form.txtTCP4.Text})
            Assert.False(form.chkDHCP.Checked)
            Assert.True(form.rdoASCII.Checked)
        Finally
            Done(form)
        End Try
    End Sub

    <Fact>
    Public Sub ResetAsksFirstAndYesBringsTheFactoryValuesBack()
        Dim form = ReadFactory()
        Try
            form.txtWifi_ssid.Text = "Plant-3"
            ' Only one message is checked here. Storing Plant-3 makes the effect of a later reset
            ' visible.
            Assert.Single(Answer(Sub() form.btnSET.PerformClick()))
            ' Answering No to the confirmation must leave the module untouched, so Plant-3 reads
            ' back.
            Assert.Equal({"模組將恢復出廠預設值 !!"}, Answer(Sub() form.btnReset.PerformClick(), DialogResult.No))
            Answer(Sub() form.btnRead.PerformClick())
            Assert.Equal("Plant-3", form.txtWifi_ssid.Text)

            ' Yes brings a second, completion message, and the reread shows the factory SSID
            ' again.
            Assert.Equal({"模組將恢復出廠預設值 !!", "完成，模組請重新開機 !!"}, Answer(Sub() form.btnReset.PerformClick(), DialogResult.Yes))
            Answer(Sub() form.btnRead.PerformClick())
            Assert.Equal("GTW-AP", form.txtWifi_ssid.Text)
        Finally
            Done(form)
        End Try
    End Sub

    <Fact>
    Public Sub DhcpShowsTheGivenAddressesReadOnlyAndTheStaticOnesForEditing()
        Dim form = ReadFactory()
        Try
            Assert.True(form.txtIP.ReadOnly AndAlso form.txtGateway.ReadOnly AndAlso form.txtMask.ReadOnly)
            Assert.Equal("192.168.1.120", form.txtIP.Text)
            form.chkDHCP.Checked = False
            Assert.Equal("192.168.1.100", form.txtIP.Text)
            Assert.False(form.txtIP.ReadOnly OrElse form.txtGateway.ReadOnly OrElse form.txtMask.ReadOnly)
            form.chkDHCP.Checked = True
            Assert.Equal("192.168.1.120", form.txtIP.Text)
        Finally
            Done(form)
        End Try
    End Sub

End Class
