' STAND-IN for the Bluetooth serial module: "$$$" enters command mode ("CMD"), "---" leaves it
' ("END"); commands end with CR LF: SF,1 restores the factory settings, SA/SP/SN set the
' authentication, pass code and name ("AOK"), D lists the settings.
Public Class BluetoothModule
    Inherits CommandModeModule

    Public Name As String = "Module"
    Public PassCode As String = "0000"
    Public Authentication As String = "0"

    Public Sub New()
        MyBase.New("$"c)
    End Sub

    Protected Overrides Function EnteredCommandMode() As String
        Return "CMD" & vbCrLf
    End Function

    Protected Overrides ReadOnly Property LeaveCharacter As Char
        Get
            Return "-"c
        End Get
    End Property

    Protected Overrides Function LeftCommandMode() As String
        Return "END" & vbCrLf
    End Function

    Protected Overrides Function Answer(ByVal command As String) As String
        Dim parts() As String = command.Split(","c)
        Select Case parts(0).ToUpperInvariant()
            Case "SF"
                Name = "Module" : PassCode = "0000" : Authentication = "0"
            Case "SA"
                Authentication = parts(1)
            Case "SP"
                PassCode = parts(1)
            Case "SN"
                Name = parts(1)
            Case "D"
                Return "Name=" & Name & vbCrLf & "Authen=" & Authentication & vbCrLf & "PinCode=" & PassCode & vbCrLf
            Case Else
                Return "?" & vbCrLf
        End Select
        Return "AOK" & vbCrLf
    End Function
End Class
