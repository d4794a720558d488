' STAND-IN for the relay / I/O controller board (a device, not rebuilt): a small console program that
' listens on TCP 127.0.0.1:2102 and answers what the configuration utility sends, from a 256-byte
' configuration memory and the state below. Over a serial port it is reached through socat:
'   socat pty,link=/tmp/ttyV0,raw,echo=0 tcp:127.0.0.1:2102
' Start options:
'   --type N   hardware type 0-5 (Reactor, TARALIST, Reactor + TARALIST, Key Fob + Reactor,
'              Key Fob + Reactor + TARA, VIO65): memory byte 244 and the first identity byte are &H40 + N
'   --port P   TCP port to listen on (2102)
'   --run      start in run mode instead of configuration mode
'   --lcd      identify as an LCD controller (first identity byte 8), which shows the LCD screen
' It announces itself once a second to the utility's device discovery (UDP 13000 and 55555 on
' 127.0.0.1).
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
    ' Relay bank 1-32: bit i is relay i + 1 (on), and in Computer, taken over by the computer.
    Public ReadOnly Relays(32) As Byte
    Public ReadOnly Computer(32) As Byte
    Public ReadOnly Analog() As Byte = {20, 50, 80, 110, 140, 170, 200, 230}
    Public ReadOnly Pivot() As Byte = {5, 15, 25, 35, 45, 55, 65, 75}
    Public LastEvent As Integer = -1
    ' How many A/D and pivot reads were served.
    Public AnalogReads As Integer
    Public Reboots As Integer
    ' VIO65: outputs 0-5, then off time (6) and dwell time (7); Stored is what 45 08 kept.
    Public ReadOnly Outputs(7) As Byte
    Public ReadOnly Stored(7) As Byte
    ' LCD: the four lines, the line the cursor is on, and the last settings sent.
    Public ReadOnly LcdLines() As String = {"", "", "", ""}
    Public LcdCursorLine As Integer
    Public LcdBrightness, LcdContrast, LcdDisplay, LcdHardwareCommand As Integer
    Public LcdInitialized As Boolean
    ' TARALIST: the board clock (the PC's time plus ClockOffset), and whether the timer is halted.
    Public ClockOffset As TimeSpan = TimeSpan.Zero
    Public Halted As Boolean
    ' While set, block writes are refused as a memory that cannot be written.
    Public RefusesWrites As Boolean
    ' While set, every byte is taken and nothing is answered.
    Public Silent As Boolean

    Private mListener As TcpListener
    Private ReadOnly mClients As New List(Of TcpClient)
    Private mAnnouncer As Timer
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

    ''' <summary>
    ''' Announces the controller once a second to the utility's discovery on this machine: the
    ''' text "IP,MAC,port,info,firmware" to UDP 13000, and a 120-byte WiFly-style beacon to UDP 55555
    ''' (port at bytes 8-9, firmware at 32, name at 60, MAC at 110).
    ''' </summary>
    Public Sub Announce()
        Dim udp As New UdpClient()
        Dim text() As Byte = System.Text.Encoding.ASCII.GetBytes("127.0.0.1,0008DC000001," & Port & ",ProXR Controller,1.0")
        Dim beacon(119) As Byte
        beacon(8) = CByte(Port >> 8)
        beacon(9) = CByte(Port And &HFF)
        System.Text.Encoding.ASCII.GetBytes("WiFly Ver 4.00").CopyTo(beacon, 32)
        System.Text.Encoding.ASCII.GetBytes("ProXR WiFi").CopyTo(beacon, 60)
        beacon(110) = &H0 : beacon(111) = &H6 : beacon(112) = &H66 : beacon(115) = &H1
        mAnnouncer = New Timer(Sub()
                                   udp.Send(text, text.Length, "127.0.0.1", 13000)
                                   udp.Send(beacon, beacon.Length, "127.0.0.1", 55555)
                               End Sub, Nothing, 0, 1000)
    End Sub

    ''' <summary>Stops listening and drops the connected clients, as a board that is switched off.</summary>
    Public Sub [Stop]()
        If mAnnouncer IsNot Nothing Then mAnnouncer.Dispose()
        mListener.Stop()
        SyncLock mClients
            For Each client As TcpClient In mClients
                client.Close()
            Next
        End SyncLock
    End Sub

    Private Sub AcceptLoop()
        Try
            Do
                Dim client As TcpClient = mListener.AcceptTcpClient()
                client.NoDelay = True
                SyncLock mClients
                    mClients.Add(client)
                End SyncLock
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
                    If Silent Then Continue Do
                    SyncLock mLock
                        Answer(command, link)
                    End SyncLock
                Loop
            Catch ex As EndOfStreamException
            Catch ex As IOException
            Catch ex As ObjectDisposedException
            End Try
        End Using
    End Sub

    Private Sub Answer(ByVal command As Integer, ByVal link As Link)
        Select Case command
            Case &HA0
                LibraryCommand(link)
            Case &HFE
                RelayCommand(link.Next(), link)
            Case &H40
                ReactorCommand(link.Next(), link)
            Case &H41
                TimerCommand(link.Next(), link)
            Case &H45
                Vio65Command(link.Next(), link)
            Case &H8
                LcdCommand(link.Next(), link)
        End Select
    End Sub

    ''' <summary>The banks a command names: 1-32, or every bank for 0.</summary>
    Private Shared Function Banks(ByVal bank As Integer) As Integer()
        If bank = 0 Then Return Enumerable.Range(1, 32).ToArray()
        Return New Integer() {Math.Min(bank, 32)}
    End Function

    Private Shared Function Bit(ByVal value As Byte, ByVal index As Integer, ByVal isSet As Boolean) As Byte
        If isSet Then Return CByte(value Or (1 << index))
        Return CByte(value And Not (1 << index) And &HFF)
    End Function

    ''' <summary>
    ''' FE commands on relays: the override of bank 1 (0-15, 18, 28), one relay of a bank (100 + i off,
    ''' 108 + i on, 116 + i status), a whole bank (7C status, 81 off, 82 on) and the A/D inputs.
    ''' </summary>
    Private Sub RelayCommand(ByVal code As Integer, ByVal link As Link)
        Select Case code
            Case &HF6
                link.Send(Identity)
            Case 0 To 15
                ' 0-7 turn relay n + 1 off, 8-15 on; the computer then has that relay.
                Relays(1) = Bit(Relays(1), code And 7, code >= 8)
                Computer(1) = Bit(Computer(1), code And 7, True)
            Case &H18
                link.Send(Relays(1))
            Case &H28
                Relays(1) = CByte(link.Next())
            Case 100 To 123, &H7C, &H81, &H82
                BankCommand(Relays, code, link)
            Case 150 To 157
                AnalogReads += 1
                link.Send(Analog(code - 150))
            Case 158 To 165
                Dim value As Integer = Analog(code - 158) * 4
                link.Send(value >> 8, value And &HFF)
        End Select
    End Sub

    ''' <summary>
    ''' 40 commands: automatic control back for one relay (00 n) or all (01), trigger an event (02 i),
    ''' reboot (F6), read a pivot (96-9D), and the control mode of bank relays as in RelayCommand.
    ''' </summary>
    Private Sub ReactorCommand(ByVal code As Integer, ByVal link As Link)
        Select Case code
            Case 0
                Computer(1) = Bit(Computer(1), link.Next() And 7, False)
            Case 1
                Computer(1) = 0
            Case 2
                LastEvent = link.Next()
            Case &HF6
                Reboots += 1
            Case 150 To 157
                AnalogReads += 1
                link.Send(Pivot(code - 150))
            Case 100 To 123, &H7C, &H81, &H82
                BankCommand(Computer, code, link)
        End Select
    End Sub

    Private Sub BankCommand(ByVal state() As Byte, ByVal code As Integer, ByVal link As Link)
        Dim banksNamed() As Integer = Banks(link.Next())
        Select Case code
            Case 100 To 115
                For Each b As Integer In banksNamed
                    state(b) = Bit(state(b), (code - 100) And 7, code >= 108)
                Next
            Case 116 To 123
                link.Send((state(banksNamed(0)) >> (code - 116)) And 1)
            Case &H7C
                link.Send(state(banksNamed(0)))
            Case Else
                For Each b As Integer In banksNamed
                    state(b) = If(code = &H82, &HFF, 0)
                Next
        End Select
    End Sub

    ''' <summary>
    ''' 41 commands of the relay timer: halt (F6) and resume (F7) answer &amp;H55; read the clock (63:
    ''' second, minute, hour, day, month, weekday (Sunday 1) and year as BCD, then their checksum);
    ''' set the clock (64 and the same seven bytes and checksum; refused in run mode).
    ''' </summary>
    Private Sub TimerCommand(ByVal code As Integer, ByVal link As Link)
        Select Case code
            Case &HF6, &HF7
                Halted = code = &HF6
                link.Send(&H55)
            Case &H63
                Dim now As DateTime = DateTime.Now + ClockOffset
                Dim clock() As Byte = {now.Second, now.Minute, now.Hour, now.Day, now.Month, now.DayOfWeek + 1, now.Year - 2000}
                For i As Integer = 0 To 6
                    clock(i) = CByte((clock(i) \ 10) * 16 + clock(i) Mod 10)
                Next
                link.Send(clock)
                link.Send(Checksum(clock, 7))
            Case &H64
                Dim clock(6) As Byte
                For i As Integer = 0 To 6
                    clock(i) = CByte(link.Next())
                Next
                If link.Next() = Checksum(clock, 7) AndAlso Not RunMode Then
                    Dim v() As Integer = clock.Select(Function(b) (b >> 4) * 10 + (b And 15)).ToArray()
                    Try
                        ClockOffset = New DateTime(2000 + v(6), v(4), v(3), v(2), v(1), v(0)) - DateTime.Now
                    Catch ex As ArgumentOutOfRangeException
                        ' An impossible date (month 0, day 31 of a short month) leaves the clock as it was.
                    End Try
                End If
        End Select
    End Sub

    ''' <summary>45 commands of the VIO65: set output or time (0-7, value), store (08), read stored (09) or current (0A).</summary>
    Private Sub Vio65Command(ByVal code As Integer, ByVal link As Link)
        Select Case code
            Case 0 To 7
                Outputs(code) = CByte(link.Next())
            Case 8
                If RunMode Then
                    link.Send(85)
                Else
                    Array.Copy(Outputs, Stored, Outputs.Length)
                    link.Send(&H56)
                End If
            Case 9, 10
                Dim settings() As Byte = If(code = 9, Stored, Outputs)
                link.Send(settings.Skip(1).Take(7).ToArray())
        End Select
    End Sub

    ''' <summary>08 commands of the LCD screen: initialise, cursor line, text up to 255, brightness, contrast, display choice, hardware command.</summary>
    Private Sub LcdCommand(ByVal code As Integer, ByVal link As Link)
        Select Case code
            Case 0
                LcdInitialized = True
                For i As Integer = 0 To 3
                    LcdLines(i) = ""
                Next
            Case 3 To 6
                LcdCursorLine = code - 3
            Case 9
                Dim text As New System.Text.StringBuilder()
                Dim c As Integer = link.Next()
                While c <> 255
                    text.Append(ChrW(c))
                    c = link.Next()
                End While
                LcdLines(LcdCursorLine) = text.ToString()
            Case 7
                LcdBrightness = link.Next()
            Case 8
                LcdContrast = link.Next()
            Case 11
                LcdDisplay = link.Next()
            Case 2
                LcdHardwareCommand = link.Next()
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
                If data Is Nothing OrElse RefusesWrites OrElse (RunMode And Not isProtected) Then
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
        Dim lcd As Boolean = False
        For i As Integer = 0 To args.Length - 1
            Select Case args(i)
                Case "--type" : i += 1 : hardwareType = Integer.Parse(args(i))
                Case "--port" : i += 1 : listenPort = Integer.Parse(args(i))
                Case "--run" : runMode = True
                Case "--lcd" : lcd = True
            End Select
        Next
        Dim device As New ControllerDevice(hardwareType)
        device.RunMode = runMode
        If lcd Then device.Identity(0) = 8
        device.Start(listenPort)
        device.Announce()
        Console.WriteLine("Controller stand-in (type {0}) listening on 127.0.0.1:{1}", hardwareType, device.Port)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
