Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigLantronix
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtGateway = New System.Windows.Forms.TextBox()
        Me.txtNewIP = New System.Windows.Forms.TextBox()
        Me.rdDHCP = New System.Windows.Forms.RadioButton()
        Me.rdStaticIP = New System.Windows.Forms.RadioButton()
        Me.txtCurrentIPAddress = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtGateway)
        Me.GroupBox1.Controls.Add(Me.txtNewIP)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 110)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(307, 76)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Network"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Gateway"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "IP Address"
        '
        'txtGateway
        '
        Me.txtGateway.Location = New System.Drawing.Point(92, 48)
        Me.txtGateway.Name = "txtGateway"
        Me.txtGateway.Size = New System.Drawing.Size(201, 20)
        Me.txtGateway.TabIndex = 0
        Me.txtGateway.Text = "192.168.1.1"
        '
        'txtNewIP
        '
        Me.txtNewIP.Location = New System.Drawing.Point(92, 22)
        Me.txtNewIP.Name = "txtNewIP"
        Me.txtNewIP.Size = New System.Drawing.Size(201, 20)
        Me.txtNewIP.TabIndex = 0
        Me.txtNewIP.Text = "192.168.1.199"
        '
        'rdDHCP
        '
        Me.rdDHCP.AutoSize = True
        Me.rdDHCP.Checked = True
        Me.rdDHCP.Location = New System.Drawing.Point(16, 64)
        Me.rdDHCP.Name = "rdDHCP"
        Me.rdDHCP.Size = New System.Drawing.Size(85, 17)
        Me.rdDHCP.TabIndex = 1
        Me.rdDHCP.TabStop = True
        Me.rdDHCP.Text = "Using DHCP"
        Me.rdDHCP.UseVisualStyleBackColor = True
        '
        'rdStaticIP
        '
        Me.rdStaticIP.AutoSize = True
        Me.rdStaticIP.Location = New System.Drawing.Point(16, 87)
        Me.rdStaticIP.Name = "rdStaticIP"
        Me.rdStaticIP.Size = New System.Drawing.Size(136, 17)
        Me.rdStaticIP.TabIndex = 1
        Me.rdStaticIP.TabStop = True
        Me.rdStaticIP.Text = "Using Static IP Address"
        Me.rdStaticIP.UseVisualStyleBackColor = True
        '
        'txtCurrentIPAddress
        '
        Me.txtCurrentIPAddress.Location = New System.Drawing.Point(122, 18)
        Me.txtCurrentIPAddress.Name = "txtCurrentIPAddress"
        Me.txtCurrentIPAddress.Size = New System.Drawing.Size(110, 20)
        Me.txtCurrentIPAddress.TabIndex = 0
        Me.txtCurrentIPAddress.Text = "192.168.1.150"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Current IP Address"
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(108, 208)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(82, 20)
        Me.txtPort.TabIndex = 0
        Me.txtPort.Text = "2101"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(35, 211)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Port"
        '
        'btnChange
        '
        Me.btnChange.Location = New System.Drawing.Point(38, 254)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(271, 98)
        Me.btnChange.TabIndex = 2
        Me.btnChange.Text = "Configure Module" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Make sure reset module before run this pro" & _
    "gram!"
        Me.btnChange.UseVisualStyleBackColor = True
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(341, 34)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtLog.Size = New System.Drawing.Size(417, 326)
        Me.txtLog.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(347, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Log"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(247, 15)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(76, 25)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'frmConfigLantronix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(776, 372)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.rdStaticIP)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.rdDHCP)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.txtCurrentIPAddress)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfigLantronix"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lantronix Ethernet Configure"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNewIP As System.Windows.Forms.TextBox
    Friend WithEvents rdDHCP As System.Windows.Forms.RadioButton
    Friend WithEvents rdStaticIP As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtGateway As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrentIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
End Class
End Namespace
