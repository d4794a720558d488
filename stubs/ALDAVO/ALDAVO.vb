' STAND-IN for the outside device library that the program was built against (not in the tree).
' A small working replacement written from the program's calls: a serial or TCP byte link with
' the members the program uses, plus the library helpers (ALDAVOLib) that run over that link.
'
' Wire commands of this library's own design (the controller stand-in in stubs/Controller answers
' them). Every command starts with &HA0; a block is 16 bytes; a checksum is the sum of the data
' bytes modulo 256; ACK is &H55, NAK is &HEE.
'   A0 01                      test: the device answers &H55 in run mode, &H56 in configuration mode
'   A0 02                      compatibility: the device answers its protocol version (must be 1)
'   A0 10 b                    read configuration block b: 16 bytes, then their checksum
'   A0 11 b d0..d15 ck         write configuration block b (configuration mode only): ACK or NAK
'   A0 12 b d0..d15 ck         protected write of configuration block b (any mode): ACK or NAK
'   A0 13 lo hi d0..d15 ck     write timer-event block (lo + 256 * hi): ACK or NAK
' Commands whose bytes the program shows itself are used as shown: an 8-bit A/D read is
' FE, 150 + channel, answered by one byte.
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading

Namespace ALDAVO

    Public Class ALDAVOComponent
        Inherits Component

        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 115200
        Public Property IPAddress As String = "127.0.0.1"
        Public Property Port As Integer = 2101
        Public Property UsingComPort As Boolean = True
        Public Property IsTwoWay As Boolean = True
        Public Property ReadTimeOut As Integer = 100

        Private mSerial As New SerialPort()
        Private mStream As Stream
        Private mReadStream As Stream
        Private mClient As TcpClient
        Private mReader As Thread
        Private ReadOnly mInput As New Queue(Of Byte)
        Private mProXR As ProXRCommands

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property SerialPort As SerialPort
            Get
                Return mSerial
            End Get
        End Property

        Public ReadOnly Property ProXR As ProXRCommands
            Get
                If mProXR Is Nothing Then mProXR = New ProXRCommands(Me)
                Return mProXR
            End Get
        End Property

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return mStream IsNot Nothing
            End Get
        End Property

        ''' <summary>
        ''' Opens the serial port or the TCP connection. A link that is already open is kept; a link
        ''' that cannot be opened leaves IsOpen False.
        ''' </summary>
        Public Function OpenPort() As Boolean
            If IsOpen Then Return True
            Try
                If UsingComPort Then
                    mSerial = New SerialPort(PortName, BaudRate)
                    Try
                        mSerial.Open()
                        mStream = mSerial.BaseStream
                    Catch ex As IOException
                        ' A pseudo-terminal refuses the serial line settings; it still reads and
                        ' writes as a file. Reading and writing get a FileStream each: one
                        ' FileStream's buffer is not safe for a read and a write at once.
                        mStream = New FileStream(PortName, FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
                        mReadStream = New FileStream(PortName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    End Try
                Else
                    mClient = New TcpClient()
                    mClient.NoDelay = True
                    mClient.Connect(IPAddress, Port)
                    mStream = mClient.GetStream()
                End If
            Catch ex As Exception
                ClosePort()
                Return False
            End Try
            Purge()
            If mReadStream Is Nothing Then mReadStream = mStream
            Dim s As Stream = mReadStream
            mReader = New Thread(Sub() ReadLoop(s))
            mReader.IsBackground = True
            mReader.Start()
            Return True
        End Function

        Public Sub ClosePort()
            Dim s As Stream = mStream
            Dim r As Stream = mReadStream
            mStream = Nothing
            mReadStream = Nothing
            Try
                If mSerial.IsOpen Then mSerial.Close()
                If s IsNot Nothing Then s.Close()
                If r IsNot Nothing Then r.Close()
                If mClient IsNot Nothing Then mClient.Close()
            Catch
            End Try
            mClient = Nothing
        End Sub

        Private Sub ReadLoop(ByVal s As Stream)
            Dim buffer(255) As Byte
            Try
                Do
                    Dim n As Integer = s.Read(buffer, 0, buffer.Length)
                    If n <= 0 Then Exit Do
                    SyncLock mInput
                        For i As Integer = 0 To n - 1
                            mInput.Enqueue(buffer(i))
                        Next
                        Monitor.PulseAll(mInput)
                    End SyncLock
                Loop
            Catch
            End Try
            ' The other end went away: the link counts as closed.
            If mReadStream Is s Then ClosePort()
        End Sub

        ''' <summary>Drops every byte received and not yet read.</summary>
        Public Sub Purge()
            SyncLock mInput
                mInput.Clear()
            End SyncLock
        End Sub

        ''' <summary>The next byte received (0-255), or -1 when none comes within ReadTimeOut.</summary>
        Public Function ReadByte() As Integer
            Dim until As DateTime = DateTime.Now.AddMilliseconds(ReadTimeOut)
            SyncLock mInput
                While mInput.Count = 0
                    Dim left As Integer = CInt((until - DateTime.Now).TotalMilliseconds)
                    If left <= 0 OrElse Not Monitor.Wait(mInput, left) Then
                        If mInput.Count = 0 Then Return -1
                    End If
                End While
                Return mInput.Dequeue()
            End SyncLock
        End Function

        Public Sub WriteBytes(ByVal data() As Byte)
            Dim s As Stream = mStream
            If s Is Nothing Then Exit Sub
            Try
                s.Write(data, 0, data.Length)
                s.Flush()
            Catch
                ClosePort()
            End Try
        End Sub

        Public Sub WriteByte(ByVal data As Byte)
            WriteBytes(New Byte() {data})
        End Sub

        Public Sub WriteString(ByVal data As String)
            WriteBytes(System.Text.Encoding.ASCII.GetBytes(data))
        End Sub

        Public Sub Sleep(ByVal milliseconds As Integer)
            Thread.Sleep(milliseconds)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ClosePort()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class ProXRCommands
        Public ReadOnly AD8 As AD8Commands

        Friend Sub New(ByVal link As ALDAVOComponent)
            AD8 = New AD8Commands(link)
        End Sub
    End Class

    Public Class AD8Commands
        Private ReadOnly mLink As ALDAVOComponent

        Friend Sub New(ByVal link As ALDAVOComponent)
            mLink = link
        End Sub

        ''' <summary>Reads A/D channel 0-7 as one byte; throws when the device does not answer.</summary>
        Public Function Read8BitsValue(ByVal channel As Integer) As Byte
            mLink.Purge()
            mLink.WriteBytes(New Byte() {254, CByte(150 + channel)})
            Dim value As Integer = mLink.ReadByte()
            If value < 0 Then Throw New TimeoutException("No A/D reply")
            Return CByte(value)
        End Function
    End Class

    Public Class SerialDeviceInfo
        Public PortName As String
        Public FriendName As String
    End Class

    ''' <summary>The serial ports this machine has, by name.</summary>
    Public Class ListPorts
        Public Shared Function EnumPorts() As SerialDeviceInfo()
            Dim names() As String = System.IO.Ports.SerialPort.GetPortNames()
            Array.Sort(names)
            Dim infos(names.Length - 1) As SerialDeviceInfo
            For i As Integer = 0 To names.Length - 1
                infos(i) = New SerialDeviceInfo With {.PortName = names(i), .FriendName = names(i)}
            Next
            Return infos
        End Function
    End Class

    Public Class ComPortInfo
        Public Shared Function EnumAllSerialPortsInfo() As SerialDeviceInfo()
            Return ListPorts.EnumPorts()
        End Function
    End Class

End Namespace
