' Lets the user pick how the program reaches a device: a serial port with a baud rate, a typed IP
' address and TCP port, or a device found on the network. On load it fills the port list and
' starts two discovery objects, whose callbacks feed OnGetIpAndMac, which keeps mDeviceList and
' the list view rows parallel by index. The public properties read and write the controls
' directly, so a caller sets them before showing the dialog and reads them after OK. Other buttons
' open setup forms or outside processes seeded with the current port and baud text. Discovery is
' stopped when the form closes, and UDP discovery is paused while the pairing form is open.
Imports System.IO
Imports MirrorModulePairUtility
Imports StartCommOp
Imports System.Net
Imports System.Net.Sockets

Namespace ConfigurationUtility
Public Class frmSelectConnection

    ''' <summary>
    ''' Reads and writes the combo's text rather than its selected item, so a name that is not in
    ''' the list is kept as typed.
    ''' </summary>
    Public Property PortName() As String
        Get
            Return cmbPortName.Text
        End Get
        Set(value As String)
            cmbPortName.Text = value
        End Set
    End Property

    Public Property Baudrate() As Integer
        Get
            ' Convert.ToInt32 throws a FormatException when the combo text is not a whole number,
            ' so callers read this only after valid input.
            Return Convert.ToInt32(cmbBaudrate.Text)
        End Get
        Set(value As Integer)
            cmbBaudrate.Text = value.ToString
        End Set
    End Property

    Public Property HighSpeedNetworkProfile() As Boolean
        Get
            Return chkHighSpeedNetworkProfile.Checked
        End Get
        Set(value As Boolean)
            chkHighSpeedNetworkProfile.Checked = value
        End Set
    End Property

    Public Property IPAddress() As String
        Get
            Return txtIP.Text
        End Get
        Set(value As String)
            txtIP.Text = value
        End Set
    End Property

    Public Property PortNumber() As Integer
        Get
            ' Throws in the same way as Baudrate when the port box holds anything other than a
            ' whole number.
            Return Convert.ToInt32(txtNetworkPort.Text)
        End Get
        Set(value As Integer)
            txtNetworkPort.Text = value.ToString
        End Set
    End Property

    Public Property UsingSerialPort() As Boolean
        Get
            Return rdComPort.Checked
        End Get
        Set(value As Boolean)
            ' Setting False selects the typed-network option and clears the discovered-device
            ' option, so False never means a ProXR server row was chosen.
            rdComPort.Checked = value
            rdNetwork.Checked = Not value
            rdProXRServer.Checked = False
        End Set
    End Property

    Private aldavoObj As UDPNetwork = Nothing
    Private wiflyObj As WiflyDiscovery = Nothing
    ''' <summary>
    ''' Holds one ProXRDeviceInfo per list view row in the same order, so index i here is row i in
    ''' listViewDevices; both are only ever appended to or replaced at the same index.
    ''' </summary>
    Private mDeviceList As New ArrayList
    ''' <summary>
    ''' Parallel to cmbPortName.Items, which FillComPortList builds from it; the owner-draw handler
    ''' indexes it with the item index.
    ''' </summary>
    Private mSerialPortInfos() As ALDAVO.SerialDeviceInfo
    ''' <summary>
    ''' Shared so other code can read the checkbox state without a reference to this form;
    ''' SparkCore_CheckedChanged keeps it current.
    ''' </summary>
    Public Shared SparkCoreChecked As Boolean = False

    ''' <summary>
    ''' Discovery reports may arrive on background threads; reports that arrive while the form is
    ''' not created are dropped rather than touching controls.
    ''' </summary>
    Private Sub OnGetIpAndMac(ByVal info As ProXRDeviceInfo)
        If Not Me.Created Then
            Return
        End If
        If Me.InvokeRequired Then
            ' BeginInvoke queues the same call on the UI thread without blocking the discovery
            ' thread, and the second pass then takes the Else branch.
            Dim d As New UpdateMessageHandler(AddressOf OnGetIpAndMac)
            Me.BeginInvoke(d, info)
        Else
            Dim same As Boolean = False
            For i As Integer = 0 To mDeviceList.Count - 1
                Dim mInfo As ProXRDeviceInfo = CType(mDeviceList.Item(i), ProXRDeviceInfo)
                ' A repeat report from a known device replaces its entry and row in place, so each
                ' device appears once however often it answers.
                If mInfo.IsSameDevice(info) Then
                    mDeviceList.Item(i) = info
                    UpdateListView(i, info)
                    same = True
                    Exit For
                End If
            Next

            If Not same Then
                mDeviceList.Add(info)
                AppendToListView(info)
            End If
        End If
    End Sub

    Private Sub AppendToListView(ByVal info As ProXRDeviceInfo)
        Dim item = New ListViewItem(info.GetDescription)
        listViewDevices.Items.Add(item)
        ' The first discovered device enables the server option and the list, which otherwise stay
        ' as the designer left them.
        rdProXRServer.Enabled = True
        listViewDevices.Enabled = True
    End Sub

    Private Sub UpdateListView(ByVal id As Integer, ByVal info As ProXRDeviceInfo)
        ' Assigning a new ListViewItem drops the old selection, so it is saved first and restored
        ' after the swap.
        Dim isSelected As Boolean = listViewDevices.Items(id).Selected
        listViewDevices.Items.Item(id) = New ListViewItem(info.GetDescription)
        listViewDevices.Items(id).Selected = isSelected
    End Sub

    Private Sub listViewDevices_DoubleClick(sender As Object, e As EventArgs) Handles listViewDevices.DoubleClick
        OpenWebPage()
    End Sub

    Private Sub OpenWebPage()
        If listViewDevices.SelectedItems.Count = 1 Then
            Dim address As String
            If listViewDevices.SelectedItems(0).Text.Contains(":") Then
                address = "http://" & listViewDevices.SelectedItems(0).Text.Split(CChar(":"))(0)
            Else
                address = "http://" & listViewDevices.SelectedItems(0).Text
            End If

            Try
                Process.Start(address)
            Catch
            End Try
        End If
    End Sub

    Private Sub FillComPortList()
        ' When EnumPorts returns Nothing, the list stays cleared and the current text is left
        ' untouched.
        mSerialPortInfos = ALDAVO.ListPorts.EnumPorts()
        cmbPortName.Items.Clear()
        If (mSerialPortInfos IsNot Nothing) Then
            For i As Integer = 0 To mSerialPortInfos.Length - 1
                cmbPortName.Items.Add(mSerialPortInfos(i).PortName)
            Next
            ' With no name preset and at least one port found, the first port is selected;
            ' otherwise the preset name is written back so it survives the Items.Clear above.
            If (cmbPortName.Items.Count > 0) And (PortName = String.Empty) Then
                cmbPortName.SelectedIndex = 0
            Else
                cmbPortName.Text = PortName
            End If
        End If
    End Sub

    Private Sub frmSelectConnection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The relative path is resolved against the process's current directory, so the extra
        ' buttons depend on where the program was started.
        If File.Exists("ActivateDevice.exe") Then
            btnWiFiALDAVO.Visible = True
            btnTEST.Visible = True
        Else
            btnWiFiALDAVO.Visible = False
            btnTEST.Visible = False
        End If

        FillComPortList()
        aldavoObj = New UDPNetwork
        ' Both discovery objects share one handler, so a device reported by either is merged
        ' through IsSameDevice into the same list.
        aldavoObj.OnGetIpAndMac = New UpdateMessageHandler(AddressOf OnGetIpAndMac)
        aldavoObj.Start()

        wiflyObj = New WiflyDiscovery
        wiflyObj.OnGetIpAndMac = New UpdateMessageHandler(AddressOf OnGetIpAndMac)
        wiflyObj.Start()
    End Sub

    Private Sub frmSelectConnection_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Stopping discovery here keeps callbacks from arriving for a form that is going away;
        ' OnGetIpAndMac also checks Created for reports that are already queued.
        aldavoObj.Stop()
        wiflyObj.Stop()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If rdProXRServer.Checked And listViewDevices.SelectedIndices.Count = 0 Then
            MsgBox("Please select ProXR Server device from list")
            ' Resetting DialogResult to None keeps the modal dialog open so the user can pick a
            ' row.
            Me.DialogResult = System.Windows.Forms.DialogResult.None
        End If
        ' A "host:port" row supplies both values; a bare host either opens its web page for a
        ' WiNet device, keeping the dialog open, or gets port 2101.
        If rdProXRServer.Checked And (listViewDevices.SelectedIndices.Count = 1) Then
            If (listViewDevices.SelectedItems(0).Text.Contains(":")) Then
                IPAddress = listViewDevices.SelectedItems(0).Text.Split(CChar(":"))(0)
                PortNumber = Integer.Parse(listViewDevices.SelectedItems(0).Text.Split(CChar(":"))(1))
            Else
                If listViewDevices.SelectedItems(0).SubItems(2).Text.Trim = "WiNet" Then
                    OpenWebPage()
                    Me.DialogResult = System.Windows.Forms.DialogResult.None
                Else
                    IPAddress = listViewDevices.SelectedItems(0).Text
                    PortNumber = 2101
                End If
            End If
            ' Clears the serial choice so callers reading UsingSerialPort see a network connection
            ' built from the row.
            UsingSerialPort = False
        End If
    End Sub

    ''' <summary>
    ''' The combo is owner-drawn so each entry shows the port's FriendName from mSerialPortInfos
    ''' instead of the bare port name stored in Items.
    ''' </summary>
    Private Sub cmbPortName_DrawItem(sender As Object, e As DrawItemEventArgs) Handles cmbPortName.DrawItem
        e.DrawBackground()
        ' The edit area with no item selected is drawn with index -1 and gets no text.
        If e.Index >= 0 Then e.Graphics.DrawString(mSerialPortInfos(e.Index).FriendName, e.Font, Brushes.Black, e.Bounds)
        e.DrawFocusRectangle()
    End Sub

    ''' <summary>
    ''' Clicking the device list, or entering a field below, selects the matching connection option,
    ''' so the radios follow whatever the user touched last.
    ''' </summary>
    Private Sub listViewDevices_Click(sender As System.Object, e As System.EventArgs) Handles listViewDevices.Click
        rdProXRServer.Checked = True
    End Sub

    Private Sub txtIP_Enter(sender As System.Object, e As System.EventArgs) Handles txtIP.Enter, txtNetworkPort.Enter
        rdNetwork.Checked = True
    End Sub

    Private Sub cmbPortName_Enter(sender As Object, e As System.EventArgs) Handles cmbPortName.Enter, cmbBaudrate.Enter
        rdComPort.Checked = True
    End Sub

    Private Sub btnZigBeeSetting_Click(sender As System.Object, e As System.EventArgs) Handles btnZigBeeSetting.Click
        Dim frm As New frmSelectZigBee
        ' Integer.Parse throws if the baud text is not numeric. The port is opened before the
        ' modal dialog and closed after it returns.
        frm.AldavoComponent1.BaudRate = Integer.Parse(cmbBaudrate.Text)
        frm.AldavoComponent1.UsingComPort = True
        frm.AldavoComponent1.PortName = cmbPortName.Text
        frm.AldavoComponent1.OpenPort()
        frm.ShowDialog()
        frm.AldavoComponent1.ClosePort()
    End Sub

    Private Sub btnWiFiALDAVO_Click(sender As System.Object, e As System.EventArgs) Handles btnWiFiALDAVO.Click
        Dim frm As New frmALDAVOWiFlyConfig
        ' Hands over the raw combo text without parsing, so any text is passed on as typed.
        frm.cmbBaud.Text = cmbBaudrate.Text
        frm.cmbPort.Text = cmbPortName.Text
        frm.ShowDialog()
    End Sub

    Private Sub btnWiFiSettings_Click(sender As System.Object, e As System.EventArgs) Handles btnWiFiSettings.Click
        Dim form As New frmWiFlyMirccConfig
        ' Seeds the Wi-Fi setup form from the serial fields, with a fixed TCP port of 2101, and
        ' tells it which connection option is chosen.
        form.baudrate = Integer.Parse(cmbBaudrate.Text)
        form.PortName = cmbPortName.Text
        form.TcpPort = 2101
        form.IpAddress = "1.2.3.4"
        If (rdComPort.Checked) Then
            form.UsingComPort = True
        Else
            form.UsingComPort = False
        End If
        form.ShowDialog()
    End Sub

    Private Sub btnTEST_Click(sender As System.Object, e As System.EventArgs) Handles btnTEST.Click
        Dim form As New frmRelay_Quality
        form.ShowDialog()

        ' Repaints this form after the modal test form closes.
        Me.Refresh()
    End Sub

    Private Sub P06C1_250HS_Click(sender As System.Object, e As System.EventArgs) Handles P06C1_250HS.Click

        ' Runs an outside programming tool with fixed paths and waits for it to exit, so this form
        ' does not respond until the tool closes.
        Dim p As New Process()
        Dim pi As New ProcessStartInfo()
        pi.FileName = "C:\Users\Public\Documents\Mikroelektronika\mikroProg Suite For PIC\mikroProg Suite for PIC.exe"
        pi.Arguments = "-w -pPIC30F3012 -v -f""C:\ALDAVO\IOLight\Firmware\P06C1-250HS\P06C1-250HS.hex"""
        p.StartInfo = pi
        p.Start()
        p.WaitForExit()
    End Sub

    ''' <summary>
    ''' Same as the handler above, differing only in the firmware file passed to the tool.
    ''' </summary>
    Private Sub P04C1_200HS_Click(sender As System.Object, e As System.EventArgs) Handles P04C1_200HS.Click
        Dim ps As New Process()
        Dim pis As New ProcessStartInfo()
        pis.FileName = "C:\Users\Public\Documents\Mikroelektronika\mikroProg Suite For PIC\mikroProg Suite for PIC.exe"
        pis.Arguments = "-w -pPIC30F3012 -v -f""C:\ALDAVO\IOLight\Firmware\P04C1-200HS\P04C1-200HS.hex"""
        ps.StartInfo = pis
        ps.Start()
        ps.WaitForExit()
    End Sub


    ''' <summary>
    ''' Same as the two handlers above, differing only in the firmware file passed to the tool.
    ''' </summary>
    Private Sub P02C1_200HS_Click(sender As System.Object, e As System.EventArgs) Handles P02C1_200HS.Click
        Dim ps As New Process()
        Dim pis As New ProcessStartInfo()
        pis.FileName = "C:\Users\Public\Documents\Mikroelektronika\mikroProg Suite For PIC\mikroProg Suite for PIC.exe"
        pis.Arguments = "-w -pPIC30F3012 -v -f""C:\ALDAVO\IOLight\Firmware\P02C1-200HS\P02C1-200HS.hex"""
        ps.StartInfo = pis
        ps.Start()
        ps.WaitForExit()
    End Sub

    Private Sub MXMCPairing_Click(sender As System.Object, e As System.EventArgs) Handles MXMCPairing.Click
        ' UDP discovery is stopped for as long as the modal pairing form is open and is restarted
        ' when it closes.
        aldavoObj.Stop()
        Dim frm As New frmListDevices
        frm.ShowDialog()
        aldavoObj.Start()
    End Sub

    ''' <summary>
    ''' Any failure to open the address is ignored.
    ''' </summary>
    Public Sub LinkTo(ByVal Address As String)
        Try
            Process.Start(Address)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        LinkTo("http://guides.example/QSG/Base_Station_Quick_Start_Guide.pdf")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        LinkTo("http://guides.example/QSG/ALDAVO_Hardware_Reference_Quick_Start_Guide.pdf")
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        LinkTo("http://guides.example/QSG/802.15.4_Quick_Start_Guide.pdf")
    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        LinkTo("http://guides.example/QSG/Bluetooth_Quick_Start_Guide.pdf")
    End Sub

    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        LinkTo("http://guides.example/QSG/XSC_Quick_Start_Guide.pdf")
    End Sub

    Private Sub LinkLabel6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        LinkTo("http://guides.example/QSG/ZigBee_Mesh_Quick_Start_Guide.pdf")
    End Sub

    Private Sub LinkLabel7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        LinkTo("http://guides.example/QSG/ZRS_RS-232_Quick_Start_Guide.pdf")
    End Sub

    Private Sub LinkLabel8_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        LinkTo("http://guides.example/QSG/ZUSB_Quick_Start_Guide.pdf")
    End Sub

    Private Sub LinkLabel9_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        LinkTo("http://guides.example/QSG/Ethernet_LanX_Quick_Start_Guide.pdf")
    End Sub

    Private Sub LinkLabel10_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        LinkTo("http://guides.example/QSG/Ethernet_Web-i_Quick_Start_Guide.pdf")
    End Sub

    Private Sub LinkLabel11_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked
        LinkTo("http://guides.example/QSG/Wi-Fi_Quick_Start_Guide.pdf")
    End Sub

    Private Sub MORE_Click(sender As System.Object, e As System.EventArgs) Handles MORE.Click
        ' Toggles between a tall layout that reaches the bottom of GroupBox4 and a short one that
        ' ends below the OK button, each with a 54-pixel margin.
        If MORE.Text = "MORE" Then
            MORE.Text = "LESS"
            Me.Height = GroupBox4.Top + GroupBox4.Height + 54
        Else
            MORE.Text = "MORE"
            Me.Height = btnOK.Top + btnOK.Height + 54
        End If
    End Sub

    Private Sub btnCommOperator_Click(sender As System.Object, e As System.EventArgs) Handles btnCommOperator.Click
        ' The first value becomes the number after the first colon; the rest are joined with
        ' commas.
        StartCommOperator(-1, 254, 33)
    End Sub

    ''' <summary>
    ''' Builds one argument string for the launcher. For example, serial COM3 at 115200 with (-1,
    ''' 254, 33) gives "-ncdcom COM3,115200:-1:254,33,", with a trailing comma after every value
    ''' after the first.
    ''' </summary>
    Private Sub StartCommOperator(ByVal ParamArray params() As Integer)
        Dim commParams As String
        Dim subParams As String
        Dim param As String = "-ncdcom " + cmbPortName.Text + "," + cmbBaudrate.Text
        If rdComPort.Checked = False Then
            If rdProXRServer.Checked And (listViewDevices.SelectedIndices.Count = 0) Then
                MsgBox("Please select ProXR Server device from list")
                Exit Sub
            End If
            If rdProXRServer.Checked And (listViewDevices.SelectedIndices.Count = 1) Then
                ' A row of "address:port" gives both, as btnOK_Click takes them.
                IPAddress = listViewDevices.SelectedItems(0).Text.Split(CChar(":"))(0)
                If listViewDevices.SelectedItems(0).Text.Contains(":") Then PortNumber = Integer.Parse(listViewDevices.SelectedItems(0).Text.Split(CChar(":"))(1))
                UsingSerialPort = False
                ' Reads the port from txtNetworkPort, which the PortNumber setter just updated
                ' when the row held a port; a bare host keeps whatever port was typed.
                param = "-ncdtcp " + IPAddress + "," + txtNetworkPort.Text
            Else
                ' Typed-network mode uses the text boxes as they stand, without checking them.
                param = "-ncdtcp " + txtIP.Text + "," + txtNetworkPort.Text
            End If
        End If

        Dim num As Integer = params(0)
        subParams = ""
        For num2 As Integer = 1 To UBound(params)
            subParams = subParams & params(num2) & ","
        Next
        commParams = param + ":" + CStr(num) + ":" + subParams
        StartCommOp.CommOpStarter.StartCommOperator(commParams)
    End Sub

    Private Sub btnLantronixEthSetup_Click(sender As System.Object, e As System.EventArgs) Handles btnLantronixEthSetup.Click
        Dim frm As New frmConfigLantronix
        frm.ShowDialog()
    End Sub

    Private Sub btnMirCCWiFiSetup_Click(sender As System.Object, e As System.EventArgs) Handles btnMirCCWiFiSetup.Click
        Dim frm As New frmWiFlyMirccConfig
        frm.baudrate = Integer.Parse(cmbBaudrate.Text)
        frm.PortName = cmbPortName.Text
        frm.TcpPort = 2101
        frm.IpAddress = "1.2.3.4"
        If (rdComPort.Checked) Then
            frm.UsingComPort = True
        Else
            frm.UsingComPort = False
        End If
        frm.ShowDialog()
    End Sub

    Private Sub btnPortForward_Click(sender As System.Object, e As System.EventArgs) Handles btnPortForward.Click
        Dim frm As New frmPortForwardSetting
        ' With one server row selected, the port-forward form gets that row's host and port: the
        ' port in the row if present, 80 for a WiNet device, otherwise 2101; with no row selected
        ' it opens with its own defaults.
        If rdProXRServer.Checked And (listViewDevices.SelectedIndices.Count = 1) Then
            If (listViewDevices.SelectedItems(0).Text.Contains(":")) Then
                frm.IPAddress = listViewDevices.SelectedItems(0).Text.Split(CChar(":"))(0)
                frm.Port = Integer.Parse(listViewDevices.SelectedItems(0).Text.Split(CChar(":"))(1))
            Else
                If listViewDevices.SelectedItems(0).SubItems(2).Text.Trim = "WiNet" Then
                    frm.IPAddress = listViewDevices.SelectedItems(0).Text
                    frm.Port = 80
                Else
                    frm.IPAddress = listViewDevices.SelectedItems(0).Text
                    frm.Port = 2101
                End If
            End If
        End If
        frm.ShowDialog()
    End Sub

    Private Sub btnModemSetup_Click(sender As System.Object, e As System.EventArgs) Handles btnModemSetup.Click
        Dim frm As New frmModemSetup
        ' Passes the port name text as typed; it is not checked against the enumerated ports.
        frm.ComPort = cmbPortName.Text
        frm.ShowDialog()
    End Sub

    Private Sub btnBluetoothSettings_Click(sender As System.Object, e As System.EventArgs) Handles btnBluetoothSettings.Click
        Dim frm As New frmBlueToothSetup()
        frm.ComPort = cmbPortName.Text
        frm.ShowDialog()
    End Sub

    Private Sub btnResetZigBeeBridge_Click(sender As System.Object, e As System.EventArgs) Handles btnResetZigBeeBridge.Click
        If rdProXRServer.Checked And (listViewDevices.SelectedIndices.Count = 1) AndAlso listViewDevices.SelectedItems.Count = 1 Then
            Dim address As String
            If listViewDevices.SelectedItems(0).Text.Contains(":") Then
                address = "http://" & listViewDevices.SelectedItems(0).Text.Split(CChar(":"))(0)
            Else
                address = "http://" & listViewDevices.SelectedItems(0).Text
            End If

            ' Builds the device's restart URL from the host part of the selected row, in the same
            ' way as OpenWebPage, and opens it with the default handler, ignoring any failure.
            address = address & "/cgi-bin/restartZigbeeService.py"

            Try
                Process.Start(address)
            Catch
            End Try
        End If
    End Sub

    Private Sub ConnectS3B_Click(sender As Object, e As EventArgs) Handles ConnectS3B.Click

    End Sub

    Private Sub SparkCore_CheckedChanged(sender As Object, e As EventArgs) Handles SparkCore.CheckedChanged
        ' Checking the box also selects the typed-network option; unchecking it leaves the radios
        ' unchanged.
        SparkCoreChecked = SparkCore.Checked
        If (SparkCoreChecked) Then
            rdNetwork.Checked = True
        End If
    End Sub

    Private Sub btnLightDimmerRecover_Click(sender As Object, e As EventArgs) Handles btnLightDimmerRecover.Click
        Dim frm As New frmLightDimmerRecover
        ' Passes the port name text to the recovery form, which opens as a modal dialog.
        frm.ComPort = cmbPortName.Text
        frm.ShowDialog()
    End Sub
End Class
End Namespace
