Namespace ConfigurationUtility
''' <summary>
''' Lists the Lantronix modules that announce themselves to the device discovery (UDPNetwork);
''' after OK, IPAddress and Version describe the chosen one.
''' </summary>
Public Class frmDiscoverLantronix
    Inherits System.Windows.Forms.Form

    Public IPAddress As String = ""
    Public Version As String = ""

    Friend WithEvents listModules As New ListView()
    Friend WithEvents btnOK As New Button()
    Friend WithEvents btnCancel As New Button()
    Private finder As UDPNetwork

    Public Sub New()
        listModules.Name = "listModules"
        listModules.View = View.Details
        listModules.FullRowSelect = True
        listModules.MultiSelect = False
        listModules.Columns.Add("IP Address", 160)
        listModules.Columns.Add("Version", 100)
        listModules.SetBounds(12, 12, 300, 150)
        btnOK.Name = "btnOK"
        btnOK.Text = "OK"
        btnOK.DialogResult = DialogResult.OK
        btnOK.SetBounds(156, 172, 75, 23)
        btnCancel.Name = "btnCancel"
        btnCancel.Text = "Cancel"
        btnCancel.DialogResult = DialogResult.Cancel
        btnCancel.SetBounds(237, 172, 75, 23)
        Controls.AddRange(New Control() {listModules, btnOK, btnCancel})
        ClientSize = New Size(324, 207)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        Text = "Search Lantronix Modules"
    End Sub

    Private Sub frmDiscoverLantronix_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        finder = New UDPNetwork()
        finder.OnGetIpAndMac = New UpdateMessageHandler(AddressOf OnGetIpAndMac)
        finder.Start()
    End Sub

    Private Sub OnGetIpAndMac(ByVal info As ProXRDeviceInfo)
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
            Me.DialogResult = DialogResult.None
            Return
        End If
        IPAddress = listModules.SelectedItems(0).Text
        Version = listModules.SelectedItems(0).SubItems(1).Text
    End Sub

    Private Sub frmDiscoverLantronix_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        finder.Stop()
    End Sub
End Class
End Namespace
