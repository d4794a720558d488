Namespace WindowsApplication1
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmbPortName = New System.Windows.Forms.ComboBox()
        Me.lbBaudrate = New System.Windows.Forms.Label()
        Me.cmbBaudrate = New System.Windows.Forms.ComboBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.groupNetwork = New System.Windows.Forms.GroupBox()
        Me.txtIP = New System.Windows.Forms.TextBox()
        Me.lbPort = New System.Windows.Forms.Label()
        Me.txtNetworkPort = New System.Windows.Forms.TextBox()
        Me.lbIP = New System.Windows.Forms.Label()
        Me.rdComPort = New System.Windows.Forms.RadioButton()
        Me.rdNetwork = New System.Windows.Forms.RadioButton()
        Me.rdProXRServer = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.listViewDevices = New System.Windows.Forms.ListView()
        Me.IP = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Mac = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DevInfo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FirmwareVersion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.groupNetwork.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbPortName)
        Me.GroupBox3.Controls.Add(Me.lbBaudrate)
        Me.GroupBox3.Controls.Add(Me.cmbBaudrate)
        Me.GroupBox3.Controls.Add(Me.label1)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 28)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(550, 56)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'cmbPortName
        '
        Me.cmbPortName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPortName.DropDownWidth = 400
        Me.cmbPortName.FormattingEnabled = True
        Me.cmbPortName.Location = New System.Drawing.Point(74, 19)
        Me.cmbPortName.Name = "cmbPortName"
        Me.cmbPortName.Size = New System.Drawing.Size(174, 21)
        Me.cmbPortName.TabIndex = 2
        '
        'lbBaudrate
        '
        Me.lbBaudrate.AutoSize = True
        Me.lbBaudrate.Location = New System.Drawing.Point(304, 25)
        Me.lbBaudrate.Name = "lbBaudrate"
        Me.lbBaudrate.Size = New System.Drawing.Size(50, 13)
        Me.lbBaudrate.TabIndex = 4
        Me.lbBaudrate.Text = "Baudrate"
        '
        'cmbBaudrate
        '
        Me.cmbBaudrate.FormattingEnabled = True
        Me.cmbBaudrate.Items.AddRange(New Object() {"9600", "38400", "57600", "115200"})
        Me.cmbBaudrate.Location = New System.Drawing.Point(360, 22)
        Me.cmbBaudrate.Name = "cmbBaudrate"
        Me.cmbBaudrate.Size = New System.Drawing.Size(174, 21)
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
        'groupNetwork
        '
        Me.groupNetwork.Controls.Add(Me.txtIP)
        Me.groupNetwork.Controls.Add(Me.lbPort)
        Me.groupNetwork.Controls.Add(Me.txtNetworkPort)
        Me.groupNetwork.Controls.Add(Me.lbIP)
        Me.groupNetwork.Location = New System.Drawing.Point(12, 116)
        Me.groupNetwork.Name = "groupNetwork"
        Me.groupNetwork.Size = New System.Drawing.Size(550, 56)
        Me.groupNetwork.TabIndex = 13
        Me.groupNetwork.TabStop = False
        '
        'txtIP
        '
        Me.txtIP.Location = New System.Drawing.Point(74, 20)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(165, 20)
        Me.txtIP.TabIndex = 12
        Me.txtIP.Text = "192.168.0.104"
        '
        'lbPort
        '
        Me.lbPort.Location = New System.Drawing.Point(299, 24)
        Me.lbPort.Name = "lbPort"
        Me.lbPort.Size = New System.Drawing.Size(61, 17)
        Me.lbPort.TabIndex = 9
        Me.lbPort.Text = "Listen Port"
        Me.lbPort.Visible = False
        '
        'txtNetworkPort
        '
        Me.txtNetworkPort.Location = New System.Drawing.Point(360, 22)
        Me.txtNetworkPort.Name = "txtNetworkPort"
        Me.txtNetworkPort.Size = New System.Drawing.Size(174, 20)
        Me.txtNetworkPort.TabIndex = 11
        Me.txtNetworkPort.Text = "2101"
        Me.txtNetworkPort.Visible = False
        '
        'lbIP
        '
        Me.lbIP.Location = New System.Drawing.Point(13, 22)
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
        Me.rdNetwork.Location = New System.Drawing.Point(12, 100)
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
        Me.rdProXRServer.Location = New System.Drawing.Point(12, 189)
        Me.rdProXRServer.Name = "rdProXRServer"
        Me.rdProXRServer.Size = New System.Drawing.Size(79, 17)
        Me.rdProXRServer.TabIndex = 14
        Me.rdProXRServer.Text = "ZETH-NET"
        Me.rdProXRServer.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.listViewDevices)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 205)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(550, 150)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'listViewDevices
        '
        Me.listViewDevices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IP, Me.Mac, Me.DevInfo, Me.FirmwareVersion})
        Me.listViewDevices.Enabled = False
        Me.listViewDevices.FullRowSelect = True
        Me.listViewDevices.HideSelection = False
        Me.listViewDevices.Location = New System.Drawing.Point(16, 19)
        Me.listViewDevices.Name = "listViewDevices"
        Me.listViewDevices.Size = New System.Drawing.Size(518, 124)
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
        Me.Mac.Text = "Mac Address"
        Me.Mac.Width = 140
        '
        'DevInfo
        '
        Me.DevInfo.Text = "Device Infomation"
        Me.DevInfo.Width = 200
        '
        'FirmwareVersion
        '
        Me.FirmwareVersion.Text = "FirmwareVersion"
        Me.FirmwareVersion.Width = 228
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(156, 361)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(339, 361)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frmSelectConnection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 392)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.rdComPort)
        Me.Controls.Add(Me.groupNetwork)
        Me.Controls.Add(Me.rdNetwork)
        Me.Controls.Add(Me.rdProXRServer)
        Me.Name = "frmSelectConnection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Connection"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.groupNetwork.ResumeLayout(False)
        Me.groupNetwork.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents GroupBox3 As GroupBox
    Private WithEvents cmbPortName As ComboBox
    Private WithEvents lbBaudrate As Label
    Private WithEvents cmbBaudrate As ComboBox
    Private WithEvents label1 As Label
    Private WithEvents groupNetwork As GroupBox
    Private WithEvents txtIP As TextBox
    Private WithEvents lbPort As Label
    Private WithEvents txtNetworkPort As TextBox
    Private WithEvents lbIP As Label
    Private WithEvents rdComPort As RadioButton
    Private WithEvents rdNetwork As RadioButton
    Private WithEvents rdProXRServer As RadioButton
    Private WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnOK As Button
    Friend WithEvents Button2 As Button
    Private WithEvents listViewDevices As ListView
    Private WithEvents IP As ColumnHeader
    Private WithEvents Mac As ColumnHeader
    Private WithEvents FirmwareVersion As ColumnHeader
    Friend WithEvents DevInfo As ColumnHeader
End Class
End Namespace
