' Holds settings as public fields with no logic or validation; the port and address values are
' stored as plain strings.
Namespace ConfigurationUtility
Public Class Mydata
    Public ssid As String
    Public password As String
    Public port As String
    Public ip As String
    Public gateway As String
    Public subnet As String
    Public dhcp As Boolean
    Public autoJoin As Boolean
    Public serialport As String
    Public deviceId As String
    Public timeout As Boolean
End Class
End Namespace
