Imports System.Net
Imports System.Net.Sockets

Namespace ConfigurationUtility
Public Class frmPortForwardSetting

    Public IPAddress As String
    Public Port As Integer

    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click
        If UPnP.NAT.Discover() Then
            ' Integer.Parse throws on blank or non-numeric port text.
            If UPnP.NAT.ForwardPort(Integer.Parse(txtDevicePort.Text), Integer.Parse(txtExternalPort.Text), txtDeviceIP.Text, System.Net.Sockets.ProtocolType.Tcp, "ALDAVO Base Port Forward") Then
                MsgBox("Setup port forward for port " & txtDevicePort.Text & " successful!")
            Else
                MsgBox("Setup port forward for port " & txtDevicePort.Text & " Fail!")
            End If
        Else
            MsgBox("Router doesn't support UPNP")
        End If
    End Sub

    ''' <summary>
    ''' Callers must set IPAddress and Port before showing the form, because Load copies them into
    ''' the boxes.
    ''' </summary>
    Private Sub frmPortForwardSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDeviceIP.Text = IPAddress
        txtDevicePort.Text = Port
        ' The external port starts equal to the device port, so 8000 forwards to 8000 unless
        ' edited.
        txtExternalPort.Text = Port
    End Sub

End Class
End Namespace
