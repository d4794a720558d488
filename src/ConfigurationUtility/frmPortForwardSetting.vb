' Prefills a device address and port from fields the caller sets before the form loads, then asks
' the router via UPnP to forward an external TCP port to that device port.
Imports System.Net
Imports System.Net.Sockets

Namespace ConfigurationUtility
Public Class frmPortForwardSetting

    ''' <summary>
    ''' The caller sets these before showing the form, because Load copies them into the text boxes.
    ''' </summary>
    Public IPAddress As String
    Public Port As Integer

    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click
        Dim devicePort, externalPort As Integer
        ' Both ports must parse as integers or nothing is sent.
        If Not Integer.TryParse(txtDevicePort.Text, devicePort) OrElse Not Integer.TryParse(txtExternalPort.Text, externalPort) Then
            MsgBox("Please enter the port numbers")
            Return
        End If
        ' The forward is attempted only when Discover returns True.
        If UPnP.NAT.Discover() Then
            If UPnP.NAT.ForwardPort(devicePort, externalPort, txtDeviceIP.Text, System.Net.Sockets.ProtocolType.Tcp, "ALDAVO Base Port Forward") Then
                MsgBox("Setup port forward for port " & txtDevicePort.Text & " successful!")
            Else
                MsgBox("Setup port forward for port " & txtDevicePort.Text & " Fail!")
            End If
        Else
            MsgBox("Router doesn't support UPNP")
        End If
    End Sub

    Private Sub frmPortForwardSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDeviceIP.Text = IPAddress
        ' Port fills both boxes, so the external and device ports match by default.
        txtDevicePort.Text = Port
        txtExternalPort.Text = Port
    End Sub

End Class
End Namespace
