' PLAIN STAND-INS for programs and hosts outside this project that these machines do not have:
' the router's UPnP service, the PC's own WiFi scan, the Comm Operator program and the pairing
' utility. Each lets the program's code run and says honestly that the host is not there.

Namespace UPnP
    ''' <summary>Stand-in for the router's UPnP port-forwarding service: no router answers here.</summary>
    Public Class NAT
        Public Shared Function Discover() As Boolean
            Return False
        End Function

        Public Shared Function ForwardPort(ByVal port As Integer, ByVal externalPort As Integer, ByVal ip As String, ByVal protocol As System.Net.Sockets.ProtocolType, ByVal description As String) As Boolean
            Return False
        End Function
    End Class
End Namespace

Namespace ScanSSID
    ''' <summary>Stand-in for the PC's own WiFi network list: this machine has no WiFi adapter.</summary>
    Public Class SSID
        Public Shared Function Scan() As String()
            Return New String() {}
        End Function
    End Class
End Namespace

Namespace StartCommOp
    ''' <summary>Stand-in for the Comm Operator program: shows what it was handed.</summary>
    Public Class CommOpStarter
        Public Shared Sub StartCommOperator(ByVal parameters As String)
            MessageBox.Show(parameters, "Comm Operator")
        End Sub
    End Class
End Namespace

Namespace MirrorModulePairUtility
    ''' <summary>Stand-in for the MXNET / MCNET pairing utility's device list.</summary>
    Public Class frmListDevices
        Inherits Form

        Public Sub New()
            Text = "MXNET / MCNET Device Pairing (stand-in: the pairing utility is not installed)"
            Width = 480
            Height = 160
        End Sub
    End Class
End Namespace
