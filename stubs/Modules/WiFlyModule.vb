' STAND-IN for the WiFly WiFi module: "$$$" enters command mode ("CMD"); commands end with CR:
' get wlan / opt deviceid / comm / ip / ip host list settings as NAME=value lines, set ... changes
' one ("AOK"), save keeps them, scan lists the networks it sees, reboot and exit leave command mode.
Public Class WiFlyModule
    Inherits CommandModeModule

    Public ReadOnly Settings As New Dictionary(Of String, String) From {
        {"wlan ssid", "Office"}, {"wlan passphrase", "secret"}, {"wlan join", "1"}, {"opt deviceid", "WiFly-1"},
        {"comm idle", "0"}, {"ip dhcp", "1"}, {"ip address", "0.0.0.0"}, {"ip localport", "2101"},
        {"ip netmask", "255.255.255.0"}, {"ip gateway", "0.0.0.0"}, {"ip proto", "2"}, {"ip host", "0.0.0.0"},
        {"ip remote", "2000"}}
    Public Saved As New Dictionary(Of String, String)
    Public ReadOnly Networks() As String = {"Office", "Workshop"}

    Public Sub New()
        MyBase.New("$"c)
    End Sub

    Protected Overrides Function EnteredCommandMode() As String
        Return "CMD" & vbCrLf
    End Function

    Private Function Line(ByVal name As String, ByVal key As String) As String
        Return name & "=" & Settings(key) & vbCrLf
    End Function

    Protected Overrides Function Answer(ByVal command As String) As String
        Dim words() As String = command.Trim().Split(" "c)
        Select Case words(0).ToLowerInvariant()
            Case "get"
                Select Case String.Join(" ", words.Skip(1)).ToLowerInvariant()
                    Case "wlan", "wlan ssid"
                        Return Line("SSID", "wlan ssid") & Line("Join", "wlan join") & Line("Passphrase", "wlan passphrase")
                    Case "opt deviceid"
                        Return Line("DeviceId", "opt deviceid")
                    Case "comm"
                        Return Line("IdleTimer", "comm idle")
                    Case "ip"
                        Return "DHCP=" & If(Settings("ip dhcp") = "1", "ON", "OFF") & vbCrLf &
                            "IP=" & Settings("ip address") & ":" & Settings("ip localport") & vbCrLf &
                            Line("NM", "ip netmask") & Line("GW", "ip gateway")
                    Case "ip host"
                        Return "PROTO=" & If(Settings("ip proto") = "3", "UDP", "TCP") & vbCrLf &
                            "HOST=" & Settings("ip host") & ":" & Settings("ip remote") & vbCrLf
                End Select
            Case "set"
                If words.Length >= 4 Then
                    Settings(words(1) & " " & words(2)) = String.Join(" ", words.Skip(3))
                    Return "AOK" & vbCrLf
                End If
            Case "save"
                Saved = New Dictionary(Of String, String)(Settings)
                Return "Storing in config" & vbCrLf
            Case "scan"
                Dim list As String = "<4.00>" & vbCrLf & "Scanning" & vbCrLf & "SCAN:Found " & Networks.Length & vbCrLf
                For i As Integer = 0 To Networks.Length - 1
                    list &= String.Format("{0},01,-40,04,1104,28,00,00:1e:c0:00:00:0{0},{1}", i + 1, Networks(i)) & vbCrLf
                Next
                Return list & "END:" & vbCrLf
            Case "reboot", "exit"
                InCommandMode = False
                Return If(words(0) = "exit", "EXIT", "*Reboot*") & vbCrLf
        End Select
        Return "ERR: ?-Cmd" & vbCrLf
    End Function
End Class
