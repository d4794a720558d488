' STAND-IN for the relay / I/O controller board (a device, not rebuilt): a small console program that
' listens on TCP 127.0.0.1:2102 and answers what the configuration utility sends, from a 256-byte
' configuration memory and the state below. Over a serial port it is reached through socat:
'   socat pty,link=/tmp/ttyV0,raw,echo=0 tcp:127.0.0.1:2102
' Start options:
'   --type N   hardware type 0-5 (Reactor, TARALIST, Reactor + TARALIST, Key Fob + Reactor,
'              Key Fob + Reactor + TARA, VIO65): memory byte 244 and the first identity byte are &H40 + N
'   --port P   TCP port to listen on (2102)
'   --run      start in run mode instead of configuration mode
' The library commands (A0 ...) are those written at the top of stubs/ALDAVO/ALDAVO.vb.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class ControllerDevice
    Public ReadOnly Memory(255) As Byte
    Public ReadOnly Identity(3) As Byte
    Public RunMode As Boolean
    Public ReadOnly TimerEvents As New Dictionary(Of Integer, Byte())

    Private mListener As TcpListener
    Private ReadOnly mLock As New Object

    Public Sub New(ByVal hardwareType As Integer)
        ' Six bytes an input: analog, relay trigger, below the limit, limits &H80 and &HD2.
        For n As Integer = 0 To 7
            Memory(n * 6 + 3) = &H80
            Memory(n * 6 + 4) = &HD2
        Next
        Memory(192) = 363 And &HFF
        Memory(193) = 363 >> 8
        Memory(194) = &HFF
        Memory(240) = 2
        Memory(241) = 3
        Memory(243) = 3
        Memory(244) = CByte(&H40 + hardwareType)
        Memory(255) = &H5C
        Identity(0) = CByte(&H40 + hardwareType)
        Identity(1) = 3
        Identity(2) = 24
        Identity(3) = 1
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(mListener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>Listens on 127.0.0.1 at the given port (0 picks a free one) and serves each client.</summary>
    Public Sub Start(ByVal listenPort As Integer)
        mListener = New TcpListener(IPAddress.Loopback, listenPort)
        mListener.Start()
        Dim acceptor As New Thread(AddressOf AcceptLoop)
        acceptor.IsBackground = True
        acceptor.Start()
    End Sub

    Public Sub [Stop]()
        mListener.Stop()
    End Sub

    Private Sub AcceptLoop()
        Try
            Do
                Dim client As TcpClient = mListener.AcceptTcpClient()
                client.NoDelay = True
                Dim worker As New Thread(Sub() Serve(client))
                worker.IsBackground = True
                worker.Start()
            Loop
        Catch ex As Exception
            ' The listener was stopped.
        End Try
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim link As New Link(client.GetStream())
            Try
                Do
                    Dim command As Integer = link.Next()
                    SyncLock mLock
                        Answer(command, link)
                    End SyncLock
                Loop
            Catch ex As EndOfStreamException
            Catch ex As IOException
            End Try
        End Using
    End Sub

    Private Sub Answer(ByVal command As Integer, ByVal link As Link)
        Select Case command
            Case &HA0
                LibraryCommand(link)
            Case &HFE
                Select Case link.Next()
                    Case &HF6
                        link.Send(Identity)
                End Select
        End Select
    End Sub

    Private Sub LibraryCommand(ByVal link As Link)
        Select Case link.Next()
            Case &H1
                link.Send(If(RunMode, &H55, &H56))
            Case &H2
                link.Send(1)
            Case &H10
                Dim block As Integer = link.Next() And 15
                Dim data(16) As Byte
                Array.Copy(Memory, block * 16, data, 0, 16)
                data(16) = Checksum(data, 16)
                link.Send(data)
            Case &H11, &H12
                Dim isProtected As Boolean = link.Last = &H12
                Dim block As Integer = link.Next() And 15
                Dim data() As Byte = link.Block()
                If data Is Nothing OrElse (RunMode And Not isProtected) Then
                    link.Send(&HEE)
                Else
                    Array.Copy(data, 0, Memory, block * 16, 16)
                    link.Send(&H55)
                End If
            Case &H13
                Dim index As Integer = link.Next()
                index += link.Next() * 256
                Dim data() As Byte = link.Block()
                If data Is Nothing Then
                    link.Send(&HEE)
                Else
                    TimerEvents(index) = data
                    link.Send(&H55)
                End If
        End Select
    End Sub

    Private Shared Function Checksum(ByVal data() As Byte, ByVal count As Integer) As Byte
        Dim sum As Integer = 0
        For i As Integer = 0 To count - 1
            sum += data(i)
        Next
        Return CByte(sum And &HFF)
    End Function

    ''' <summary>Reads the command bytes from a client and sends the answers.</summary>
    Private Class Link
        Private ReadOnly mStream As Stream
        Public Last As Integer

        Public Sub New(ByVal stream As Stream)
            mStream = stream
        End Sub

        Public Function [Next]() As Integer
            Last = mStream.ReadByte()
            If Last < 0 Then Throw New EndOfStreamException()
            Return Last
        End Function

        ''' <summary>Sixteen data bytes and their checksum; Nothing when the checksum is wrong.</summary>
        Public Function Block() As Byte()
            Dim data(15) As Byte
            For i As Integer = 0 To 15
                data(i) = CByte([Next]())
            Next
            If [Next]() <> Checksum(data, 16) Then Return Nothing
            Return data
        End Function

        Public Sub Send(ByVal ParamArray data() As Byte)
            mStream.Write(data, 0, data.Length)
            mStream.Flush()
        End Sub
    End Class
End Class

Module Program
    Sub Main(ByVal args() As String)
        Dim hardwareType As Integer = 0
        Dim listenPort As Integer = 2102
        Dim runMode As Boolean = False
        For i As Integer = 0 To args.Length - 1
            Select Case args(i)
                Case "--type" : i += 1 : hardwareType = Integer.Parse(args(i))
                Case "--port" : i += 1 : listenPort = Integer.Parse(args(i))
                Case "--run" : runMode = True
            End Select
        Next
        Dim device As New ControllerDevice(hardwareType)
        device.RunMode = runMode
        device.Start(listenPort)
        Console.WriteLine("Controller stand-in (type {0}) listening on 127.0.0.1:{1}", hardwareType, device.Port)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
