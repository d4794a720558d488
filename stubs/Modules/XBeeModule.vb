' STAND-IN for the ZigBee (XBee) radio on the serial port: "+++" enters command mode, AT commands
' end with CR and are answered "OK" (ATND lists the nodes of its network), ATCN leaves.
Public Class XBeeModule
    Inherits CommandModeModule

    ''' <summary>The nodes ATND reports: address, serial high and low, name, parent, type, status, profile, maker.</summary>
    Public ReadOnly Nodes As New List(Of String()) From {
        New String() {"1A2B", "0013A200", "40A1B2C3", "BASE", "FFFE", "01", "00", "C105", "101E"}}
    Public DestinationHigh As String = "0"
    Public DestinationLow As String = "FFFF"
    Public NetworkResets As New List(Of Integer)

    Public Sub New()
        MyBase.New("+"c)
    End Sub

    Protected Overrides Function EnteredCommandMode() As String
        Return "OK" & vbCr
    End Function

    Protected Overrides Function Answer(ByVal command As String) As String
        Dim at As String = command.ToUpperInvariant()
        If at.EndsWith("WR") Then at = at.Substring(0, at.Length - 2)
        If at = "ATND" Then
            Dim list As New System.Text.StringBuilder()
            For Each node As String() In Nodes
                list.Append(String.Join(vbCr, node) & vbCr & vbCr)
            Next
            Return list.ToString() & vbCr
        ElseIf at = "ATCN" Then
            InCommandMode = False
        ElseIf at.StartsWith("ATDH") Then
            DestinationHigh = at.Substring(4)
        ElseIf at.StartsWith("ATDL") Then
            DestinationLow = at.Substring(4)
        ElseIf at = "ATNR0" OrElse at = "ATNR1" Then
            NetworkResets.Add(CInt(at.Substring(4)))
        Else
            Return "ERROR" & vbCr
        End If
        Return "OK" & vbCr
    End Function
End Class
