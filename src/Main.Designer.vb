<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboCom = New System.Windows.Forms.ComboBox()
        Me.boxNet = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoASCII = New System.Windows.Forms.RadioButton()
        Me.rdoRTU = New System.Windows.Forms.RadioButton()
        Me.txtMB_Stop = New System.Windows.Forms.TextBox()
        Me.cboModbus_Data = New System.Windows.Forms.ComboBox()
        Me.cboModbus_Parity = New System.Windows.Forms.ComboBox()
        Me.cboModbus_Speed = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtTCP4 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTCP3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTCP2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTCP1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnWeb = New System.Windows.Forms.Button()
        Me.txtHttp_Port = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkDHCP = New System.Windows.Forms.CheckBox()
        Me.txtGateway = New System.Windows.Forms.TextBox()
        Me.txtMask = New System.Windows.Forms.TextBox()
        Me.txtIP = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnSET = New System.Windows.Forms.Button()
        Me.txtWifi_PW = New System.Windows.Forms.TextBox()
        Me.txtWifi_ssid = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.boxCOM = New System.Windows.Forms.GroupBox()
        Me.cboData = New System.Windows.Forms.ComboBox()
        Me.cboStop = New System.Windows.Forms.ComboBox()
        Me.cboParity = New System.Windows.Forms.ComboBox()
        Me.cboSpeed = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.boxNet.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.boxCOM.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "通訊埠 :"
        '
        'cboCom
        '
        Me.cboCom.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboCom.Location = New System.Drawing.Point(91, 35)
        Me.cboCom.Name = "cboCom"
        Me.cboCom.Size = New System.Drawing.Size(94, 27)
        Me.cboCom.TabIndex = 1
        '
        'boxNet
        '
        Me.boxNet.Controls.Add(Me.GroupBox1)
        Me.boxNet.Controls.Add(Me.txtTCP4)
        Me.boxNet.Controls.Add(Me.Label9)
        Me.boxNet.Controls.Add(Me.txtTCP3)
        Me.boxNet.Controls.Add(Me.Label8)
        Me.boxNet.Controls.Add(Me.txtTCP2)
        Me.boxNet.Controls.Add(Me.Label6)
        Me.boxNet.Controls.Add(Me.txtTCP1)
        Me.boxNet.Controls.Add(Me.Label2)
        Me.boxNet.Controls.Add(Me.btnWeb)
        Me.boxNet.Controls.Add(Me.txtHttp_Port)
        Me.boxNet.Controls.Add(Me.Label3)
        Me.boxNet.Controls.Add(Me.chkDHCP)
        Me.boxNet.Controls.Add(Me.txtGateway)
        Me.boxNet.Controls.Add(Me.txtMask)
        Me.boxNet.Controls.Add(Me.txtIP)
        Me.boxNet.Controls.Add(Me.Label12)
        Me.boxNet.Controls.Add(Me.Label11)
        Me.boxNet.Controls.Add(Me.btnSET)
        Me.boxNet.Controls.Add(Me.txtWifi_PW)
        Me.boxNet.Controls.Add(Me.txtWifi_ssid)
        Me.boxNet.Controls.Add(Me.Label7)
        Me.boxNet.Controls.Add(Me.Label10)
        Me.boxNet.Controls.Add(Me.Label4)
        Me.boxNet.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxNet.Location = New System.Drawing.Point(19, 15)
        Me.boxNet.Name = "boxNet"
        Me.boxNet.Size = New System.Drawing.Size(749, 330)
        Me.boxNet.TabIndex = 6
        Me.boxNet.TabStop = False
        Me.boxNet.Text = "參數設定"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoASCII)
        Me.GroupBox1.Controls.Add(Me.rdoRTU)
        Me.GroupBox1.Controls.Add(Me.txtMB_Stop)
        Me.GroupBox1.Controls.Add(Me.cboModbus_Data)
        Me.GroupBox1.Controls.Add(Me.cboModbus_Parity)
        Me.GroupBox1.Controls.Add(Me.cboModbus_Speed)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(500, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(225, 223)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Modbus"
        '
        'rdoASCII
        '
        Me.rdoASCII.AutoSize = True
        Me.rdoASCII.Location = New System.Drawing.Point(134, 26)
        Me.rdoASCII.Name = "rdoASCII"
        Me.rdoASCII.Size = New System.Drawing.Size(62, 24)
        Me.rdoASCII.TabIndex = 1
        Me.rdoASCII.TabStop = True
        Me.rdoASCII.Text = "ASCII"
        Me.rdoASCII.UseVisualStyleBackColor = True
        '
        'rdoRTU
        '
        Me.rdoRTU.AutoSize = True
        Me.rdoRTU.Checked = True
        Me.rdoRTU.Location = New System.Drawing.Point(37, 26)
        Me.rdoRTU.Name = "rdoRTU"
        Me.rdoRTU.Size = New System.Drawing.Size(53, 24)
        Me.rdoRTU.TabIndex = 0
        Me.rdoRTU.TabStop = True
        Me.rdoRTU.Text = "RTU"
        Me.rdoRTU.UseVisualStyleBackColor = True
        '
        'txtMB_Stop
        '
        Me.txtMB_Stop.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMB_Stop.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMB_Stop.Location = New System.Drawing.Point(120, 178)
        Me.txtMB_Stop.MaxLength = 2
        Me.txtMB_Stop.Name = "txtMB_Stop"
        Me.txtMB_Stop.ReadOnly = True
        Me.txtMB_Stop.Size = New System.Drawing.Size(67, 26)
        Me.txtMB_Stop.TabIndex = 9
        Me.txtMB_Stop.Text = "1"
        Me.txtMB_Stop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboModbus_Data
        '
        Me.cboModbus_Data.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboModbus_Data.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboModbus_Data.Items.AddRange(New Object() {"7", "8"})
        Me.cboModbus_Data.Location = New System.Drawing.Point(120, 100)
        Me.cboModbus_Data.Name = "cboModbus_Data"
        Me.cboModbus_Data.Size = New System.Drawing.Size(86, 27)
        Me.cboModbus_Data.TabIndex = 5
        '
        'cboModbus_Parity
        '
        Me.cboModbus_Parity.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboModbus_Parity.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboModbus_Parity.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.cboModbus_Parity.Location = New System.Drawing.Point(120, 139)
        Me.cboModbus_Parity.Name = "cboModbus_Parity"
        Me.cboModbus_Parity.Size = New System.Drawing.Size(86, 27)
        Me.cboModbus_Parity.TabIndex = 7
        '
        'cboModbus_Speed
        '
        Me.cboModbus_Speed.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboModbus_Speed.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboModbus_Speed.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.cboModbus_Speed.Location = New System.Drawing.Point(120, 62)
        Me.cboModbus_Speed.Name = "cboModbus_Speed"
        Me.cboModbus_Speed.Size = New System.Drawing.Size(86, 27)
        Me.cboModbus_Speed.TabIndex = 3
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(38, 181)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(80, 20)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "停止位元 :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(22, 143)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 20)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "同位元檢查 :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(38, 104)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 20)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "資料位元 :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(38, 66)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 20)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "傳輸速度 :"
        '
        'txtTCP4
        '
        Me.txtTCP4.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCP4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTCP4.Location = New System.Drawing.Point(374, 271)
        Me.txtTCP4.MaxLength = 5
        Me.txtTCP4.Name = "txtTCP4"
        Me.txtTCP4.Size = New System.Drawing.Size(82, 26)
        Me.txtTCP4.TabIndex = 22
        Me.txtTCP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtTCP4, "1~65535")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(322, 274)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 20)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Port4 :"
        '
        'txtTCP3
        '
        Me.txtTCP3.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCP3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTCP3.Location = New System.Drawing.Point(374, 232)
        Me.txtTCP3.MaxLength = 5
        Me.txtTCP3.Name = "txtTCP3"
        Me.txtTCP3.Size = New System.Drawing.Size(82, 26)
        Me.txtTCP3.TabIndex = 20
        Me.txtTCP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtTCP3, "1~65535")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(322, 235)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 20)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Port3 :"
        '
        'txtTCP2
        '
        Me.txtTCP2.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCP2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTCP2.Location = New System.Drawing.Point(374, 194)
        Me.txtTCP2.MaxLength = 5
        Me.txtTCP2.Name = "txtTCP2"
        Me.txtTCP2.Size = New System.Drawing.Size(82, 26)
        Me.txtTCP2.TabIndex = 18
        Me.txtTCP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtTCP2, "1~65535")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(322, 197)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 20)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Port2 :"
        '
        'txtTCP1
        '
        Me.txtTCP1.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCP1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTCP1.Location = New System.Drawing.Point(374, 156)
        Me.txtTCP1.MaxLength = 5
        Me.txtTCP1.Name = "txtTCP1"
        Me.txtTCP1.Size = New System.Drawing.Size(82, 26)
        Me.txtTCP1.TabIndex = 16
        Me.txtTCP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtTCP1, "1~65535")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(322, 159)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 20)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Port1 :"
        '
        'btnWeb
        '
        Me.btnWeb.Image = CType(resources.GetObject("btnWeb.Image"), System.Drawing.Image)
        Me.btnWeb.Location = New System.Drawing.Point(212, 271)
        Me.btnWeb.Name = "btnWeb"
        Me.btnWeb.Size = New System.Drawing.Size(64, 40)
        Me.btnWeb.TabIndex = 14
        Me.btnWeb.UseVisualStyleBackColor = True
        '
        'txtHttp_Port
        '
        Me.txtHttp_Port.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHttp_Port.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHttp_Port.Location = New System.Drawing.Point(111, 272)
        Me.txtHttp_Port.MaxLength = 5
        Me.txtHttp_Port.Name = "txtHttp_Port"
        Me.txtHttp_Port.Size = New System.Drawing.Size(82, 26)
        Me.txtHttp_Port.TabIndex = 13
        Me.txtHttp_Port.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtHttp_Port, "1~65535")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 275)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "網頁通訊埠 :"
        Me.ToolTip1.SetToolTip(Me.Label3, "網頁通訊埠 1~65535")
        '
        'chkDHCP
        '
        Me.chkDHCP.AutoSize = True
        Me.chkDHCP.Checked = True
        Me.chkDHCP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDHCP.Location = New System.Drawing.Point(107, 120)
        Me.chkDHCP.Name = "chkDHCP"
        Me.chkDHCP.Size = New System.Drawing.Size(144, 24)
        Me.chkDHCP.TabIndex = 5
        Me.chkDHCP.Text = "自動取得 IP 位址"
        Me.chkDHCP.UseVisualStyleBackColor = True
        '
        'txtGateway
        '
        Me.txtGateway.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGateway.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGateway.Location = New System.Drawing.Point(111, 232)
        Me.txtGateway.MaxLength = 15
        Me.txtGateway.Name = "txtGateway"
        Me.txtGateway.Size = New System.Drawing.Size(164, 26)
        Me.txtGateway.TabIndex = 11
        '
        'txtMask
        '
        Me.txtMask.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMask.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMask.Location = New System.Drawing.Point(111, 194)
        Me.txtMask.MaxLength = 15
        Me.txtMask.Name = "txtMask"
        Me.txtMask.Size = New System.Drawing.Size(164, 26)
        Me.txtMask.TabIndex = 9
        '
        'txtIP
        '
        Me.txtIP.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIP.Location = New System.Drawing.Point(111, 156)
        Me.txtIP.MaxLength = 15
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(164, 26)
        Me.txtIP.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(29, 235)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 20)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "預設閘道 :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(13, 197)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 20)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "子網路遮罩 :"
        '
        'btnSET
        '
        Me.btnSET.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSET.Image = CType(resources.GetObject("btnSET.Image"), System.Drawing.Image)
        Me.btnSET.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSET.Location = New System.Drawing.Point(563, 261)
        Me.btnSET.Name = "btnSET"
        Me.btnSET.Padding = New System.Windows.Forms.Padding(5)
        Me.btnSET.Size = New System.Drawing.Size(163, 48)
        Me.btnSET.TabIndex = 0
        Me.btnSET.Text = "寫入模組參數"
        Me.btnSET.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSET.UseVisualStyleBackColor = True
        '
        'txtWifi_PW
        '
        Me.txtWifi_PW.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWifi_PW.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtWifi_PW.Location = New System.Drawing.Point(167, 72)
        Me.txtWifi_PW.MaxLength = 30
        Me.txtWifi_PW.Name = "txtWifi_PW"
        Me.txtWifi_PW.Size = New System.Drawing.Size(288, 26)
        Me.txtWifi_PW.TabIndex = 4
        '
        'txtWifi_ssid
        '
        Me.txtWifi_ssid.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWifi_ssid.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtWifi_ssid.Location = New System.Drawing.Point(167, 34)
        Me.txtWifi_ssid.MaxLength = 30
        Me.txtWifi_ssid.Name = "txtWifi_ssid"
        Me.txtWifi_ssid.Size = New System.Drawing.Size(288, 26)
        Me.txtWifi_ssid.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(45, 159)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 20)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "IP 位址 :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(53, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 20)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "無線網路密碼 :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(153, 20)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "無線網路名稱(SSID) :"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(676, 497)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Padding = New System.Windows.Forms.Padding(3)
        Me.btnExit.Size = New System.Drawing.Size(92, 48)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "離開"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnAbout
        '
        Me.btnAbout.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbout.Image = CType(resources.GetObject("btnAbout.Image"), System.Drawing.Image)
        Me.btnAbout.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAbout.Location = New System.Drawing.Point(559, 499)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Padding = New System.Windows.Forms.Padding(3)
        Me.btnAbout.Size = New System.Drawing.Size(92, 48)
        Me.btnAbout.TabIndex = 1
        Me.btnAbout.Text = "關於"
        Me.btnAbout.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'boxCOM
        '
        Me.boxCOM.Controls.Add(Me.cboData)
        Me.boxCOM.Controls.Add(Me.cboStop)
        Me.boxCOM.Controls.Add(Me.cboParity)
        Me.boxCOM.Controls.Add(Me.cboSpeed)
        Me.boxCOM.Controls.Add(Me.Label5)
        Me.boxCOM.Controls.Add(Me.Label15)
        Me.boxCOM.Controls.Add(Me.Label16)
        Me.boxCOM.Controls.Add(Me.Label17)
        Me.boxCOM.Controls.Add(Me.cboCom)
        Me.boxCOM.Controls.Add(Me.Label1)
        Me.boxCOM.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxCOM.Location = New System.Drawing.Point(19, 376)
        Me.boxCOM.Name = "boxCOM"
        Me.boxCOM.Size = New System.Drawing.Size(408, 169)
        Me.boxCOM.TabIndex = 7
        Me.boxCOM.TabStop = False
        Me.boxCOM.Text = "傳輸設定"
        '
        'cboData
        '
        Me.cboData.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboData.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboData.Items.AddRange(New Object() {"7", "8"})
        Me.cboData.Location = New System.Drawing.Point(305, 35)
        Me.cboData.Name = "cboData"
        Me.cboData.Size = New System.Drawing.Size(80, 27)
        Me.cboData.TabIndex = 5
        '
        'cboStop
        '
        Me.cboStop.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStop.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboStop.Items.AddRange(New Object() {"1", "2"})
        Me.cboStop.Location = New System.Drawing.Point(305, 119)
        Me.cboStop.Name = "cboStop"
        Me.cboStop.Size = New System.Drawing.Size(80, 27)
        Me.cboStop.TabIndex = 9
        '
        'cboParity
        '
        Me.cboParity.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboParity.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboParity.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.cboParity.Location = New System.Drawing.Point(305, 78)
        Me.cboParity.Name = "cboParity"
        Me.cboParity.Size = New System.Drawing.Size(80, 27)
        Me.cboParity.TabIndex = 7
        '
        'cboSpeed
        '
        Me.cboSpeed.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpeed.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboSpeed.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.cboSpeed.Location = New System.Drawing.Point(91, 76)
        Me.cboSpeed.Name = "cboSpeed"
        Me.cboSpeed.Size = New System.Drawing.Size(94, 27)
        Me.cboSpeed.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(223, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "停止位元 :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(207, 82)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 20)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "同位元檢查 :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(223, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 20)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "資料位元 :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(9, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 20)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "通訊速度 :"
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.SystemColors.Control
        Me.btnReset.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Image = CType(resources.GetObject("btnReset.Image"), System.Drawing.Image)
        Me.btnReset.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReset.Location = New System.Drawing.Point(610, 435)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Padding = New System.Windows.Forms.Padding(3)
        Me.btnReset.Size = New System.Drawing.Size(158, 48)
        Me.btnReset.TabIndex = 5
        Me.btnReset.Text = "恢復出廠值　"
        Me.btnReset.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnRun
        '
        Me.btnRun.BackColor = System.Drawing.SystemColors.Control
        Me.btnRun.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRun.Image = CType(resources.GetObject("btnRun.Image"), System.Drawing.Image)
        Me.btnRun.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRun.Location = New System.Drawing.Point(447, 375)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRun.Size = New System.Drawing.Size(140, 48)
        Me.btnRun.TabIndex = 2
        Me.btnRun.Text = "開啟通訊埠"
        Me.btnRun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.SystemColors.Control
        Me.btnStop.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Image = CType(resources.GetObject("btnStop.Image"), System.Drawing.Image)
        Me.btnStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStop.Location = New System.Drawing.Point(447, 435)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Padding = New System.Windows.Forms.Padding(3)
        Me.btnStop.Size = New System.Drawing.Size(140, 48)
        Me.btnStop.TabIndex = 3
        Me.btnStop.Text = "關閉通訊埠"
        Me.btnStop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.BackColor = System.Drawing.SystemColors.Control
        Me.btnRead.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRead.Image = CType(resources.GetObject("btnRead.Image"), System.Drawing.Image)
        Me.btnRead.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRead.Location = New System.Drawing.Point(610, 374)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Padding = New System.Windows.Forms.Padding(5)
        Me.btnRead.Size = New System.Drawing.Size(158, 48)
        Me.btnRead.TabIndex = 4
        Me.btnRead.Text = "讀取模組參數"
        Me.btnRead.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(788, 565)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.boxCOM)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.boxNet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.Text = "GTW-MTCP-Modbus 參數設定"
        Me.boxNet.ResumeLayout(False)
        Me.boxNet.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.boxCOM.ResumeLayout(False)
        Me.boxCOM.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCom As System.Windows.Forms.ComboBox
    Friend WithEvents boxNet As System.Windows.Forms.GroupBox
    Friend WithEvents btnSET As System.Windows.Forms.Button
    Friend WithEvents txtWifi_ssid As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents txtWifi_PW As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtGateway As System.Windows.Forms.TextBox
    Friend WithEvents txtMask As System.Windows.Forms.TextBox
    Friend WithEvents txtIP As System.Windows.Forms.TextBox
    Friend WithEvents chkDHCP As System.Windows.Forms.CheckBox
    Friend WithEvents boxCOM As System.Windows.Forms.GroupBox
    Friend WithEvents cboStop As System.Windows.Forms.ComboBox
    Friend WithEvents cboParity As System.Windows.Forms.ComboBox
    Friend WithEvents cboSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboData As System.Windows.Forms.ComboBox
    Friend WithEvents txtHttp_Port As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnWeb As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents txtTCP4 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTCP3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTCP2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTCP1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMB_Stop As System.Windows.Forms.TextBox
    Friend WithEvents cboModbus_Data As System.Windows.Forms.ComboBox
    Friend WithEvents cboModbus_Parity As System.Windows.Forms.ComboBox
    Friend WithEvents cboModbus_Speed As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents rdoASCII As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRTU As System.Windows.Forms.RadioButton

End Class
