' STAND-IN for the Lantronix Ethernet module: its setup menu on TCP port 9999 (Enter opens it,
' "0" edits the server settings: four address numbers, a key, four gateway numbers, and then the
' channel answers; "9" saves and quits). It announces itself to UDP 127.0.0.1:13000 as
' "IP,MAC,port,Lantronix,version" so that a search finds it.
Imports System.Net.Sockets
Imports System.Threading

Public Class LantronixModule
    Inherits ModuleServer

    Public Version As String = "05R"
    Public Address As String = "0.0.0.0"
    Public Gateway As String = "0.0.0.0"
    Public ChannelPort As String = "10001"
    Public Saves As Integer
    Private ReadOnly mAnswers As New List(Of String)
    Private ReadOnly mLine As New System.Text.StringBuilder()
    Private mInMenu As Boolean
    Private mAnnouncer As Timer

    ''' <summary>True when the saved address is 0.0.0.0, which leaves it to DHCP.</summary>
    Public ReadOnly Property UsesDhcp As Boolean
        Get
            Return Address = "0.0.0.0"
        End Get
    End Property

    Public Sub Announce(ByVal listenPort As Integer)
        Dim udp As New UdpClient()
        mAnnouncer = New Timer(Sub()
                                   Dim text() As Byte = System.Text.Encoding.ASCII.GetBytes("127.0.0.1,00204A000001," & listenPort & ",Lantronix," & Version)
                                   udp.Send(text, text.Length, "127.0.0.1", 13000)
                               End Sub, Nothing, 0, 1000)
    End Sub

    Public Overrides Sub [Stop]()
        If mAnnouncer IsNot Nothing Then mAnnouncer.Dispose()
        MyBase.Stop()
    End Sub

    Protected Overrides Sub Connected()
        mInMenu = False
        mAnswers.Clear()
        Send("Lantronix module stand-in" & vbCrLf & "Press Enter for Setup Mode" & vbCrLf)
    End Sub

    Protected Overrides Sub Received(ByVal b As Byte)
        Dim c As Char = ChrW(b)
        If c = vbCr Then
            Dim answer As String = mLine.ToString()
            mLine.Clear()
            If Not mInMenu Then
                mInMenu = True
                Send("0 Server" & vbCrLf & "1 Channel 1" & vbCrLf & "9 Save and exit" & vbCrLf & "Your choice ? ")
                Return
            End If
            mAnswers.Add(answer)
            If answer = "9" Then Apply()
            Send(vbCrLf & "> ")
        ElseIf c = "y"c OrElse c = "Y"c OrElse c = "n"c OrElse c = "N"c Then
            ' A single key answers a yes / no question, unless it starts a longer answer.
            If mLine.Length = 0 AndAlso mAnswers.Count > 0 Then
                mAnswers.Add(c.ToString())
                Send(c & vbCrLf & "> ")
            Else
                mLine.Append(c)
            End If
        ElseIf c <> vbLf Then
            mLine.Append(c)
        End If
    End Sub

    ''' <summary>Takes the server settings from the answers: after "0" the address, and after the first key the gateway.</summary>
    Private Sub Apply()
        Dim start As Integer = mAnswers.IndexOf("0")
        Address = String.Join(".", mAnswers.Skip(start + 1).Take(4))
        Dim key As Integer = mAnswers.FindIndex(Function(a) a.ToLowerInvariant() = "y")
        Gateway = String.Join(".", mAnswers.Skip(key + 1).Take(4))
        Dim speed As Integer = mAnswers.IndexOf("115200")
        ChannelPort = mAnswers(speed + 3)
        Saves += 1
    End Sub
End Class
