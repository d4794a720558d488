' STAND-INS for the radio and network modules that the Select Connection dialog's utilities set up
' (devices, not rebuilt). Each answers what the program's forms send, from its own settings, over
' TCP on 127.0.0.1; a serial form reaches it through a pseudo-terminal:
'   socat pty,link=/tmp/ttyV1,raw,echo=0 tcp:127.0.0.1:PORT
' Start one with: mono Modules.exe --module xbee|wifly|bluetooth|lantronix|router [--port P]
' (default ports: xbee 2111, wifly 2112, bluetooth 2113, lantronix 9999, router 2114).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>Serves one client at a time and hands every byte it sends to the module.</summary>
Public MustInherit Class ModuleServer
    Private mListener As TcpListener
    Private mStream As Stream

    Public Sub Start(ByVal listenPort As Integer)
        mListener = New TcpListener(IPAddress.Loopback, listenPort)
        mListener.Start()
        Dim worker As New Thread(AddressOf Serve)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(mListener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Overridable Sub [Stop]()
        mListener.Stop()
    End Sub

    Private Sub Serve()
        Try
            Do
                Using client As TcpClient = mListener.AcceptTcpClient()
                    client.NoDelay = True
                    mStream = client.GetStream()
                    Connected()
                    Try
                        Do
                            Dim b As Integer = mStream.ReadByte()
                            If b < 0 Then Exit Do
                            SyncLock Me
                                Received(CByte(b))
                            End SyncLock
                        Loop
                    Catch ex As IOException
                    End Try
                End Using
            Loop
        Catch ex As Exception
            ' The listener was stopped.
        End Try
    End Sub

    Protected Overridable Sub Connected()
    End Sub

    Protected MustOverride Sub Received(ByVal b As Byte)

    Protected Sub Send(ByVal text As String)
        Dim data() As Byte = Encoding.ASCII.GetBytes(text)
        mStream.Write(data, 0, data.Length)
        mStream.Flush()
    End Sub
End Class

''' <summary>
''' A module with a command mode entered by three escape characters and left by a command; in
''' command mode the text up to CR is one command (LF is ignored).
''' </summary>
Public MustInherit Class CommandModeModule
    Inherits ModuleServer

    Private ReadOnly mEscape As Char
    Private mEscapes As Integer
    Private ReadOnly mLine As New StringBuilder()
    Public InCommandMode As Boolean

    Protected Sub New(ByVal escape As Char)
        mEscape = escape
    End Sub

    Protected Overrides Sub Received(ByVal b As Byte)
        Dim c As Char = ChrW(b)
        If Not InCommandMode Then
            mEscapes = If(c = mEscape, mEscapes + 1, 0)
            If mEscapes = 3 Then
                mEscapes = 0
                InCommandMode = True
                Send(EnteredCommandMode())
            End If
        ElseIf c = vbCr Then
            Dim command As String = mLine.ToString()
            mLine.Clear()
            Send(Answer(command))
        ElseIf c <> vbLf Then
            mLine.Append(c)
            ' Leaving by the escape characters again ("---" on the Bluetooth module).
            If mLine.ToString() = New String(LeaveCharacter, 3) Then
                mLine.Clear()
                InCommandMode = False
                Send(LeftCommandMode())
            End If
        End If
    End Sub

    Protected Overridable ReadOnly Property LeaveCharacter As Char
        Get
            Return ChrW(0)
        End Get
    End Property

    Protected Overridable Function LeftCommandMode() As String
        Return ""
    End Function

    Protected MustOverride Function EnteredCommandMode() As String
    Protected MustOverride Function Answer(ByVal command As String) As String
End Class

Module Program
    Sub Main(ByVal args() As String)
        Dim name As String = "xbee"
        Dim listenPort As Integer = 0
        For i As Integer = 0 To args.Length - 2
            If args(i) = "--module" Then name = args(i + 1)
            If args(i) = "--port" Then listenPort = Integer.Parse(args(i + 1))
        Next
        If name = "router" Then
            If listenPort = 0 Then listenPort = 2114
            Dim router As New RouterModule()
            router.Start(listenPort)
            Console.WriteLine("router stand-in answering SSDP searches on 127.0.0.1:1900, serving on 127.0.0.1:{0}", listenPort)
            Thread.Sleep(Timeout.Infinite)
        End If
        Dim device As ModuleServer
        Select Case name
            Case "wifly" : device = New WiFlyModule() : If listenPort = 0 Then listenPort = 2112
            Case "bluetooth" : device = New BluetoothModule() : If listenPort = 0 Then listenPort = 2113
            Case "lantronix" : device = New LantronixModule() : If listenPort = 0 Then listenPort = 9999
            Case Else : device = New XBeeModule() : If listenPort = 0 Then listenPort = 2111
        End Select
        device.Start(listenPort)
        If TypeOf device Is LantronixModule Then DirectCast(device, LantronixModule).Announce(listenPort)
        Console.WriteLine("{0} module stand-in listening on 127.0.0.1:{1}", name, listenPort)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
