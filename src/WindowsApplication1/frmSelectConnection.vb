' A connection dialog that lets the user pick a serial port, type a network address, or choose a
' device found on the network. On load it fills the port combo from the enumerated serial ports
' and starts a UDPNetwork object. That object's OnGetIpAndMac callback adds or refreshes devices
' in mDeviceList and the list view, which are kept index-aligned. Closing the form stops the
' UDPNetwork object, and OK copies the chosen device's list text into IPAddress.
Namespace WindowsApplication1
Public Class frmSelectConnection
    ''' <summary>
    ''' Created in Load and stopped in FormClosing, so it only runs while the form is open.
    ''' </summary>
    Private aldavoObj As UDPNetwork = Nothing
    ''' <summary>
    ''' Holds the discovered devices at the same index as their rows in listViewDevices;
    ''' UpdateListView replaces a row by that shared position.
    ''' </summary>
    Private mDeviceList As New ArrayList
    ''' <summary>
    ''' The combo items are added from this array in the same order, which lets DrawItem look up an
    ''' entry by the combo item index.
    ''' </summary>
    Private mSerialPortInfos() As ALDAVO.SerialDeviceInfo

    Public Property PortName() As String
        Get
            Return cmbPortName.Text
        End Get
        Set(ByVal value As String)
            cmbPortName.Text = value
        End Set
    End Property

    Public Property Baudrate() As Integer
        Get
            ' Convert.ToInt32 throws if the combo text is empty or not numeric.
            Return Convert.ToInt32(cmbBaudrate.Text)
        End Get
        Set(ByVal value As Integer)
            cmbBaudrate.Text = value.ToString
        End Set
    End Property

    Public Property IPAddress() As String
        Get
            Return txtIP.Text
        End Get
        Set(ByVal value As String)
            txtIP.Text = value
        End Set
    End Property

    Public Property UsingSerialPort() As Boolean
        Get
            Return rdComPort.Checked
        End Get
        Set(ByVal value As Boolean)
            ' Setting either transport clears the discovered-server option, so only one of the
            ' three radio buttons ends up checked.
            rdComPort.Checked = value
            rdNetwork.Checked = Not value
            rdProXRServer.Checked = False
        End Set
    End Property

    Private Sub OnGetIpAndMac(ByVal info As ProXRDeviceInfo)
        ' Callbacks that arrive when the form is not created are dropped.
        If Not (Me.Created) Then
            Exit Sub
        End If

        ' When called off the UI thread, the call is posted back through BeginInvoke and re-enters
        ' this method on the UI thread, so the network side does not wait.
        If (Me.InvokeRequired) Then
            Dim d As New UpdateMessageHandler(AddressOf OnGetIpAndMac)
            Me.BeginInvoke(d, New Object() {info})
        Else
            Dim bExisted As Boolean = False

            'See if device alread in the list
            For i As Integer = 0 To mDeviceList.Count - 1

                Dim current As ProXRDeviceInfo = CType(mDeviceList(i), ProXRDeviceInfo)
                ' A repeat report for a known device replaces that entry in place, so the list
                ' never gains duplicates for it.
                If (current.IsSameDevice(info)) Then
                    'Updated it
                    mDeviceList(i) = info
                    Me.UpdateListView(i, info)
                    bExisted = True
                    Exit For
                End If
            Next

            'if not, add new item
            If (Not bExisted) Then
                mDeviceList.Add(info)
                Me.AppendToListView(info)
            End If
        End If
    End Sub

    Private Sub AppendToListView(ByVal info As ProXRDeviceInfo)
        ' The row text is the device description, which btnOK later reads back as the IP address.
        Dim newItem As New ListViewItem(info.GetDescription)
        Me.listViewDevices.Items.Add(newItem)
        rdProXRServer.Enabled = True
        Me.listViewDevices.Enabled = True
    End Sub

    Private Sub UpdateListView(ByVal id As Integer, ByVal info As ProXRDeviceInfo)
        ' A fresh ListViewItem replaces the row, so the old selection state is saved and put back.
        Dim bSelected As Boolean = listViewDevices.Items(id).Selected
        listViewDevices.Items(id) = New ListViewItem(info.GetDescription)
        listViewDevices.Items(id).Selected = bSelected
    End Sub

    Private Sub listViewDevices_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listViewDevices.DoubleClick

    End Sub

    Private Sub FillComPortList()
        mSerialPortInfos = ALDAVO.ComPortInfo.EnumAllSerialPortsInfo
        Me.cmbPortName.Items.Clear()
        For i As Integer = 0 To mSerialPortInfos.Length - 1
            cmbPortName.Items.Add(mSerialPortInfos(i).PortName)
        Next

        ' With ports such as COM1 and COM3 and no PortName set, index 0 (COM1) is selected;
        ' otherwise the earlier name is applied again.
        If (cmbPortName.Items.Count > 0 And PortName = String.Empty) Then
            cmbPortName.SelectedIndex = 0
        Else
            cmbPortName.Text = PortName
        End If
    End Sub

    Private Sub frmSelectConnection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComPortList()
        aldavoObj = New UDPNetwork
        aldavoObj.OnGetIpAndMac = AddressOf OnGetIpAndMac
        aldavoObj.Start()
    End Sub

    Private Sub frmSelectConnection_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        aldavoObj.Stop()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult to None keeps the dialog open so the user can pick a device.
        If (rdProXRServer.Checked And listViewDevices.SelectedIndices.Count = 0) Then
            MsgBox("Please select ProXR Server device from list")
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If

        'check for device selection option
        If (rdProXRServer.Checked And listViewDevices.SelectedIndices.Count = 1) Then
            Me.IPAddress = listViewDevices.SelectedItems(0).Text
            Me.UsingSerialPort = False

        End If
    End Sub


    Private Sub cmbPortName_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbPortName.DrawItem
        ' The list is owner-drawn to show each port's FriendName while the item value stays
        ' PortName.
        e.DrawBackground()
        ' The edit area with no item selected is drawn with index -1 and gets no text.
        If e.Index >= 0 Then e.Graphics.DrawString(mSerialPortInfos(e.Index).FriendName, e.Font, System.Drawing.Brushes.Black, e.Bounds)
        e.DrawFocusRectangle()
    End Sub

    Private Sub listViewDevices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listViewDevices.Click
        ' Clicking, or entering a field, checks the radio button for that connection type.
        rdProXRServer.Checked = True
    End Sub

    Private Sub txtIP_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP.Enter, txtNetworkPort.Enter
        rdNetwork.Checked = True
    End Sub

    Private Sub cmbPortName_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPortName.Enter, cmbBaudrate.Enter
        rdComPort.Checked = True
    End Sub
End Class
End Namespace
