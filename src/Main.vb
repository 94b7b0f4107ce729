' Runs a Windows form that configures a serial-attached module through text AT commands: the user
' picks port settings and opens the shared Rs232 port, then reads, writes or factory-resets the
' module's SSID, password, addresses, web port and Modbus settings. Each command goes out through
' Module1.SendStr; a reply of exactly "OK" plus CRLF counts as success, and an empty reply is
' reported as a timeout. readData splits the AT+LIST reply into the form's controls, and btnSET
' joins the same controls into an AT+SET line in a fixed order. openStatus and closeStatus switch
' which controls are usable, so module commands are offered only after the port opens, and
' My.Settings keeps the window position and port settings between runs.
Imports System.IO.Ports
Imports System.Text.RegularExpressions

Public Class Main

    ''' <summary>
    ''' wifi_IP, wifi_Gateway and wifi_Mask keep reply fields 3 to 5 of the last AT+LIST, and the
    ''' net_ fields keep fields 6 to 8; dhcp() copies one of the two sets into the text boxes, so
    ''' toggling chkDHCP switches the shown addresses without asking the module again.
    ''' </summary>
    Public wifi_IP As String
    Public wifi_Gateway As String
    Public wifi_Mask As String
    Public net_IP As String
    Public net_Gateway As String
    Public net_Mask As String

    Public test_Key As String
    Public test_Msg As String


    ''' <summary>
    ''' Restores the window position, fills the port list, puts back the last port and line
    ''' settings, and starts in the closed state so no module command can be sent before a port is
    ''' opened.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 讀取上次視窗位置
        MyBase.SetBounds(My.Settings.FormX, My.Settings.FormY, Me.Width, Me.Height)

        ' 抓取所有com

        Dim s As String
        ' GetPortNames returns the ports present at this moment; cboCom_Click runs the same loop
        ' again so the list can pick up adapters plugged in later.
        For Each s In System.IO.Ports.SerialPort.GetPortNames()
            cboCom.Items.Add(s)
        Next

        ' 讀取上次使用ui設定
        cboCom.Sorted = True
        ' The saved port name is written as text even if it is no longer in the list; btnRun
        ' catches that case with FindStringExact before opening.
        cboCom.Text = My.Settings.ComPort

        cboSpeed.Text = My.Settings.rsSpeed
        cboData.Text = My.Settings.rsDataBit
        cboParity.Text = My.Settings.rsParity
        cboStop.Text = My.Settings.rsStopBit

        ' 關閉狀態
        closeStatus()
    End Sub


    ''' <summary>
    ''' Stores the position and the five port selections, then Save writes them to disk; without the
    ''' Save call they would not be there on the next Main_Load.
    ''' </summary>
    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' 記錄表單位置
        My.Settings.FormX = Me.Location.X
        My.Settings.FormY = Me.Location.Y

        ' 記錄ui
        My.Settings.ComPort = cboCom.Text
        My.Settings.rsSpeed = cboSpeed.Text
        My.Settings.rsDataBit = cboData.Text
        My.Settings.rsParity = cboParity.Text
        My.Settings.rsStopBit = cboStop.Text

        My.Settings.Save()
    End Sub


    ' ============================================= 按壓 button =============================================
    ' ======================================================================================================

    ' 開啟 IP
    Private Sub btnWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeb.Click
        If (txtIP.Text <> "") Then
            Dim site As String = "http://" & txtIP.Text & ":" & txtHttp_Port.Text & "/"
            System.Diagnostics.Process.Start(site)
        End If
    End Sub


    ' 開啟 關於視窗
    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        Dim objAbout As About = New About
        objAbout.ShowDialog()
    End Sub


    ' 離開
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    ' 開啟串列埠
    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
        ' Builds a new Rs232 from the five port combo boxes and opens it; any exception from the
        ' conversions or from Open ends up in the Catch, and the form then stays in the closed
        ' state.
        Try
            ' 沒有該設備
            If (cboCom.FindStringExact(cboCom.Text) < 0) Then
                ' FindStringExact returns -1 when the typed or restored name is not one of the
                ' listed ports, so no open is tried.
                MessageBox.Show("沒有發現 " & cboCom.Text & " 通訊埠 !!", "開啟通訊埠", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' SelectedItem is used rather than Text, so the conversion needs an item picked from
            ' the list; the KeyPress handlers below stop free typing in these boxes.
            Dim nSpeed As Integer = CInt(cboSpeed.SelectedItem.ToString())
            Dim nDataBit As Integer = CInt(cboData.SelectedItem.ToString())
            Dim nParity As Parity
            ' Parity text that matches none of the three cases leaves nParity at its default,
            ' which is Parity.None.
            Select Case cboParity.Text
                Case "None"
                    nParity = Parity.None
                Case "Even"
                    nParity = Parity.Even
                Case "Odd"
                    nParity = Parity.Odd
            End Select
            ' SerialPort takes no StopBits.None, so "0" and text matching no case give one stop bit.
            Dim nStopBit As StopBits = StopBits.One
            Select Case cboStop.Text
                Case "0"
                    nStopBit = StopBits.One
                Case "1"
                    nStopBit = StopBits.One
                Case "2"
                    nStopBit = StopBits.Two
            End Select
            ' 通訊埠設定
            Rs232 = New SerialPort(cboCom.Text, nSpeed, nParity, nDataBit, nStopBit)

            ' DiscardInBuffer drops any bytes already received, so the first command reply is not
            ' mixed with earlier noise; then the fields are blanked and the module controls are
            ' enabled.
            Rs232.Open()                '打开串口
            Rs232.DiscardInBuffer()
            clearData()
            openStatus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "開啟通訊埠", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' 關閉串列埠
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Closing happens only when a port exists and is open; closeStatus runs either way, so the
        ' buttons return to the closed layout even if no port was ever opened.
        Try
            If Not Rs232 Is Nothing Then
                If Rs232.IsOpen Then
                    Rs232.Dispose()
                    Rs232.Close()
                End If
            End If
            closeStatus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "關閉通訊埠", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' 恢復出廠值
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' Nothing is sent unless the user answers Yes; the module gets AT+RST and must answer
        ' exactly "OK" with CRLF, and the success message asks for a module restart.
        Dim answer As MsgBoxResult = MsgBox("模組將恢復出廠預設值 !!", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "恢復出廠值")
        If answer <> MsgBoxResult.Yes Then
            Return
        End If
        Try
            ' The port is reopened if it was closed, using the Rs232 settings from the last
            ' btnRun.
            If Rs232.IsOpen() = False Then Rs232.Open()  '打开串口
            Dim rstr As String = Module1.SendStr("AT+RST" & vbCrLf, 1000, 10)
            If (rstr = "OK" + vbCrLf) Then
                MessageBox.Show("完成，模組請重新開機 !!", "恢復出廠預設值", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf rstr = "" Then
                MessageBox.Show("通訊愈時 !!", "恢復出廠預設值", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("通訊回應不正確 !!", "恢復出廠預設值", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "恢復出廠預設值", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' 讀取模組參數
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        ' Sends a bare "AT" first as a probe; only when that answers "OK" with CRLF is the longer
        ' AT+LIST request made by readData, and an empty answer shows the hint to put the module
        ' into its setting mode.
        Try
            '打开串口
            If Rs232.IsOpen() = False Then Rs232.Open()    '打开串口

            ' The controls are blanked before the probe, so a failed read leaves empty fields
            ' rather than values from an earlier module.
            clearData()   '清空ui
            Dim test As String = Module1.SendStr("AT" & vbCrLf, 1000, 10)
            If test = "OK" + vbCrLf Then
                readData()
            ElseIf test = "" Then
                MessageBox.Show("通訊愈時，請確認模組在設定模式下(SET按壓1秒) !!", "讀取模組參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("通訊回應不正確 !!", "讀取模組參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "讀取模組參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' 讀取資料
    Private Sub readData()
        ' Requests the parameter list and maps it onto the controls. The reply must start with
        ' "OK" and CRLF; the four leading characters and the last two are stripped and the
        ' remainder split on commas. For example, "OK\r\nnet,pw,1,..." of length 60 gives
        ' Substring(4, 54), whose first fields are "net", "pw" and "1".
        Dim rstr As String = Module1.SendStr("AT+LIST" & vbCrLf, 1000, 10)
        If rstr.Length > 0 Then
            If (rstr.Substring(0, 4) = "OK" & vbCrLf) Then
                Dim arr_ResponseData = Split(rstr.Substring(4, rstr.Length - 6), ",")
                txtWifi_ssid.Text = arr_ResponseData(0)
                txtWifi_PW.Text = arr_ResponseData(1)
                ' CBool turns the field text "1" into True and "0" into False; setting Checked
                ' here can raise chkDHCP_CheckedChanged, which calls dhcp() before the address
                ' fields below are filled.
                chkDHCP.Checked = CBool(arr_ResponseData(2)) ' 是否選擇自動取得ip
                wifi_IP = arr_ResponseData(3)
                wifi_Gateway = arr_ResponseData(4)
                wifi_Mask = arr_ResponseData(5)
                net_IP = arr_ResponseData(6)
                net_Gateway = arr_ResponseData(7)
                net_Mask = arr_ResponseData(8)
                ' This second dhcp() call runs after all six address fields are stored, so the
                ' boxes show the values from this reply rather than those from the previous read.
                dhcp() ' 依 dhcp 選項變更 ip、gateway、mask
                txtHttp_Port.Text = arr_ResponseData(9)

                ' Field 11 chooses the Modbus mode: "R" selects RTU and any other text selects
                ' ASCII.
                If arr_ResponseData(11) = "R" Then
                    rdoRTU.Checked = True
                    rdoASCII.Checked = False
                Else
                    rdoRTU.Checked = False
                    rdoASCII.Checked = True
                End If

                ' Field 12 is a speed code from 1 to 8, for example "4" shows 9600; btnSET turns
                ' the same table back into the code, so the two lists must be kept in step. A code
                ' outside 1 to 8 leaves the box blank from clearData.
                Select Case (arr_ResponseData(12))
                    Case "1"
                        cboModbus_Speed.Text = "1200"
                    Case "2"
                        cboModbus_Speed.Text = "2400"
                    Case "3"
                        cboModbus_Speed.Text = "4800"
                    Case "4"
                        cboModbus_Speed.Text = "9600"
                    Case "5"
                        cboModbus_Speed.Text = "19200"
                    Case "6"
                        cboModbus_Speed.Text = "38400"
                    Case "7"
                        cboModbus_Speed.Text = "57600"
                    Case "8"
                        cboModbus_Speed.Text = "115200"
                End Select
                cboModbus_Data.Text = arr_ResponseData(13)
                ' Parity comes as one lowercase letter, "n", "e" or "o", and is shown as the word
                ' btnSET turns back into that letter.
                Select Case (arr_ResponseData(14))
                    Case "n"
                        cboModbus_Parity.Text = "None"
                    Case "e"
                        cboModbus_Parity.Text = "Even"
                    Case "o"
                        cboModbus_Parity.Text = "Odd"
                End Select

                ' The four Modbus TCP ports are fields 17 to 20 of the reply.
                txtTCP1.Text = arr_ResponseData(17)
                txtTCP2.Text = arr_ResponseData(18)
                txtTCP3.Text = arr_ResponseData(19)
                txtTCP4.Text = arr_ResponseData(20)

                MessageBox.Show("讀取完畢 !!", "讀取模組參數", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("通訊回應不正確 !!", "讀取模組參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("通訊愈時 !!", "讀取模組參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ' 設定參數
    Private Sub btnSET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSET.Click
        ' Opens the port if needed, stops at the first empty required field, then sends AT+SET
        ' with the command and CRLF followed by one comma-separated line and waits for "OK" with
        ' CRLF.
        Try
            If Rs232.IsOpen() = False Then Rs232.Open()    '打开串口

            If Field() = False Then Return

            ' 寫入
            Dim strs As String = "AT+SET" + vbCrLf

            ' The field order sent is SSID, password, DHCP flag, IP, gateway, mask, web port, mode
            ' letter, speed code, data bits, parity letter and the four TCP ports; this is shorter
            ' than and ordered differently from the AT+LIST reply that readData parses.
            strs = strs & txtWifi_ssid.Text & ","
            strs = strs & txtWifi_PW.Text & ","
            ' The DHCP flag goes out as "1" or "0", the same text readData converts with CBool.
            If chkDHCP.Checked = True Then
                strs = strs & "1,"
            Else
                strs = strs & "0,"
            End If
            ' The IP, gateway and mask are taken from the text boxes, which hold whichever address
            ' set dhcp() put there, the DHCP one or the static one.
            strs = strs & txtIP.Text & ","
            strs = strs & txtGateway.Text & ","
            strs = strs & txtMask.Text & ","
            strs = strs & txtHttp_Port.Text & ","
            ' Each radio button adds its own letter, so the line carries a mode field only when
            ' one of RTU or ASCII is checked.
            If rdoRTU.Checked = True Then
                strs = strs + "R,"
            End If
            If rdoASCII.Checked = True Then
                strs = strs + "A,"
            End If

            ' Reverse of the speed table in readData, for example "9600" is sent as "4,".
            Select Case (cboModbus_Speed.Text)
                Case "1200"
                    strs = strs & "1,"
                Case "2400"
                    strs = strs & "2,"
                Case "4800"
                    strs = strs & "3,"
                Case "9600"
                    strs = strs & "4,"
                Case "19200"
                    strs = strs & "5,"
                Case "38400"
                    strs = strs & "6,"
                Case "57600"
                    strs = strs & "7,"
                Case "115200"
                    strs = strs & "8,"
            End Select

            strs = strs & cboModbus_Data.Text & ","

            Select Case (cboModbus_Parity.Text)
                Case "None"
                    strs = strs & "n,"
                Case "Even"
                    strs = strs & "e,"
                Case "Odd"
                    strs = strs & "o,"
            End Select

            strs = strs & txtTCP1.Text & ","
            strs = strs & txtTCP2.Text & ","
            strs = strs & txtTCP3.Text & ","
            ' The last port is ended with CRLF instead of a comma, closing the command line.
            strs = strs & txtTCP4.Text & vbCrLf

            Dim frame As String = Module1.SendStr(strs, 1000, 10)

            If (frame = "OK" + vbCrLf) Then
                MessageBox.Show("參數設定完成，模組請重新開機 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf frame = "" Then
                MessageBox.Show("通訊愈時 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("通訊回應不正確 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' 清空資料
    Private Sub clearData()
        ' Blanks every module field; the wifi_ and net_ address fields are left as they are, so
        ' dhcp() can still show values from an earlier read.
        txtWifi_ssid.Text = ""
        txtWifi_PW.Text = ""
        chkDHCP.Checked = False
        txtIP.Text = ""
        txtMask.Text = ""
        txtGateway.Text = ""
        txtHttp_Port.Text = ""
        cboModbus_Speed.Text = ""
        cboModbus_Data.Text = ""
        cboModbus_Parity.Text = ""
        txtTCP1.Text = ""
        txtTCP2.Text = ""
        txtTCP3.Text = ""
        txtTCP4.Text = ""
    End Sub


    ' 設定狀態
    Private Sub openStatus()
        ' While the port is open the module controls are enabled and the port settings locked, so
        ' boxCOM cannot differ from the port actually opened; only one of btnRun and btnStop is
        ' enabled at a time.
        boxNet.Enabled = True
        boxCOM.Enabled = False
        btnRead.Enabled = True
        btnReset.Enabled = True
        btnAbout.Enabled = True
        btnExit.Focus()
        btnRun.Enabled = False
        btnStop.Enabled = True
    End Sub

    ' 關閉狀態
    Private Sub closeStatus()
        ' Reverse of openStatus: module commands are disabled and the port settings can be edited
        ' and opened again.
        boxNet.Enabled = False
        boxCOM.Enabled = True
        btnRead.Enabled = False
        btnReset.Enabled = False
        btnAbout.Enabled = True
        btnExit.Focus()
        btnRun.Enabled = True
        btnStop.Enabled = False

    End Sub

    ' 是否選擇自動取得ip
    Private Sub chkDHCP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDHCP.CheckedChanged
        ' Keeps the text boxes in line with the checkbox whenever the user or readData changes it.
        dhcp()
    End Sub

    ' 依 dhcp 選項變更
    Private Sub dhcp()
        ' When checked, the boxes show the first address set and become read-only, so an address
        ' cannot be edited while DHCP is chosen; when unchecked, the second set is shown and can
        ' be edited.
        If chkDHCP.Checked = True Then
            txtIP.Text = wifi_IP
            txtGateway.Text = wifi_Gateway
            txtMask.Text = wifi_Mask

            txtIP.ReadOnly = True
            txtGateway.ReadOnly = True
            txtMask.ReadOnly = True
        Else
            txtIP.Text = net_IP
            txtGateway.Text = net_Gateway
            txtMask.Text = net_Mask

            txtIP.ReadOnly = False
            txtGateway.ReadOnly = False
            txtMask.ReadOnly = False
        End If
    End Sub

    ' 必須欄位
    Private Function Field() As Boolean
        ' Checks in a fixed order and stops at the first empty field, moving focus there. Only
        ' emptiness is checked; the format checks run in the LostFocus handlers, and SSID and
        ' password may be blank.
        If txtIP.Text = "" Then
            MessageBox.Show("【IP 位址】不可以空白 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtIP.Focus()
            Return False
        End If

        If txtMask.Text = "" Then
            MessageBox.Show("【子網路遮罩】不可以空白 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtMask.Focus()
            Return False
        End If

        If txtGateway.Text = "" Then
            MessageBox.Show("【預設閘道】不可以空白 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtGateway.Focus()
            Return False
        End If

        If txtHttp_Port.Text = "" Then
            MessageBox.Show("【網頁通訊埠】不可以空白 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtHttp_Port.Focus()
            Return False
        End If

        If cboModbus_Speed.Text = "" Then
            MessageBox.Show("【傳輸速度】不可以空白 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboModbus_Speed.Focus()
            Return False
        End If

        If cboModbus_Data.Text = "" Then
            MessageBox.Show("【資料位元】不可以空白 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboModbus_Data.Focus()
            Return False
        End If

        If cboModbus_Parity.Text = "" Then
            MessageBox.Show("【同位元檢查】不可以空白 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cboModbus_Parity.Focus()
            Return False
        End If

        If txtTCP1.Text = "" Then
            MessageBox.Show("【Modbus TCP Port1】不可以空白 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtTCP1.Focus()
            Return False
        End If

        If txtTCP2.Text = "" Then
            MessageBox.Show("【Modbus TCP Port2】不可以空白 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtTCP2.Focus()
            Return False
        End If

        If txtTCP3.Text = "" Then
            MessageBox.Show("【Modbus TCP Port3】不可以空白 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtTCP3.Focus()
            Return False
        End If

        If txtTCP4.Text = "" Then
            MessageBox.Show("【Modbus TCP Port4】不可以空白 !!", "設定參數", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtTCP4.Focus()
            Return False
        End If

        Return True

    End Function


    ' ========================================= cbo 不輸入設定(start) =======================================
    ' ======================================================================================================
    Private Sub cboCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCom.Click
        ' Rebuilds the list on each click so the drop-down shows the ports present now.
        cboCom.Items.Clear()

        Dim s As String
        For Each s In System.IO.Ports.SerialPort.GetPortNames()
            cboCom.Items.Add(s)
        Next
    End Sub

    Private Sub cboCom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboCom.KeyPress
        ' Setting KeyChar to the null character means the typed key adds nothing, so this box and
        ' the others below can only be filled by picking from their lists.
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub cboSpeed_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboSpeed.KeyPress
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub cboData_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboData.KeyPress
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub cboParity_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboParity.KeyPress
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub cboStop_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboStop.KeyPress
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub cboModbus_Speed_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboModbus_Speed.KeyPress
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub cboModbus_Data_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboModbus_Data.KeyPress
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub cboModbus_Parity_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboModbus_Parity.KeyPress
        e.KeyChar = ChrW(0)
    End Sub


    ' ================================================== ip 格式檢查 =======================================
    ' ======================================================================================================
    ' ip 格式檢查
    Private Sub txtIP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP.LostFocus
        Dim regex As New Regex("^(?:(?:25[0-5]|2[0-4]\d|[01]\d\d|\d?\d)(?(?=\.?\d)\.)){4}$") ' 驗證 IP 位址的正規表達式  
        If txtIP.Text <> "" Then
            If regex.IsMatch(txtIP.Text) = False Then
                MessageBox.Show("【IP 位址】輸入格式不正確 !!", "IP 位址", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub txtMask_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMask.LostFocus
        ' Uses the same pattern as txtIP, so a mask is checked only as four octets and not for the
        ' order of its bits.
        Dim regex As New Regex("^(?:(?:25[0-5]|2[0-4]\d|[01]\d\d|\d?\d)(?(?=\.?\d)\.)){4}$") ' 驗證 IP 位址的正規表達式  
        If txtMask.Text <> "" Then
            If regex.IsMatch(txtMask.Text) = False Then
                MessageBox.Show("【子網路遮罩】輸入格式不正確 !!", "子網路遮罩", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub txtGateway_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGateway.LostFocus
        ' Same four-octet check as txtIP, applied to the gateway.
        Dim regex As New Regex("^(?:(?:25[0-5]|2[0-4]\d|[01]\d\d|\d?\d)(?(?=\.?\d)\.)){4}$") ' 驗證 IP 位址的正規表達式  
        If txtGateway.Text <> "" Then
            If regex.IsMatch(txtGateway.Text) = False Then
                MessageBox.Show("【預設閘道】輸入格式不正確 !!", "預設閘道", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ' 網頁通訊埠範圍檢查
    Private Sub txtHttp_Port_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHttp_Port.LostFocus
        ' Val reads the leading digits, so "70000" and "0" both bring up the 1 to 65535 warning;
        ' an empty box is skipped here and caught by Field() when settings are sent.
        If txtHttp_Port.Text <> "" Then
            If CInt(Val(txtHttp_Port.Text)) < 1 Or CInt(Val(txtHttp_Port.Text)) > 65535 Then
                MessageBox.Show("【網頁通訊埠】輸入範圍 1~65535 !!", "站號", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ' 只允許輸入數字
    Private Sub txtHttp_Port_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHttp_Port.KeyPress
        ' Digits and control keys such as Backspace pass; marking any other key as handled stops
        ' it reaching the box.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True  ' 拒絕按鍵
        End If
    End Sub

    ' Modbus TCP Port 範圍檢查
    Private Sub txtTCP1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCP1.LostFocus
        ' Same 1 to 65535 check as the web port, for the first Modbus TCP port; the three handlers
        ' that follow repeat it for ports 2 to 4.
        If txtTCP1.Text <> "" Then
            If CInt(Val(txtTCP1.Text)) < 1 Or CInt(Val(txtTCP1.Text)) > 65535 Then
                MessageBox.Show("【Modbus TCP Port1】輸入範圍 1~65535 !!", "Modbus TCP Port", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub txtTCP1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTCP1.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True  ' 拒絕按鍵
        End If
    End Sub

    Private Sub txtTCP2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCP2.LostFocus
        If txtTCP2.Text <> "" Then
            If CInt(Val(txtTCP2.Text)) < 1 Or CInt(Val(txtTCP2.Text)) > 65535 Then
                MessageBox.Show("【Modbus TCP Port2】輸入範圍 1~65535 !!", "Modbus TCP Port", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub txtTCP2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTCP2.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True  ' 拒絕按鍵
        End If
    End Sub
    Private Sub txtTCP3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCP3.LostFocus
        If txtTCP3.Text <> "" Then
            If CInt(Val(txtTCP3.Text)) < 1 Or CInt(Val(txtTCP3.Text)) > 65535 Then
                MessageBox.Show("【Modbus TCP Port3】輸入範圍 1~65535 !!", "Modbus TCP Port", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub txtTCP3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTCP3.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True  ' 拒絕按鍵
        End If
    End Sub
    Private Sub txtTCP4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCP4.LostFocus
        If txtTCP4.Text <> "" Then
            If CInt(Val(txtTCP4.Text)) < 1 Or CInt(Val(txtTCP4.Text)) > 65535 Then
                MessageBox.Show("【Modbus TCP Port4】輸入範圍 1~65535 !!", "Modbus TCP Port", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub txtTCP4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTCP4.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True  ' 拒絕按鍵
        End If
    End Sub

    ''' <summary>
    ''' No action here; btnSET reads rdoRTU.Checked and rdoASCII.Checked directly when it builds the
    ''' command.
    ''' </summary>
    Private Sub rdoRTU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRTU.CheckedChanged

    End Sub

    Private Sub rdoASCII_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoASCII.CheckedChanged

    End Sub
End Class
