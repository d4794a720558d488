' Finds relay controllers on the local network by listening for UDP broadcasts and turns each
' announcement into a ProXRDeviceInfo passed to an OnGetIpAndMac callback. WiflyDiscovery reads
' fixed-layout 120-byte binary packets on port 55555 on its own thread. UDPNetwork reads
' comma-separated text on port 13000, which ProXRDeviceInfo.Parse splits into fields. Callbacks
' run on the receiving thread, not the UI thread. Each class must be started before callbacks
' arrive and stopped to close its socket.
Imports System.Text
Imports System.Net.Sockets
Imports System.Net


Namespace ConfigurationUtility
Public Class ProXRDeviceInfo
    Public Mac As String
    Public IP As String

    ''' <summary>
    ''' Default used when an announcement carries no port; Parse and WiflyDiscovery overwrite it.
    ''' </summary>
    Public Port As Integer = 2101
    Public DeviceInfo As String
    Public FirmwareVersion As String = "1.0"




    Public Shared Function ValidMacAddress(ByVal mac As String) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The order matches the comma fields of ToString: IP, MAC, device info, firmware; the port
    ''' appears in neither.
    ''' </summary>
    Public Function GetDescription() As String()
        Dim info(3) As String
        info(0) = IP
        info(1) = Mac
        info(2) = DeviceInfo
        info(3) = FirmwareVersion
        Return info

    End Function

    ''' <summary>
    ''' Devices are matched on MAC alone, so a device that reports a new IP or port still counts as
    ''' the same one.
    ''' </summary>
    Public Function IsSameDevice(ByVal info As ProXRDeviceInfo) As Boolean
        If (Mac = info.Mac) Then Return True
        Return False
    End Function

    Public Function Parse(ByVal data As Byte()) As Boolean
        Dim ret = False
        Dim StrData As String

        StrData = System.Text.Encoding.UTF8.GetString(data, 0, data.Length)

        ' Five or six fields are read as IP, MAC, port, info and firmware, with any sixth ignored;
        ' any other count is read as IP (optionally with ":port"), MAC, info, firmware and a fifth
        ' field.
        Dim SplitStr() As String = StrData.Split(","c)
        If (SplitStr.Length = 5) Then
            Try
                IP = SplitStr(0)
                Port = Integer.Parse(SplitStr(2))
                Mac = SplitStr(1)
                DeviceInfo = SplitStr(3)
                FirmwareVersion = SplitStr(4)

            Catch
                ret = False
            End Try
        ElseIf (SplitStr.Length = 6) Then
            Try
                IP = SplitStr(0)
                Port = Integer.Parse(SplitStr(2))
                Mac = SplitStr(1)
                DeviceInfo = SplitStr(3)
                FirmwareVersion = SplitStr(4)

            Catch
                ret = False
            End Try
        Else
            Try
                IP = SplitStr(0)
                If SplitStr(0).Contains(":") Then
                    Port = Integer.Parse(SplitStr(0).Split(":"c)(1))
                End If
                Mac = SplitStr(1)
                DeviceInfo = SplitStr(2)
                FirmwareVersion = SplitStr(3)
                ' The result is True only when this fifth field is exactly "---".
                If (SplitStr(4) = "---") Then
                    ret = True
                End If

            Catch
                ' With fewer than five fields an index error lands here, leaving the fields read
                ' before it already assigned.
                ret = False
            End Try

        End If
        Return ret
    End Function

    Public Overrides Function ToString() As String
        Dim info As String

        info = IP & "," & Mac & "," & DeviceInfo & "," & FirmwareVersion

        Return info
    End Function
End Class
Public Class WiflyDiscovery


    Private mThread As Threading.Thread = Nothing
    Private mWiflyThread As Threading.Thread = Nothing
    Private ListenSocket As Sockets.Socket = Nothing

    Public OnGetIpAndMac As UpdateMessageHandler


    ''' <summary>
    ''' True while either thread reference is set; Stop clears both.
    ''' </summary>
    Public Function IsStart() As Boolean
        Return (mThread IsNot Nothing Or mWiflyThread IsNot Nothing)
    End Function

    Public Function Start() As Boolean

        ' Discovery runs on this thread until Stop aborts it or its socket fails.
        mWiflyThread = New Threading.Thread(New Threading.ThreadStart(AddressOf WiflyFoundThread))
        mWiflyThread.Start()


        Return True
    End Function

    Public Function [Stop]() As Boolean


        Try
            If (mThread IsNot Nothing) Then
                mThread.Abort()

            End If

            If (mWiflyThread IsNot Nothing) Then
                mWiflyThread.Abort()
            End If


        Catch ex As Exception
        Finally

            mThread = Nothing
            ' Both references are cleared before the socket is closed, so the receive thread's
            ' SocketException handler finds Nothing and returns without exiting the application.
            mWiflyThread = Nothing
            If ListenSocket IsNot Nothing Then ListenSocket.Close()
        End Try
        Return True
    End Function

    Private Sub WiflyFoundThread()

        Try
            ListenSocket = New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)

            Dim ListenPort As Integer = 55555

            Dim ListenEndPoint As New System.Net.IPEndPoint(System.Net.IPAddress.Any, ListenPort)

            ListenSocket.Bind(ListenEndPoint)

            ' 1025 bytes, since VB array bounds are inclusive.
            Dim mDataBuffer(0 To 1024) As Byte

            While True
                Threading.Thread.Sleep(100)

                Dim bytesReceived As Integer = 0

                ' ReceiveFrom blocks until a datagram arrives and writes the sender into
                ' ListenEndPoint, whose address then becomes the device IP.
                bytesReceived += ListenSocket.ReceiveFrom(mDataBuffer, ListenEndPoint)

                ' Only datagrams of exactly 120 bytes are decoded, and only while a callback is
                ' set; all others are dropped.
                If bytesReceived = 120 And Not (OnGetIpAndMac Is Nothing) Then
                    Dim retProXR = New ProXRDeviceInfo()
                    retProXR.IP = ListenEndPoint.Address.ToString()
                    Dim versionBytes(0 To 25) As Byte
                    Dim version As String
                    ' Packet layout: port big-endian at bytes 8–9, version at 32–57, device info
                    ' at 60–91, MAC at 110–115.
                    Array.Copy(mDataBuffer, 32, versionBytes, 0, 26)

                    version = System.Text.Encoding.UTF7.GetString(versionBytes)

                    Dim tempPort As Integer

                    tempPort = mDataBuffer(8)
                    ' For example, bytes 8 and 9 holding 0x08 and 0x35 give 8 * 256 + 53 = 2101.
                    retProXR.Port = tempPort * 256 + mDataBuffer(9)
                    Dim infoBytes(0 To 31) As Byte
                    Array.Copy(mDataBuffer, 60, infoBytes, 0, 32)
                    retProXR.DeviceInfo = System.Text.Encoding.UTF7.GetString(infoBytes)

                    ' The six MAC bytes become uppercase two-digit hex with no separators, so 0A
                    ' 1B 2C 3D 4E 5F gives "0A1B2C3D4E5F".
                    retProXR.Mac = String.Format("{0:X2}{1:X2}{2:X2}{3:X2}{4:X2}{5:X2}", mDataBuffer(110), mDataBuffer(111), mDataBuffer(112), mDataBuffer(113), mDataBuffer(114), mDataBuffer(115))
                    retProXR.FirmwareVersion = version
                    OnGetIpAndMac.Invoke(retProXR)
                End If



            End While


        Catch ex As System.Net.Sockets.SocketException
            ' A socket closed by Stop ends only discovery; any other socket failure ends the whole
            ' application.
            If mWiflyThread Is Nothing Then Return
            ListenSocket.Close()
            System.Windows.Forms.MessageBox.Show(ex.Message)
            System.Windows.Forms.Application.Exit()

        End Try


    End Sub



End Class

''' <summary>
''' Listens for the text announcements devices send to UDP port 13000 and hands each one, parsed by
''' ProXRDeviceInfo.Parse, to OnGetIpAndMac. The windows that discover at the same time share one
''' socket, opened by the first Start and closed by the last Stop; Start after Stop listens again.
''' </summary>
Public Class UDPNetwork

    Private Shared ListenSocket As Sockets.Socket = Nothing
    ''' <summary>
    ''' Every instance currently between Start and Stop; the list is also the lock that guards
    ''' ListenSocket.
    ''' </summary>
    Private Shared ReadOnly Listeners As New List(Of UDPNetwork)

    Public OnGetIpAndMac As UpdateMessageHandler

    Public Function Start() As Boolean
        SyncLock Listeners
            ' An instance is added on every call, so calling Start twice takes two Stop calls to
            ' remove it.
            Listeners.Add(Me)
            If ListenSocket IsNot Nothing Then Return True
            Try
                ListenSocket = New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
                ListenSocket.Bind(New IPEndPoint(System.Net.IPAddress.Any, 13000))
            Catch ex As SocketException
                ListenSocket = Nothing
                Return False
            End Try
            ' The thread keeps its own reference, so a later Stop and Start that swap ListenSocket
            ' never hand a new socket to an old loop.
            Dim listener As Socket = ListenSocket
            ' The loop feeds a private hub instance whose callback is Dispatch, so one socket
            ' serves every registered instance.
            Dim hub As New UDPNetwork With {.OnGetIpAndMac = AddressOf Dispatch}
            Dim worker As New Threading.Thread(Sub() hub.StartCommunication(listener))
            ' A background thread, so a loop waiting on the socket does not keep the process
            ' alive.
            worker.IsBackground = True
            worker.Start()
        End SyncLock
        Return True
    End Function

    Public Function [Stop]() As Boolean
        SyncLock Listeners
            Listeners.Remove(Me)
            If Listeners.Count = 0 AndAlso ListenSocket IsNot Nothing Then
                ' Closing makes the worker's later socket calls throw, which ends its loop.
                ListenSocket.Close()
                ListenSocket = Nothing
            End If
        End SyncLock
        Return True
    End Function

    Private Shared Sub Dispatch(ByVal info As ProXRDeviceInfo)
        Dim current() As UDPNetwork
        SyncLock Listeners
            ' Callbacks run on a snapshot outside the lock, so Start or Stop on other threads
            ' cannot change the list during the loop.
            current = Listeners.ToArray()
        End SyncLock
        For Each network As UDPNetwork In current
            If network.OnGetIpAndMac IsNot Nothing Then network.OnGetIpAndMac.Invoke(info)
        Next
    End Sub

    Private Sub StartCommunication(ByRef AcceptSocket As System.Net.Sockets.Socket)

        Try
            Dim mDataBuffer(0 To 1023) As Byte

            While (True)
                Threading.Thread.Sleep(2000)

                Dim bytesReceived As Integer = 0
                Dim CheckTime As DateTime = DateTime.Now.AddSeconds(15)
                Dim av As Integer = AcceptSocket.Available

                ' Waits up to 15 seconds in 100 ms steps; errors reading Available are ignored
                ' here, so after Stop the thread ends only at the next read outside this loop, at
                ' most about 17 seconds later.
                While (av = 0 And DateTime.Now < CheckTime)
                    Try
                        av = AcceptSocket.Available

                    Catch
                    End Try

                    Threading.Thread.Sleep(100)

                End While

                If (av > 0) Then

                    ' The Poll timeout is 500 microseconds, so this drains every queued datagram
                    ' and returns to waiting once the queue is empty.
                    While AcceptSocket.Poll(500, SelectMode.SelectRead)

                        Dim ListenEndPoint As System.Net.EndPoint = New System.Net.IPEndPoint(System.Net.IPAddress.Any, 13000)
                        bytesReceived = AcceptSocket.ReceiveFrom(mDataBuffer, ListenEndPoint)
                        ' Copying to the exact length keeps Parse from decoding leftover bytes of
                        ' an earlier, longer datagram.
                        Dim barray(0 To bytesReceived - 1) As Byte
                        Array.Copy(mDataBuffer, barray, bytesReceived)
                        If Not (OnGetIpAndMac Is Nothing) Then
                            Dim ret = New ProXRDeviceInfo()
                            ret.Parse(barray)
                            ' The device info is passed on whatever Parse returned.
                            OnGetIpAndMac.Invoke(ret)
                        End If
                    End While

                End If

            End While

        Catch

        End Try


    End Sub
End Class
End Namespace
