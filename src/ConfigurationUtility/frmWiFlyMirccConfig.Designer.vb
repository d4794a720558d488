Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWiFlyMirccConfig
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnSaveSetting = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.udpServerGroup = New System.Windows.Forms.GroupBox()
        Me.txtUDPServerPort = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtUDPServerIP = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chkUDPBroadcast = New System.Windows.Forms.CheckBox()
        Me.rdUDP = New System.Windows.Forms.RadioButton()
        Me.tcpServerGroup = New System.Windows.Forms.GroupBox()
        Me.txtTCPServerPort = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTCPServerIP = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.rdTCP = New System.Windows.Forms.RadioButton()
        Me.groupStatickIP = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtIPAddress = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtGateway = New System.Windows.Forms.TextBox()
        Me.txtSubnetMask = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rdStaticIP = New System.Windows.Forms.RadioButton()
        Me.rdDHCP = New System.Windows.Forms.RadioButton()
        Me.tcpTimeoutGroup = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTCPTimeout = New System.Windows.Forms.TextBox()
        Me.chkSocketTimeout = New System.Windows.Forms.CheckBox()
        Me.chkAutoJoin = New System.Windows.Forms.CheckBox()
        Me.txtLocalPort = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDeviceId = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPassphrase = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSSID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BackgroundWorkerRead = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerStore = New System.ComponentModel.BackgroundWorker()
        Me.AldavoComponent1 = New ALDAVO.ALDAVOComponent(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.udpServerGroup.SuspendLayout()
        Me.tcpServerGroup.SuspendLayout()
        Me.groupStatickIP.SuspendLayout()
        Me.tcpTimeoutGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.btnSaveSetting)
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.txtLog)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.groupStatickIP)
        Me.GroupBox1.Controls.Add(Me.rdStaticIP)
        Me.GroupBox1.Controls.Add(Me.rdDHCP)
        Me.GroupBox1.Controls.Add(Me.tcpTimeoutGroup)
        Me.GroupBox1.Controls.Add(Me.chkSocketTimeout)
        Me.GroupBox1.Controls.Add(Me.chkAutoJoin)
        Me.GroupBox1.Controls.Add(Me.txtLocalPort)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtDeviceId)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtPassphrase)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtSSID)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 11)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(640, 749)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Enter WiFly Module Settings"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(195, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 44)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "Scan for Networks"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnSaveSetting
        '
        Me.btnSaveSetting.Location = New System.Drawing.Point(5, 721)
        Me.btnSaveSetting.Name = "btnSaveSetting"
        Me.btnSaveSetting.Size = New System.Drawing.Size(115, 23)
        Me.btnSaveSetting.TabIndex = 24
        Me.btnSaveSetting.Text = "Save to WiFly"
        Me.btnSaveSetting.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(82, 542)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(410, 30)
        Me.ProgressBar1.TabIndex = 23
        Me.ProgressBar1.Visible = False
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(287, 357)
        Me.txtLog.Margin = New System.Windows.Forms.Padding(2)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLog.Size = New System.Drawing.Size(322, 388)
        Me.txtLog.TabIndex = 22
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(285, 329)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 13)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Log Window"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.udpServerGroup)
        Me.GroupBox3.Controls.Add(Me.rdUDP)
        Me.GroupBox3.Controls.Add(Me.tcpServerGroup)
        Me.GroupBox3.Controls.Add(Me.rdTCP)
        Me.GroupBox3.Location = New System.Drawing.Point(287, 17)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(322, 310)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "MirCC broadcast settings"
        '
        'udpServerGroup
        '
        Me.udpServerGroup.Controls.Add(Me.txtUDPServerPort)
        Me.udpServerGroup.Controls.Add(Me.Label13)
        Me.udpServerGroup.Controls.Add(Me.txtUDPServerIP)
        Me.udpServerGroup.Controls.Add(Me.Label12)
        Me.udpServerGroup.Controls.Add(Me.chkUDPBroadcast)
        Me.udpServerGroup.Location = New System.Drawing.Point(5, 172)
        Me.udpServerGroup.Margin = New System.Windows.Forms.Padding(2)
        Me.udpServerGroup.Name = "udpServerGroup"
        Me.udpServerGroup.Padding = New System.Windows.Forms.Padding(2)
        Me.udpServerGroup.Size = New System.Drawing.Size(203, 128)
        Me.udpServerGroup.TabIndex = 3
        Me.udpServerGroup.TabStop = False
        '
        'txtUDPServerPort
        '
        Me.txtUDPServerPort.Location = New System.Drawing.Point(5, 98)
        Me.txtUDPServerPort.Margin = New System.Windows.Forms.Padding(2)
        Me.txtUDPServerPort.Name = "txtUDPServerPort"
        Me.txtUDPServerPort.Size = New System.Drawing.Size(136, 20)
        Me.txtUDPServerPort.TabIndex = 4
        Me.txtUDPServerPort.Text = "3333"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 81)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Port"
        '
        'txtUDPServerIP
        '
        Me.txtUDPServerIP.Location = New System.Drawing.Point(5, 58)
        Me.txtUDPServerIP.Margin = New System.Windows.Forms.Padding(2)
        Me.txtUDPServerIP.Name = "txtUDPServerIP"
        Me.txtUDPServerIP.Size = New System.Drawing.Size(136, 20)
        Me.txtUDPServerIP.TabIndex = 2
        Me.txtUDPServerIP.Text = "255.255.255.255"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 41)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Server IP"
        '
        'chkUDPBroadcast
        '
        Me.chkUDPBroadcast.AutoSize = True
        Me.chkUDPBroadcast.Checked = True
        Me.chkUDPBroadcast.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUDPBroadcast.Location = New System.Drawing.Point(5, 18)
        Me.chkUDPBroadcast.Margin = New System.Windows.Forms.Padding(2)
        Me.chkUDPBroadcast.Name = "chkUDPBroadcast"
        Me.chkUDPBroadcast.Size = New System.Drawing.Size(121, 17)
        Me.chkUDPBroadcast.TabIndex = 0
        Me.chkUDPBroadcast.Text = "Use UDP broadcast"
        Me.chkUDPBroadcast.UseVisualStyleBackColor = True
        '
        'rdUDP
        '
        Me.rdUDP.AutoSize = True
        Me.rdUDP.Location = New System.Drawing.Point(5, 150)
        Me.rdUDP.Margin = New System.Windows.Forms.Padding(2)
        Me.rdUDP.Name = "rdUDP"
        Me.rdUDP.Size = New System.Drawing.Size(149, 17)
        Me.rdUDP.TabIndex = 2
        Me.rdUDP.Text = "Send Notification via UDP"
        Me.rdUDP.UseVisualStyleBackColor = True
        '
        'tcpServerGroup
        '
        Me.tcpServerGroup.Controls.Add(Me.txtTCPServerPort)
        Me.tcpServerGroup.Controls.Add(Me.Label11)
        Me.tcpServerGroup.Controls.Add(Me.txtTCPServerIP)
        Me.tcpServerGroup.Controls.Add(Me.Label10)
        Me.tcpServerGroup.Location = New System.Drawing.Point(5, 41)
        Me.tcpServerGroup.Margin = New System.Windows.Forms.Padding(2)
        Me.tcpServerGroup.Name = "tcpServerGroup"
        Me.tcpServerGroup.Padding = New System.Windows.Forms.Padding(2)
        Me.tcpServerGroup.Size = New System.Drawing.Size(203, 103)
        Me.tcpServerGroup.TabIndex = 1
        Me.tcpServerGroup.TabStop = False
        '
        'txtTCPServerPort
        '
        Me.txtTCPServerPort.Location = New System.Drawing.Point(5, 76)
        Me.txtTCPServerPort.Margin = New System.Windows.Forms.Padding(2)
        Me.txtTCPServerPort.Name = "txtTCPServerPort"
        Me.txtTCPServerPort.Size = New System.Drawing.Size(136, 20)
        Me.txtTCPServerPort.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(5, 58)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Server Port"
        '
        'txtTCPServerIP
        '
        Me.txtTCPServerIP.Location = New System.Drawing.Point(5, 35)
        Me.txtTCPServerIP.Margin = New System.Windows.Forms.Padding(2)
        Me.txtTCPServerIP.Name = "txtTCPServerIP"
        Me.txtTCPServerIP.Size = New System.Drawing.Size(136, 20)
        Me.txtTCPServerIP.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 18)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Server IP"
        '
        'rdTCP
        '
        Me.rdTCP.AutoSize = True
        Me.rdTCP.Checked = True
        Me.rdTCP.Location = New System.Drawing.Point(5, 18)
        Me.rdTCP.Margin = New System.Windows.Forms.Padding(2)
        Me.rdTCP.Name = "rdTCP"
        Me.rdTCP.Size = New System.Drawing.Size(147, 17)
        Me.rdTCP.TabIndex = 0
        Me.rdTCP.TabStop = True
        Me.rdTCP.Text = "Send Notification via TCP"
        Me.rdTCP.UseVisualStyleBackColor = True
        '
        'groupStatickIP
        '
        Me.groupStatickIP.Controls.Add(Me.Label7)
        Me.groupStatickIP.Controls.Add(Me.txtIPAddress)
        Me.groupStatickIP.Controls.Add(Me.Label8)
        Me.groupStatickIP.Controls.Add(Me.txtGateway)
        Me.groupStatickIP.Controls.Add(Me.txtSubnetMask)
        Me.groupStatickIP.Controls.Add(Me.Label9)
        Me.groupStatickIP.Location = New System.Drawing.Point(5, 345)
        Me.groupStatickIP.Name = "groupStatickIP"
        Me.groupStatickIP.Size = New System.Drawing.Size(250, 154)
        Me.groupStatickIP.TabIndex = 19
        Me.groupStatickIP.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Static IP Address"
        '
        'txtIPAddress
        '
        Me.txtIPAddress.Location = New System.Drawing.Point(15, 38)
        Me.txtIPAddress.Name = "txtIPAddress"
        Me.txtIPAddress.Size = New System.Drawing.Size(217, 20)
        Me.txtIPAddress.TabIndex = 10
        Me.txtIPAddress.Text = "192.168.0.5"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Default Gateway"
        '
        'txtGateway
        '
        Me.txtGateway.Location = New System.Drawing.Point(15, 81)
        Me.txtGateway.Name = "txtGateway"
        Me.txtGateway.Size = New System.Drawing.Size(217, 20)
        Me.txtGateway.TabIndex = 12
        Me.txtGateway.Text = "192.168.0.1"
        '
        'txtSubnetMask
        '
        Me.txtSubnetMask.Location = New System.Drawing.Point(15, 125)
        Me.txtSubnetMask.Name = "txtSubnetMask"
        Me.txtSubnetMask.Size = New System.Drawing.Size(214, 20)
        Me.txtSubnetMask.TabIndex = 14
        Me.txtSubnetMask.Text = "255.255.255.0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 109)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Subnet Mask"
        '
        'rdStaticIP
        '
        Me.rdStaticIP.AutoSize = True
        Me.rdStaticIP.Location = New System.Drawing.Point(4, 323)
        Me.rdStaticIP.Margin = New System.Windows.Forms.Padding(2)
        Me.rdStaticIP.Name = "rdStaticIP"
        Me.rdStaticIP.Size = New System.Drawing.Size(65, 17)
        Me.rdStaticIP.TabIndex = 14
        Me.rdStaticIP.Text = "Static IP"
        Me.rdStaticIP.UseVisualStyleBackColor = True
        '
        'rdDHCP
        '
        Me.rdDHCP.AutoSize = True
        Me.rdDHCP.Checked = True
        Me.rdDHCP.Location = New System.Drawing.Point(4, 300)
        Me.rdDHCP.Margin = New System.Windows.Forms.Padding(2)
        Me.rdDHCP.Name = "rdDHCP"
        Me.rdDHCP.Size = New System.Drawing.Size(55, 17)
        Me.rdDHCP.TabIndex = 13
        Me.rdDHCP.TabStop = True
        Me.rdDHCP.Text = "DHCP"
        Me.rdDHCP.UseVisualStyleBackColor = True
        '
        'tcpTimeoutGroup
        '
        Me.tcpTimeoutGroup.Controls.Add(Me.Label6)
        Me.tcpTimeoutGroup.Controls.Add(Me.Label5)
        Me.tcpTimeoutGroup.Controls.Add(Me.txtTCPTimeout)
        Me.tcpTimeoutGroup.Location = New System.Drawing.Point(5, 233)
        Me.tcpTimeoutGroup.Margin = New System.Windows.Forms.Padding(2)
        Me.tcpTimeoutGroup.Name = "tcpTimeoutGroup"
        Me.tcpTimeoutGroup.Padding = New System.Windows.Forms.Padding(2)
        Me.tcpTimeoutGroup.Size = New System.Drawing.Size(156, 62)
        Me.tcpTimeoutGroup.TabIndex = 10
        Me.tcpTimeoutGroup.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(85, 37)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "sec"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 18)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Socket Timeout"
        '
        'txtTCPTimeout
        '
        Me.txtTCPTimeout.Location = New System.Drawing.Point(4, 34)
        Me.txtTCPTimeout.Margin = New System.Windows.Forms.Padding(2)
        Me.txtTCPTimeout.Name = "txtTCPTimeout"
        Me.txtTCPTimeout.Size = New System.Drawing.Size(76, 20)
        Me.txtTCPTimeout.TabIndex = 0
        '
        'chkSocketTimeout
        '
        Me.chkSocketTimeout.AutoSize = True
        Me.chkSocketTimeout.Location = New System.Drawing.Point(5, 210)
        Me.chkSocketTimeout.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSocketTimeout.Name = "chkSocketTimeout"
        Me.chkSocketTimeout.Size = New System.Drawing.Size(161, 17)
        Me.chkSocketTimeout.TabIndex = 9
        Me.chkSocketTimeout.Text = "Enable TCP Socket Timeout"
        Me.chkSocketTimeout.UseVisualStyleBackColor = True
        '
        'chkAutoJoin
        '
        Me.chkAutoJoin.AutoSize = True
        Me.chkAutoJoin.Checked = True
        Me.chkAutoJoin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoJoin.Location = New System.Drawing.Point(5, 188)
        Me.chkAutoJoin.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAutoJoin.Name = "chkAutoJoin"
        Me.chkAutoJoin.Size = New System.Drawing.Size(155, 17)
        Me.chkAutoJoin.TabIndex = 8
        Me.chkAutoJoin.Text = "Join Network On Power Up"
        Me.chkAutoJoin.UseVisualStyleBackColor = True
        '
        'txtLocalPort
        '
        Me.txtLocalPort.Location = New System.Drawing.Point(5, 164)
        Me.txtLocalPort.Margin = New System.Windows.Forms.Padding(2)
        Me.txtLocalPort.Name = "txtLocalPort"
        Me.txtLocalPort.Size = New System.Drawing.Size(157, 20)
        Me.txtLocalPort.TabIndex = 7
        Me.txtLocalPort.Text = "2101"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 147)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Device Local TCP Port"
        '
        'txtDeviceId
        '
        Me.txtDeviceId.Location = New System.Drawing.Point(5, 124)
        Me.txtDeviceId.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDeviceId.Name = "txtDeviceId"
        Me.txtDeviceId.Size = New System.Drawing.Size(157, 20)
        Me.txtDeviceId.TabIndex = 5
        Me.txtDeviceId.Text = "ALDAVO-WiFly"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 106)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Enter Device Name(optional)"
        '
        'txtPassphrase
        '
        Me.txtPassphrase.Location = New System.Drawing.Point(5, 83)
        Me.txtPassphrase.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPassphrase.Name = "txtPassphrase"
        Me.txtPassphrase.Size = New System.Drawing.Size(157, 20)
        Me.txtPassphrase.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 66)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Enter Network Passphrase"
        '
        'txtSSID
        '
        Me.txtSSID.Location = New System.Drawing.Point(5, 46)
        Me.txtSSID.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSSID.Name = "txtSSID"
        Me.txtSSID.Size = New System.Drawing.Size(157, 20)
        Me.txtSSID.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 28)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter Network SSID"
        '
        'BackgroundWorkerRead
        '
        Me.BackgroundWorkerRead.WorkerReportsProgress = True
        Me.BackgroundWorkerRead.WorkerSupportsCancellation = True
        '
        'BackgroundWorkerStore
        '
        Me.BackgroundWorkerStore.WorkerReportsProgress = True
        Me.BackgroundWorkerStore.WorkerSupportsCancellation = True
        '
        'AldavoComponent1
        '
        Me.AldavoComponent1.BaudRate = 115200
        Me.AldavoComponent1.IPAddress = "192.168.0.104"
        Me.AldavoComponent1.IsTwoWay = True
        Me.AldavoComponent1.Port = 2101
        Me.AldavoComponent1.PortName = "COM4"
        Me.AldavoComponent1.ReadTimeOut = 100
        Me.AldavoComponent1.UsingComPort = True
        '
        'frmWiFlyMirccConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(661, 769)
        Me.Controls.Add(Me.GroupBox1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmWiFlyMirccConfig"
        Me.Text = "frmWiFlyMirccConfig"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.udpServerGroup.ResumeLayout(False)
        Me.udpServerGroup.PerformLayout()
        Me.tcpServerGroup.ResumeLayout(False)
        Me.tcpServerGroup.PerformLayout()
        Me.groupStatickIP.ResumeLayout(False)
        Me.groupStatickIP.PerformLayout()
        Me.tcpTimeoutGroup.ResumeLayout(False)
        Me.tcpTimeoutGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSSID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPassphrase As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDeviceId As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLocalPort As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkAutoJoin As System.Windows.Forms.CheckBox
    Friend WithEvents chkSocketTimeout As System.Windows.Forms.CheckBox
    Friend WithEvents tcpTimeoutGroup As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTCPTimeout As System.Windows.Forms.TextBox
    Friend WithEvents rdStaticIP As System.Windows.Forms.RadioButton
    Friend WithEvents rdDHCP As System.Windows.Forms.RadioButton
    Friend WithEvents groupStatickIP As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtGateway As System.Windows.Forms.TextBox
    Friend WithEvents txtSubnetMask As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents udpServerGroup As System.Windows.Forms.GroupBox
    Friend WithEvents txtUDPServerPort As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtUDPServerIP As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkUDPBroadcast As System.Windows.Forms.CheckBox
    Friend WithEvents rdUDP As System.Windows.Forms.RadioButton
    Friend WithEvents tcpServerGroup As System.Windows.Forms.GroupBox
    Friend WithEvents txtTCPServerPort As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTCPServerIP As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rdTCP As System.Windows.Forms.RadioButton
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSaveSetting As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorkerRead As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorkerStore As System.ComponentModel.BackgroundWorker
    Friend WithEvents AldavoComponent1 As ALDAVO.ALDAVOComponent
End Class
End Namespace
