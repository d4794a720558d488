Namespace ConfigurationUtility
''' <summary>
''' Lists the Lantronix modules that announce themselves to the device discovery (UDPNetwork);
''' after OK, IPAddress and Version describe the chosen one.
''' </summary>
Public Class frmDiscoverLantronix

    ''' <summary>
    ''' Stays empty unless OK is pressed with a module selected; set from the selected row's text,
    ''' which is its IP.
    ''' </summary>
    Public IPAddress As String = ""
    Public Version As String = ""

    Private finder As UDPNetwork

    Private Sub frmDiscoverLantronix_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        finder = New UDPNetwork()
        finder.OnGetIpAndMac = New UpdateMessageHandler(AddressOf OnGetIpAndMac)
        finder.Start()
    End Sub

    ''' <summary>
    ''' Discovery may call this off the UI thread, so it re-posts itself through BeginInvoke before
    ''' touching the list.
    ''' </summary>
    Private Sub OnGetIpAndMac(ByVal info As ProXRDeviceInfo)
        ' Drops announcements that arrive before the form exists or after it has closed.
        If Not Me.Created Then Return
        If Me.InvokeRequired Then
            Me.BeginInvoke(New UpdateMessageHandler(AddressOf OnGetIpAndMac), info)
        ElseIf info.DeviceInfo = "Lantronix" AndAlso Not listModules.Items.ContainsKey(info.IP) Then
            listModules.Items.Add(info.IP, info.IP, 0).SubItems.Add(info.FirmwareVersion)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If listModules.SelectedItems.Count = 0 Then
            MsgBox("Please select a module from the list")
            ' Resetting DialogResult keeps the dialog open so a module can still be picked.
            Me.DialogResult = DialogResult.None
            Return
        End If
        IPAddress = listModules.SelectedItems(0).Text
        ' Sub-item 1 is the firmware version added with the row.
        Version = listModules.SelectedItems(0).SubItems(1).Text
    End Sub

    Private Sub frmDiscoverLantronix_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Discovery stops when the form closes.
        finder.Stop()
    End Sub
End Class
End Namespace
