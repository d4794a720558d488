Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectConnection
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.cmbPortName = New System.Windows.Forms.ComboBox()
        Me.lbBaudrate = New System.Windows.Forms.Label()
        Me.cmbBaudrate = New System.Windows.Forms.ComboBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.btnTEST = New System.Windows.Forms.Button()
        Me.btnWiFiALDAVO = New System.Windows.Forms.Button()
        Me.btnBluetoothSettings = New System.Windows.Forms.Button()
        Me.btnWiFiSettings = New System.Windows.Forms.Button()
        Me.btnZigBeeSetting = New System.Windows.Forms.Button()
        Me.groupNetwork = New System.Windows.Forms.GroupBox()
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel()
        Me.txtIP = New System.Windows.Forms.TextBox()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.lbPort = New System.Windows.Forms.Label()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.txtNetworkPort = New System.Windows.Forms.TextBox()
        Me.lbIP = New System.Windows.Forms.Label()
        Me.rdComPort = New System.Windows.Forms.RadioButton()
        Me.rdNetwork = New System.Windows.Forms.RadioButton()
        Me.rdProXRServer = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.listViewDevices = New System.Windows.Forms.ListView()
        Me.IP = New System.Windows.Forms.ColumnHeader()
        Me.Mac = New System.Windows.Forms.ColumnHeader()
        Me.DevInfo = New System.Windows.Forms.ColumnHeader()
        Me.FirmwareVersion = New System.Windows.Forms.ColumnHeader()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.P02C1_200HS = New System.Windows.Forms.Button()
        Me.P04C1_200HS = New System.Windows.Forms.Button()
        Me.P06C1_250HS = New System.Windows.Forms.Button()
        Me.MXMCPairing = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ConnectS3B = New System.Windows.Forms.Button()
        Me.btnMirCCWiFiSetup = New System.Windows.Forms.Button()
        Me.btnPortForward = New System.Windows.Forms.Button()
        Me.btnCommOperator = New System.Windows.Forms.Button()
        Me.btnLantronixEthSetup = New System.Windows.Forms.Button()
        Me.btnResetZigBeeBridge = New System.Windows.Forms.Button()
        Me.btnLightDimmerRecover = New System.Windows.Forms.Button()
        Me.btnModemSetup = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.MORE = New System.Windows.Forms.Button()
        Me.chkHighSpeedNetworkProfile = New System.Windows.Forms.CheckBox()
        Me.SparkCore = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3.SuspendLayout()
        Me.groupNetwork.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LinkLabel8)
        Me.GroupBox3.Controls.Add(Me.cmbPortName)
        Me.GroupBox3.Controls.Add(Me.lbBaudrate)
        Me.GroupBox3.Controls.Add(Me.cmbBaudrate)
        Me.GroupBox3.Controls.Add(Me.label1)
        Me.GroupBox3.Controls.Add(Me.LinkLabel7)
        Me.GroupBox3.Controls.Add(Me.LinkLabel3)
        Me.GroupBox3.Controls.Add(Me.LinkLabel6)
        Me.GroupBox3.Controls.Add(Me.LinkLabel4)
        Me.GroupBox3.Controls.Add(Me.LinkLabel5)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 28)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(550, 81)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Location = New System.Drawing.Point(377, 56)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(148, 13)
        Me.LinkLabel8.TabIndex = 469
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "ZUSB USB Quick Start Guide"
        '
        'cmbPortName
        '
        Me.cmbPortName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPortName.DropDownWidth = 500
        Me.cmbPortName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPortName.FormattingEnabled = True
        Me.cmbPortName.Location = New System.Drawing.Point(74, 19)
        Me.cmbPortName.Name = "cmbPortName"
        Me.cmbPortName.Size = New System.Drawing.Size(102, 23)
        Me.cmbPortName.TabIndex = 2
        '
        'lbBaudrate
        '
        Me.lbBaudrate.AutoSize = True
        Me.lbBaudrate.Location = New System.Drawing.Point(13, 53)
        Me.lbBaudrate.Name = "lbBaudrate"
        Me.lbBaudrate.Size = New System.Drawing.Size(50, 13)
        Me.lbBaudrate.TabIndex = 4
        Me.lbBaudrate.Text = "Baudrate"
        '
        'cmbBaudrate
        '
        Me.cmbBaudrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBaudrate.FormattingEnabled = True
        Me.cmbBaudrate.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200", "230400", "1000000", "2000000"})
        Me.cmbBaudrate.Location = New System.Drawing.Point(74, 50)
        Me.cmbBaudrate.Name = "cmbBaudrate"
        Me.cmbBaudrate.Size = New System.Drawing.Size(102, 24)
        Me.cmbBaudrate.TabIndex = 3
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(18, 22)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(26, 13)
        Me.label1.TabIndex = 4
        Me.label1.Text = "Port"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Location = New System.Drawing.Point(377, 36)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(155, 13)
        Me.LinkLabel7.TabIndex = 468
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "ZRS RS-232 Quick Start Guide"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(216, 16)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(136, 13)
        Me.LinkLabel3.TabIndex = 464
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "802.15.4 Quick Start Guide"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Location = New System.Drawing.Point(377, 16)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(157, 13)
        Me.LinkLabel6.TabIndex = 467
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "ZigBee Mesh Quick Start Guide"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(216, 36)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(139, 13)
        Me.LinkLabel4.TabIndex = 465
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Bluetooth Quick Start Guide"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Location = New System.Drawing.Point(217, 56)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(115, 13)
        Me.LinkLabel5.TabIndex = 466
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "XSC Quick Start Guide"
        '
        'btnTEST
        '
        Me.btnTEST.Location = New System.Drawing.Point(17, 48)
        Me.btnTEST.Name = "btnTEST"
        Me.btnTEST.Size = New System.Drawing.Size(223, 23)
        Me.btnTEST.TabIndex = 9
        Me.btnTEST.Text = "Relay Contact Closure Test"
        Me.btnTEST.UseVisualStyleBackColor = True
        Me.btnTEST.Visible = False
        '
        'btnWiFiALDAVO
        '
        Me.btnWiFiALDAVO.Location = New System.Drawing.Point(17, 19)
        Me.btnWiFiALDAVO.Name = "btnWiFiALDAVO"
        Me.btnWiFiALDAVO.Size = New System.Drawing.Size(223, 23)
        Me.btnWiFiALDAVO.TabIndex = 8
        Me.btnWiFiALDAVO.Text = "WiFi Connection to ALDAVO Network"
        Me.btnWiFiALDAVO.UseVisualStyleBackColor = True
        Me.btnWiFiALDAVO.Visible = False
        '
        'btnBluetoothSettings
        '
        Me.btnBluetoothSettings.Location = New System.Drawing.Point(311, 19)
        Me.btnBluetoothSettings.Name = "btnBluetoothSettings"
        Me.btnBluetoothSettings.Size = New System.Drawing.Size(223, 23)
        Me.btnBluetoothSettings.TabIndex = 7
        Me.btnBluetoothSettings.Text = "Bluetooth Setup"
        Me.btnBluetoothSettings.UseVisualStyleBackColor = True
        '
        'btnWiFiSettings
        '
        Me.btnWiFiSettings.Location = New System.Drawing.Point(311, 48)
        Me.btnWiFiSettings.Name = "btnWiFiSettings"
        Me.btnWiFiSettings.Size = New System.Drawing.Size(223, 23)
        Me.btnWiFiSettings.TabIndex = 6
        Me.btnWiFiSettings.Text = "WiFi Setup"
        Me.btnWiFiSettings.UseVisualStyleBackColor = True
        '
        'btnZigBeeSetting
        '
        Me.btnZigBeeSetting.Location = New System.Drawing.Point(311, 106)
        Me.btnZigBeeSetting.Name = "btnZigBeeSetting"
        Me.btnZigBeeSetting.Size = New System.Drawing.Size(223, 23)
        Me.btnZigBeeSetting.TabIndex = 5
        Me.btnZigBeeSetting.Text = "ZigBee Setup"
        Me.btnZigBeeSetting.UseVisualStyleBackColor = True
        '
        'groupNetwork
        '
        Me.groupNetwork.Controls.Add(Me.LinkLabel11)
        Me.groupNetwork.Controls.Add(Me.txtIP)
        Me.groupNetwork.Controls.Add(Me.LinkLabel10)
        Me.groupNetwork.Controls.Add(Me.lbPort)
        Me.groupNetwork.Controls.Add(Me.LinkLabel9)
        Me.groupNetwork.Controls.Add(Me.txtNetworkPort)
        Me.groupNetwork.Controls.Add(Me.lbIP)
        Me.groupNetwork.Location = New System.Drawing.Point(12, 131)
        Me.groupNetwork.Name = "groupNetwork"
        Me.groupNetwork.Size = New System.Drawing.Size(400, 78)
        Me.groupNetwork.TabIndex = 13
        Me.groupNetwork.TabStop = False
        '
        'LinkLabel11
        '
        Me.LinkLabel11.AutoSize = True
        Me.LinkLabel11.Location = New System.Drawing.Point(217, 56)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(118, 13)
        Me.LinkLabel11.TabIndex = 471
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Wi-Fi Quick Start Guide"
        '
        'txtIP
        '
        Me.txtIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP.Location = New System.Drawing.Point(74, 20)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(127, 22)
        Me.txtIP.TabIndex = 12
        Me.txtIP.Text = "192.168.0.104"
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.Location = New System.Drawing.Point(217, 36)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(165, 13)
        Me.LinkLabel10.TabIndex = 470
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Ethernet Web-i Quick Start Guide"
        '
        'lbPort
        '
        Me.lbPort.Location = New System.Drawing.Point(9, 48)
        Me.lbPort.Name = "lbPort"
        Me.lbPort.Size = New System.Drawing.Size(61, 17)
        Me.lbPort.TabIndex = 9
        Me.lbPort.Text = "Listen Port"
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.Location = New System.Drawing.Point(217, 16)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(162, 13)
        Me.LinkLabel9.TabIndex = 469
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "Ethernet LanX Quick Start Guide"
        '
        'txtNetworkPort
        '
        Me.txtNetworkPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetworkPort.Location = New System.Drawing.Point(74, 45)
        Me.txtNetworkPort.Name = "txtNetworkPort"
        Me.txtNetworkPort.Size = New System.Drawing.Size(127, 22)
        Me.txtNetworkPort.TabIndex = 11
        Me.txtNetworkPort.Text = "2101"
        '
        'lbIP
        '
        Me.lbIP.Location = New System.Drawing.Point(18, 22)
        Me.lbIP.Name = "lbIP"
        Me.lbIP.Size = New System.Drawing.Size(52, 17)
        Me.lbIP.TabIndex = 10
        Me.lbIP.Text = "IP Adress"
        '
        'rdComPort
        '
        Me.rdComPort.AutoSize = True
        Me.rdComPort.Checked = True
        Me.rdComPort.Location = New System.Drawing.Point(12, 12)
        Me.rdComPort.Name = "rdComPort"
        Me.rdComPort.Size = New System.Drawing.Size(68, 17)
        Me.rdComPort.TabIndex = 14
        Me.rdComPort.TabStop = True
        Me.rdComPort.Text = "Com Port"
        Me.rdComPort.UseVisualStyleBackColor = True
        '
        'rdNetwork
        '
        Me.rdNetwork.AutoSize = True
        Me.rdNetwork.Location = New System.Drawing.Point(12, 115)
        Me.rdNetwork.Name = "rdNetwork"
        Me.rdNetwork.Size = New System.Drawing.Size(65, 17)
        Me.rdNetwork.TabIndex = 14
        Me.rdNetwork.Text = "Network"
        Me.rdNetwork.UseVisualStyleBackColor = True
        '
        'rdProXRServer
        '
        Me.rdProXRServer.AutoSize = True
        Me.rdProXRServer.Enabled = False
        Me.rdProXRServer.Location = New System.Drawing.Point(12, 215)
        Me.rdProXRServer.Name = "rdProXRServer"
        Me.rdProXRServer.Size = New System.Drawing.Size(167, 17)
        Me.rdProXRServer.TabIndex = 14
        Me.rdProXRServer.Text = "Discovered Network Devices:"
        Me.rdProXRServer.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.listViewDevices)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 232)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(550, 136)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'listViewDevices
        '
        Me.listViewDevices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IP, Me.Mac, Me.DevInfo, Me.FirmwareVersion})
        Me.listViewDevices.Enabled = False
        Me.listViewDevices.FullRowSelect = True
        Me.listViewDevices.HideSelection = False
        Me.listViewDevices.Location = New System.Drawing.Point(7, 14)
        Me.listViewDevices.Name = "listViewDevices"
        Me.listViewDevices.Size = New System.Drawing.Size(536, 115)
        Me.listViewDevices.TabIndex = 2
        Me.listViewDevices.UseCompatibleStateImageBehavior = False
        Me.listViewDevices.View = System.Windows.Forms.View.Details
        '
        'IP
        '
        Me.IP.Text = "IP"
        Me.IP.Width = 113
        '
        'Mac
        '
        Me.Mac.Text = "Mac/ZigBee Address"
        Me.Mac.Width = 147
        '
        'DevInfo
        '
        Me.DevInfo.Text = "Device Infomation"
        Me.DevInfo.Width = 159
        '
        'FirmwareVersion
        '
        Me.FirmwareVersion.Text = "FirmwareVersion"
        Me.FirmwareVersion.Width = 228
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.btnOK.Location = New System.Drawing.Point(330, 376)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(105, 31)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(448, 376)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(105, 29)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.P02C1_200HS)
        Me.GroupBox2.Controls.Add(Me.P04C1_200HS)
        Me.GroupBox2.Controls.Add(Me.P06C1_250HS)
        Me.GroupBox2.Location = New System.Drawing.Point(568, 81)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(153, 301)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Burn Firmware into Device"
        '
        'P02C1_200HS
        '
        Me.P02C1_200HS.Location = New System.Drawing.Point(6, 19)
        Me.P02C1_200HS.Name = "P02C1_200HS"
        Me.P02C1_200HS.Size = New System.Drawing.Size(141, 23)
        Me.P02C1_200HS.TabIndex = 19
        Me.P02C1_200HS.Text = "P02C1-200HS"
        Me.P02C1_200HS.UseVisualStyleBackColor = True
        '
        'P04C1_200HS
        '
        Me.P04C1_200HS.Location = New System.Drawing.Point(6, 48)
        Me.P04C1_200HS.Name = "P04C1_200HS"
        Me.P04C1_200HS.Size = New System.Drawing.Size(141, 23)
        Me.P04C1_200HS.TabIndex = 18
        Me.P04C1_200HS.Text = "P04C1-200HS"
        Me.P04C1_200HS.UseVisualStyleBackColor = True
        '
        'P06C1_250HS
        '
        Me.P06C1_250HS.Location = New System.Drawing.Point(6, 77)
        Me.P06C1_250HS.Name = "P06C1_250HS"
        Me.P06C1_250HS.Size = New System.Drawing.Size(141, 23)
        Me.P06C1_250HS.TabIndex = 17
        Me.P06C1_250HS.Text = "P06C1-250HS"
        Me.P06C1_250HS.UseVisualStyleBackColor = True
        '
        'MXMCPairing
        '
        Me.MXMCPairing.Location = New System.Drawing.Point(17, 77)
        Me.MXMCPairing.Name = "MXMCPairing"
        Me.MXMCPairing.Size = New System.Drawing.Size(223, 23)
        Me.MXMCPairing.TabIndex = 10
        Me.MXMCPairing.Text = "MXNET / MCNET Device Pairing Utility"
        Me.MXMCPairing.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ConnectS3B)
        Me.GroupBox4.Controls.Add(Me.btnMirCCWiFiSetup)
        Me.GroupBox4.Controls.Add(Me.btnPortForward)
        Me.GroupBox4.Controls.Add(Me.btnCommOperator)
        Me.GroupBox4.Controls.Add(Me.MXMCPairing)
        Me.GroupBox4.Controls.Add(Me.btnZigBeeSetting)
        Me.GroupBox4.Controls.Add(Me.btnWiFiALDAVO)
        Me.GroupBox4.Controls.Add(Me.btnBluetoothSettings)
        Me.GroupBox4.Controls.Add(Me.btnTEST)
        Me.GroupBox4.Controls.Add(Me.btnLantronixEthSetup)
        Me.GroupBox4.Controls.Add(Me.btnResetZigBeeBridge)
        Me.GroupBox4.Controls.Add(Me.btnLightDimmerRecover)
        Me.GroupBox4.Controls.Add(Me.btnModemSetup)
        Me.GroupBox4.Controls.Add(Me.btnWiFiSettings)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 432)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(550, 222)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Utilities"
        '
        'ConnectS3B
        '
        Me.ConnectS3B.Location = New System.Drawing.Point(311, 191)
        Me.ConnectS3B.Name = "ConnectS3B"
        Me.ConnectS3B.Size = New System.Drawing.Size(223, 23)
        Me.ConnectS3B.TabIndex = 475
        Me.ConnectS3B.Text = "Connect to S3B Device"
        Me.ConnectS3B.UseVisualStyleBackColor = True
        '
        'btnMirCCWiFiSetup
        '
        Me.btnMirCCWiFiSetup.Location = New System.Drawing.Point(311, 134)
        Me.btnMirCCWiFiSetup.Margin = New System.Windows.Forms.Padding(2)
        Me.btnMirCCWiFiSetup.Name = "btnMirCCWiFiSetup"
        Me.btnMirCCWiFiSetup.Size = New System.Drawing.Size(223, 23)
        Me.btnMirCCWiFiSetup.TabIndex = 12
        Me.btnMirCCWiFiSetup.Text = "MirCC WiFi Module Setup"
        Me.btnMirCCWiFiSetup.UseVisualStyleBackColor = True
        '
        'btnPortForward
        '
        Me.btnPortForward.Location = New System.Drawing.Point(16, 134)
        Me.btnPortForward.Name = "btnPortForward"
        Me.btnPortForward.Size = New System.Drawing.Size(223, 23)
        Me.btnPortForward.TabIndex = 11
        Me.btnPortForward.Text = "Port Forward Setting"
        Me.btnPortForward.UseVisualStyleBackColor = True
        '
        'btnCommOperator
        '
        Me.btnCommOperator.Location = New System.Drawing.Point(17, 106)
        Me.btnCommOperator.Name = "btnCommOperator"
        Me.btnCommOperator.Size = New System.Drawing.Size(223, 23)
        Me.btnCommOperator.TabIndex = 11
        Me.btnCommOperator.Text = "Comm Operator"
        Me.btnCommOperator.UseVisualStyleBackColor = True
        '
        'btnLantronixEthSetup
        '
        Me.btnLantronixEthSetup.Location = New System.Drawing.Point(311, 77)
        Me.btnLantronixEthSetup.Name = "btnLantronixEthSetup"
        Me.btnLantronixEthSetup.Size = New System.Drawing.Size(223, 23)
        Me.btnLantronixEthSetup.TabIndex = 6
        Me.btnLantronixEthSetup.Text = "Lanx Ethernet Setup"
        Me.btnLantronixEthSetup.UseVisualStyleBackColor = True
        '
        'btnResetZigBeeBridge
        '
        Me.btnResetZigBeeBridge.Location = New System.Drawing.Point(311, 162)
        Me.btnResetZigBeeBridge.Name = "btnResetZigBeeBridge"
        Me.btnResetZigBeeBridge.Size = New System.Drawing.Size(223, 23)
        Me.btnResetZigBeeBridge.TabIndex = 6
        Me.btnResetZigBeeBridge.Text = "Reset ZigBee Bridge"
        Me.btnResetZigBeeBridge.UseVisualStyleBackColor = True
        '
        'btnLightDimmerRecover
        '
        Me.btnLightDimmerRecover.Location = New System.Drawing.Point(16, 191)
        Me.btnLightDimmerRecover.Name = "btnLightDimmerRecover"
        Me.btnLightDimmerRecover.Size = New System.Drawing.Size(223, 23)
        Me.btnLightDimmerRecover.TabIndex = 6
        Me.btnLightDimmerRecover.Text = "Light Dimmer Recover"
        Me.btnLightDimmerRecover.UseVisualStyleBackColor = True
        '
        'btnModemSetup
        '
        Me.btnModemSetup.Location = New System.Drawing.Point(16, 163)
        Me.btnModemSetup.Name = "btnModemSetup"
        Me.btnModemSetup.Size = New System.Drawing.Size(223, 23)
        Me.btnModemSetup.TabIndex = 6
        Me.btnModemSetup.Text = "IOCellular Setup"
        Me.btnModemSetup.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(16, 374)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(154, 13)
        Me.LinkLabel1.TabIndex = 462
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Base Station Quick Start Guide"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(16, 392)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(193, 13)
        Me.LinkLabel2.TabIndex = 463
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Hardware Reference Quick Start Guide"
        '
        'MORE
        '
        Me.MORE.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.MORE.Location = New System.Drawing.Point(499, 6)
        Me.MORE.Name = "MORE"
        Me.MORE.Size = New System.Drawing.Size(63, 23)
        Me.MORE.TabIndex = 473
        Me.MORE.Text = "MORE"
        Me.MORE.UseVisualStyleBackColor = False
        '
        'chkHighSpeedNetworkProfile
        '
        Me.chkHighSpeedNetworkProfile.Checked = True
        Me.chkHighSpeedNetworkProfile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHighSpeedNetworkProfile.Location = New System.Drawing.Point(147, 112)
        Me.chkHighSpeedNetworkProfile.Name = "chkHighSpeedNetworkProfile"
        Me.chkHighSpeedNetworkProfile.Size = New System.Drawing.Size(288, 25)
        Me.chkHighSpeedNetworkProfile.TabIndex = 474
        Me.chkHighSpeedNetworkProfile.Text = "High speed network profile for ethernet mdoule. "
        Me.chkHighSpeedNetworkProfile.UseVisualStyleBackColor = True
        '
        'SparkCore
        '
        Me.SparkCore.AutoSize = True
        Me.SparkCore.Location = New System.Drawing.Point(418, 135)
        Me.SparkCore.Name = "SparkCore"
        Me.SparkCore.Size = New System.Drawing.Size(136, 17)
        Me.SparkCore.TabIndex = 475
        Me.SparkCore.Text = "Spark Core Connection"
        Me.SparkCore.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(418, 155)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 13)
        Me.Label2.TabIndex = 476
        Me.Label2.Text = "(Now Known as Particle)"
        '
        'frmSelectConnection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 419)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SparkCore)
        Me.Controls.Add(Me.chkHighSpeedNetworkProfile)
        Me.Controls.Add(Me.MORE)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.rdComPort)
        Me.Controls.Add(Me.groupNetwork)
        Me.Controls.Add(Me.rdNetwork)
        Me.Controls.Add(Me.rdProXRServer)
        Me.MaximizeBox = False
        Me.Name = "frmSelectConnection"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Connection"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.groupNetwork.ResumeLayout(False)
        Me.groupNetwork.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents cmbPortName As System.Windows.Forms.ComboBox
    Private WithEvents lbBaudrate As System.Windows.Forms.Label
    Private WithEvents cmbBaudrate As System.Windows.Forms.ComboBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents groupNetwork As System.Windows.Forms.GroupBox
    Private WithEvents txtIP As System.Windows.Forms.TextBox
    Private WithEvents lbPort As System.Windows.Forms.Label
    Private WithEvents txtNetworkPort As System.Windows.Forms.TextBox
    Private WithEvents lbIP As System.Windows.Forms.Label
    Private WithEvents rdComPort As System.Windows.Forms.RadioButton
    Private WithEvents rdNetwork As System.Windows.Forms.RadioButton
    Private WithEvents rdProXRServer As System.Windows.Forms.RadioButton
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Private WithEvents listViewDevices As System.Windows.Forms.ListView
    Private WithEvents IP As System.Windows.Forms.ColumnHeader
    Private WithEvents Mac As System.Windows.Forms.ColumnHeader
    Private WithEvents FirmwareVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents DevInfo As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnZigBeeSetting As System.Windows.Forms.Button
    Friend WithEvents btnWiFiALDAVO As System.Windows.Forms.Button
    Friend WithEvents btnBluetoothSettings As System.Windows.Forms.Button
    Friend WithEvents btnWiFiSettings As System.Windows.Forms.Button
    Friend WithEvents btnTEST As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents P06C1_250HS As System.Windows.Forms.Button
    Friend WithEvents P02C1_200HS As System.Windows.Forms.Button
    Friend WithEvents P04C1_200HS As System.Windows.Forms.Button
    Friend WithEvents MXMCPairing As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents MORE As System.Windows.Forms.Button
    Friend WithEvents btnCommOperator As System.Windows.Forms.Button
    Friend WithEvents btnLantronixEthSetup As System.Windows.Forms.Button
    Friend WithEvents chkHighSpeedNetworkProfile As System.Windows.Forms.CheckBox
    Friend WithEvents btnMirCCWiFiSetup As System.Windows.Forms.Button
    Friend WithEvents btnPortForward As System.Windows.Forms.Button
    Friend WithEvents btnModemSetup As System.Windows.Forms.Button
    Friend WithEvents btnResetZigBeeBridge As System.Windows.Forms.Button
    Friend WithEvents ConnectS3B As System.Windows.Forms.Button
    Friend WithEvents SparkCore As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnLightDimmerRecover As System.Windows.Forms.Button
End Class
End Namespace
