' REPLACEMENT for the UPnP port-forwarding library (UPnP.NAT, working), and PLAIN STAND-INS for
' programs and hosts outside this project that these machines do not have: the PC's own WiFi
' scan, the Comm Operator program and the pairing utility. Each stand-in lets the program's code
' run and says honestly that the host is not there.
Imports System.Net
Imports System.Net.Sockets
Imports System.Security
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Namespace UPnP
    ''' <summary>
    ''' Small working replacement for the UPnP port-forwarding library: Discover finds the Internet
    ''' gateway with an SSDP search and keeps the control URL of its WAN IP connection service;
    ''' ForwardPort asks that service for a port mapping. The search goes to the SSDP multicast group,
    ''' or to the address that the UPNP_SEARCH_ADDRESS setting (environment variable) names.
    ''' </summary>
    Public Class NAT
        Private Shared mControlUrl As String
        Private Shared mServiceType As String

        Public Shared Function Discover() As Boolean
            Dim address As String = Environment.GetEnvironmentVariable("UPNP_SEARCH_ADDRESS")
            If String.IsNullOrEmpty(address) Then address = "239.255.255.250"
            Dim search() As Byte = Encoding.ASCII.GetBytes("M-SEARCH * HTTP/1.1" & vbCrLf & "HOST: 239.255.255.250:1900" & vbCrLf & "MAN: ""ssdp:discover""" & vbCrLf &
                                                           "MX: 2" & vbCrLf & "ST: urn:schemas-upnp-org:device:InternetGatewayDevice:1" & vbCrLf & vbCrLf)
            Using udp As New UdpClient()
                udp.Client.ReceiveTimeout = 3000
                udp.Send(search, search.Length, address, 1900)
                Try
                    Do
                        Dim from As New IPEndPoint(IPAddress.Any, 0)
                        Dim location As Match = Regex.Match(Encoding.ASCII.GetString(udp.Receive(from)), "^LOCATION:\s*(\S+)", RegexOptions.IgnoreCase Or RegexOptions.Multiline)
                        If location.Success AndAlso FindService(location.Groups(1).Value) Then Return True
                    Loop
                Catch ex As SocketException
                    Return False ' No gateway answered in time.
                End Try
            End Using
        End Function

        ''' <summary>Reads the gateway's description and keeps its WAN IP (or PPP) connection service.</summary>
        Private Shared Function FindService(ByVal location As String) As Boolean
            Using client As New WebClient With {.Proxy = Nothing}
                For Each service As XElement In XDocument.Parse(client.DownloadString(location)).Descendants().Where(Function(e) e.Name.LocalName = "service")
                    Dim type As String = service.Elements().First(Function(e) e.Name.LocalName = "serviceType").Value
                    If type.Contains(":WANIPConnection:") OrElse type.Contains(":WANPPPConnection:") Then
                        mServiceType = type
                        mControlUrl = New Uri(New Uri(location), service.Elements().First(Function(e) e.Name.LocalName = "controlURL").Value).ToString()
                        Return True
                    End If
                Next
            End Using
            Return False
        End Function

        ''' <summary>True when the gateway agreed to forward externalPort to ip:port.</summary>
        Public Shared Function ForwardPort(ByVal port As Integer, ByVal externalPort As Integer, ByVal ip As String, ByVal protocol As ProtocolType, ByVal description As String) As Boolean
            Dim body As String = "<?xml version=""1.0""?><s:Envelope xmlns:s=""http://schemas.xmlsoap.org/soap/envelope/"" s:encodingStyle=""http://schemas.xmlsoap.org/soap/encoding/""><s:Body>" &
                "<u:AddPortMapping xmlns:u=""" & mServiceType & """><NewRemoteHost></NewRemoteHost><NewExternalPort>" & externalPort & "</NewExternalPort>" &
                "<NewProtocol>" & protocol.ToString().ToUpperInvariant() & "</NewProtocol><NewInternalPort>" & port & "</NewInternalPort>" &
                "<NewInternalClient>" & SecurityElement.Escape(ip) & "</NewInternalClient><NewEnabled>1</NewEnabled>" &
                "<NewPortMappingDescription>" & SecurityElement.Escape(description) & "</NewPortMappingDescription><NewLeaseDuration>0</NewLeaseDuration>" &
                "</u:AddPortMapping></s:Body></s:Envelope>"
            Using client As New WebClient With {.Proxy = Nothing}
                client.Headers.Add("SOAPAction", """" & mServiceType & "#AddPortMapping""")
                client.Headers.Add(HttpRequestHeader.ContentType, "text/xml; charset=""utf-8""")
                Try
                    client.UploadString(mControlUrl, body)
                    Return True
                Catch ex As WebException
                    Return False ' The gateway refused the mapping (a SOAP fault) or did not answer.
                End Try
            End Using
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
