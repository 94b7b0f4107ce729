Imports GTW_MTCP_Modbus

''' <summary>The window's own tasks: start, About, exit, and the input checks.</summary>
Public Class FormTests

    ''' <summary>
    ''' Stores the settings before the form exists, because Main is expected to read them when it is
    ''' shown. The checks compare the location and the four serial boxes with these saved values.
    ''' </summary>
    <Fact>
    Public Sub StartShowsSavedSettingsWithModuleBoxDisabled()
        GTW_MTCP_Modbus.My.Settings.FormX = 40
        GTW_MTCP_Modbus.My.Settings.FormY = 30
        GTW_MTCP_Modbus.My.Settings.rsSpeed = "19200"
        GTW_MTCP_Modbus.My.Settings.rsDataBit = "7"
        GTW_MTCP_Modbus.My.Settings.rsParity = "Even"
        GTW_MTCP_Modbus.My.Settings.rsStopBit = "2"
        Dim form = ShowMain()
        Try
            Assert.Equal(New Drawing.Point(40, 30), form.Location)
            ' The port list is expected to match the system's port names in sorted order, so the
            ' same array is sorted here before the comparison.
            Dim ports = IO.Ports.SerialPort.GetPortNames()
            Array.Sort(ports)
            Assert.Equal(ports, form.cboCom.Items.Cast(Of String)().ToArray())
            Assert.Equal({"19200", "7", "Even", "2"}, {form.cboSpeed.Text, form.cboData.Text, form.cboParity.Text, form.cboStop.Text})
            ' With no port open, the module group and the read and reset buttons stay disabled,
            ' and only the open button can be used.
            Assert.False(form.boxNet.Enabled)
            Assert.False(form.btnRead.Enabled)
            Assert.False(form.btnReset.Enabled)
            Assert.True(form.btnRun.Enabled)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AboutOpensAndCloses()
        Dim form = ShowMain()
        Try
            ' Answer closes the About dialog with its own button and returns its title, so a
            ' single entry shows that the dialog opened. The empty OpenForms check then shows that
            ' it closed.
            Dim shown = Answer(Sub() form.btnAbout.PerformClick())
            Assert.Equal({"關於 GTWMTCPModbus"}, shown)
            Assert.Empty(Application.OpenForms.OfType(Of About)())
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ExitSavesPositionAndSerialSettingsForTheNextStart()
        ' Reset clears any settings left by other tests, so the values seen after the restart can
        ' only come from what exit saved.
        GTW_MTCP_Modbus.My.Settings.Reset()
        Dim form = ShowMain()
        form.Location = New Drawing.Point(70, 60)
        form.cboSpeed.SelectedItem = "4800"
        form.cboData.SelectedItem = "8"
        form.cboParity.SelectedItem = "Odd"
        form.cboStop.SelectedItem = "1"
        ' One click on exit is expected both to save the settings and to dispose the window.
        form.btnExit.PerformClick()
        Assert.True(form.IsDisposed)

        ' Reload reads the stored settings again, so the second form shows that the values were
        ' written out and not merely held in memory.
        GTW_MTCP_Modbus.My.Settings.Reload()
        Dim again = ShowMain()
        Try
            Assert.Equal(New Drawing.Point(70, 60), again.Location)
            Assert.Equal({"4800", "8", "Odd", "1"}, {again.cboSpeed.Text, again.cboData.Text, again.cboParity.Text, again.cboStop.Text})
        Finally
            again.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AddressBoxesWarnOnLeavingWithABadFormat()
        Dim form = ShowMain()
        Try
            For Each box In {form.txtIP, form.txtMask, form.txtGateway}
                ' An address part of 300 is above the 0 to 255 range, so each box must warn
                ' exactly once. The value 30 has the same shape and must pass with no message.
                box.Text = "192.168.1.300"
                ' Raise calls the protected OnLostFocus, so the box's LostFocus handler runs as it
                ' would when the user leaves the box.
                Dim shown = Answer(Sub() Raise(box, "OnLostFocus", EventArgs.Empty))
                Assert.Single(shown)
                Assert.EndsWith("輸入格式不正確 !!", shown(0))
                box.Text = "192.168.1.30"
                Assert.Empty(Answer(Sub() Raise(box, "OnLostFocus", EventArgs.Empty)))
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PortBoxesWarnOutsideTheRangeAndTakeDigitsOnly()
        Dim form = ShowMain()
        Try
            For Each box In {form.txtHttp_Port, form.txtTCP1, form.txtTCP2, form.txtTCP3, form.txtTCP4}
                ' 0 lies below and 70000 above the accepted range of 1 to 65535. The bound 65535
                ' itself must pass with no message.
                For Each bad In {"0", "70000"}
                    box.Text = bad
                    Dim shown = Answer(Sub() Raise(box, "OnLostFocus", EventArgs.Empty))
                    Assert.Single(shown)
                    Assert.EndsWith("輸入範圍 1~65535 !!", shown(0))
                Next
                box.Text = "65535"
                Assert.Empty(Answer(Sub() Raise(box, "OnLostFocus", EventArgs.Empty)))

                ' A KeyPress handler refuses a character by setting Handled. A letter must be
                ' refused and a digit let through.
                Dim letter As New KeyPressEventArgs("a"c)
                Raise(box, "OnKeyPress", letter)
                Assert.True(letter.Handled)
                Dim digit As New KeyPressEventArgs("5"c)
                Raise(box, "OnKeyPress", digit)
                Assert.False(digit.Handled)
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ComboBoxesTakeNoTypedKeys()
        Dim form = ShowMain()
        Try
            For Each box In {form.cboCom, form.cboSpeed, form.cboData, form.cboParity, form.cboStop,
                             form.cboModbus_Speed, form.cboModbus_Data, form.cboModbus_Parity}
                ' The combo boxes are expected to swallow a typed key by setting KeyChar to zero
                ' rather than Handled, so the check reads KeyChar.
                Dim key As New KeyPressEventArgs("9"c)
                Raise(box, "OnKeyPress", key)
                Assert.Equal(ChrW(0), key.KeyChar)
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
