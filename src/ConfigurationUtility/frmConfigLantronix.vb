Imports System.Threading
Imports System.Net
Imports System.Net.Sockets

Namespace ConfigurationUtility
Public Class frmConfigLantronix
    Public Class LantronixSetting
        Public UsingDHCP As Boolean
        Public StaticIP As String
        Public Gateway As String
        Public Port As String
    End Class

    Dim rs As Socket
    Public ModuleVersion As String = "05R"
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdDHCP.CheckedChanged

    End Sub

    Private Sub frmConfigLantronix_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btnChange_Click(sender As System.Object, e As System.EventArgs) Handles btnChange.Click
        ' Only the exact, case-sensitive text "05R" takes the 05R path; any other version,
        ' including an empty one, runs the 04R sequence.
        ' A refused connection or a malformed address is logged, the connection is closed and the
        ' button is given back.
        Try
            If (ModuleVersion = "05R") Then
                Update_05R()
            Else
                Update_04R()
            End If
        Catch ex As Exception
            Log(ex.Message)
            If rs IsNot Nothing Then rs.Close()
            btnChange.Enabled = True
        End Try
    End Sub

    Private Sub Update_04R()
        ' The update blocks the UI thread for many seconds. Disabling the button stops a second
        ' click from starting a parallel walk on the shared rs.
        btnChange.Enabled = False
        txtLog.Text = ""

        If rdDHCP.Checked = True Then
            UpdateModuleDHCP_04R()
        Else
            UpdateModuleStaticIP_04R()
        End If
        btnChange.Enabled = True
    End Sub

    Private Sub Update_05R()
        ' Disabled for the whole blocking run, so a second click cannot start another walk on rs.
        btnChange.Enabled = False
        txtLog.Text = ""

        If rdDHCP.Checked = True Then
            UpdateModuleDHCP_05R()
        Else
            UpdateModuleStaticIP_05R()
        End If
        btnChange.Enabled = True
    End Sub

    Private Sub UpdateModuleStaticIP_04R()
        Log("Update Module")
        Dim tcp As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        tcp.NoDelay = True
        ' Port 9999 is the device's setup port. The 5-second wait bounds the connect, because
        ' BeginConnect alone does not time out.
        Dim iar As IAsyncResult = tcp.BeginConnect(txtCurrentIPAddress.Text, 9999, Nothing, Nothing)
        Dim success As Boolean = iar.AsyncWaitHandle.WaitOne(5000, True)
        If success Then
            tcp.EndConnect(iar)
        Else
            ' On timeout, the socket is closed before rs is replaced, so rs keeps any earlier
            ' socket and no command is sent.
            tcp.Close()
            Log("Fail to connect device, please check ip address")
            Exit Sub
        End If
        ' SendCommand, SendCommand2 and ReadData all use rs, so it must point at this connection
        ' before the first command.
        rs = tcp

        Thread.Sleep(500)
        SendCommand("")       'finished connect 
        Thread.Sleep(2000)
        ' Every answer below is positional. Nothing past this prompt is checked, so adding or
        ' removing one SendCommand shifts every later answer onto the wrong menu field.
        Verify("Your choice ?")
        SendCommand("0")      'selecting 


        Thread.Sleep(1000)
        Dim ipaddress As IPAddress = System.Net.IPAddress.Parse(txtNewIP.Text)
        Dim bytes As Byte() = ipaddress.GetAddressBytes()

        SendCommand(bytes(0).ToString())
        SendCommand(bytes(1).ToString())
        SendCommand(bytes(2).ToString())
        SendCommand(bytes(3).ToString())

        Thread.Sleep(1000)

        SendCommand2("y")     ' new IP address setup ?

        ipaddress = System.Net.IPAddress.Parse(txtGateway.Text)
        bytes = ipaddress.GetAddressBytes()
        SendCommand(bytes(0).ToString())
        SendCommand(bytes(1).ToString())
        SendCommand(bytes(2).ToString())
        SendCommand(bytes(3).ToString())


        Thread.Sleep(1000)
        SendCommand("")              'keep the Set up same as before?
        SendCommand2("y")            'Do you wanna change IP address setup?
        SendCommand("8")             'ip set ip address [8]
        SendCommand("8")             'ip set default gateway [8]
        SendCommand("8")
        SendCommand("8")
        SendCommand2("n")
        SendCommand2("y")            'change the advance config ?
        SendCommand("link.example:13000")                'channel 1 [14000]
        SendCommand("12")                'channel 1 serial speed [8115200]
        SendCommand("1")             'serial mode 7 = TCP Client       [7]
        SendCommand("115200")                'tunnel mode 7 = A1 tcp client       [1]
        SendCommand("")
        SendCommand("")
        SendCommand(txtPort.Text.Trim())              '8 [34000]channel 1 port number

        SendCommand("")              '9 channel 1 DDNS [80]
        SendCommand("")              '10 channel 1 keep alive [7]
        SendCommand("")              '11 channel 1 AES encryption key 
        SendCommand("")              '12 channel 1 AES Decryption key 
        SendCommand("")              '13 DNS primary server
        SendCommand("")              '14 DNS secondary server
        SendCommand("")              '15 Syslog address
        SendCommand("")              '16 NTP address
        SendCommand("")              '17 Monitor address
        SendCommand("")              '18 Email server address
        SendCommand("")              '19 SNMP community strings
        SendCommand("")              '20 Reset button
        SendCommand("")              '21 Disable interval strings
        SendCommand("")              '22 PPPoE username
        SendCommand("")              '23 PPPoE Password
        SendCommand("9")             'Save Apply Quit
        ' Waits after "9" so the device can act on save-and-quit before the connection drops.
        Thread.Sleep(2000)
        tcp.Close()
        Log("update finished")
    End Sub

    Private Sub UpdateModuleDHCP_04R()
        Log("Update Module")
        Dim tcp As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        tcp.NoDelay = True
        Dim iar As IAsyncResult = tcp.BeginConnect(txtCurrentIPAddress.Text, 9999, Nothing, Nothing)
        Dim success As Boolean = iar.AsyncWaitHandle.WaitOne(5000, True)
        If success Then
            tcp.EndConnect(iar)
        Else
            tcp.Close()
            Log("Fail to connect device, please check ip address")
            Exit Sub
        End If
        rs = tcp
        isRunning = True
        Thread.Sleep(500)
        SendCommand("")       'finished connect 
        Verify("Your choice ?")
        ' Same prompt walk as the static path, but the address fields are answered with "0"
        ' instead of txtNewIP and txtGateway. Unlike 05R, there are no pauses between the initial
        ' steps.
        SendCommand("0")      'selecting 
        SendCommand("0")
        SendCommand("0")
        SendCommand("0")
        SendCommand("0")
        Thread.Sleep(1000)
        SendCommand2("y")     ' new IP address setup ?

        SendCommand("0")
        SendCommand("0")
        SendCommand("0")
        SendCommand("0")
        SendCommand("0")
        ' extend command  1= rx buffer, 2 = QOS , 3 = TCP Keepalive, 4 = Telnet com port control, 5= Lantronix Address , 6 = Lantronix UDP , 7= Validate array
        SendCommand2("y")            'Do you wanna change IP address setup?
        SendCommand("8")             'ip set ip address [8]
        SendCommand("8")             'ip set default gateway [8]
        SendCommand("8")
        SendCommand("8")
        SendCommand2("N")
        SendCommand("yALDAVO-Ethernet")
        SendCommand2("y")            'change the advance config ?
        SendCommand("link.example:13000")                'channel 1 [14000]
        SendCommand("12")                'channel 1 serial speed [8115200]
        SendCommand("1")             'serial mode 7 = TCP Client       [7]
        SendCommand("115200")                'tunnel mode 7 = A1 tcp client       [1]
        SendCommand("")
        SendCommand("")
        SendCommand(txtPort.Text.Trim())              '8 [34000]channel 1 port number

        SendCommand("")              '9 channel 1 DDNS [80]
        SendCommand("")              '10 channel 1 keep alive [7]
        SendCommand("")              '11 channel 1 AES encryption key 
        SendCommand("")              '12 channel 1 AES Decryption key 
        SendCommand("")              '13 DNS primary server
        SendCommand("")              '14 DNS secondary server
        SendCommand("")              '15 Syslog address
        SendCommand("")              '16 NTP address
        SendCommand("")              '17 Monitor address
        SendCommand("")              '18 Email server address
        SendCommand("")              '19 SNMP community strings
        SendCommand("")              '20 Reset button
        SendCommand("")              '21 Disable interval strings
        SendCommand("")              '22 PPPoE username
        SendCommand("")              '23 PPPoE Password
        SendCommand("9")             'Save Apply Quit
        Thread.Sleep(2000)
        isRunning = False
        tcp.Close()
        Log("update finished")
    End Sub

    Private Sub UpdateModuleStaticIP_05R()
        Log("Update Module")
        Dim tcp As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        tcp.NoDelay = True
        Dim iar As IAsyncResult = tcp.BeginConnect(txtCurrentIPAddress.Text, 9999, Nothing, Nothing)
        Dim success As Boolean = iar.AsyncWaitHandle.WaitOne(5000, True)
        If success Then
            tcp.EndConnect(iar)
        Else
            tcp.Close()
            Log("Fail to connect device, please check ip address")
            Exit Sub
        End If
        rs = tcp

        Thread.Sleep(500)
        SendCommand("")       'finished connect 
        Thread.Sleep(2000)
        Verify("Your choice ?")
        SendCommand("0")      'selecting 


        Thread.Sleep(1000)
        Dim ipaddress As IPAddress = System.Net.IPAddress.Parse(txtNewIP.Text)
        Dim bytes As Byte() = ipaddress.GetAddressBytes()

        SendCommand(bytes(0).ToString())
        SendCommand(bytes(1).ToString())
        SendCommand(bytes(2).ToString())
        SendCommand(bytes(3).ToString())

        Thread.Sleep(1000)

        SendCommand2("y")     ' new IP address setup ?

        ipaddress = System.Net.IPAddress.Parse(txtGateway.Text)
        bytes = ipaddress.GetAddressBytes()
        SendCommand(bytes(0).ToString())
        SendCommand(bytes(1).ToString())
        SendCommand(bytes(2).ToString())
        SendCommand(bytes(3).ToString())


        Thread.Sleep(1000)
        SendCommand("")              'keep the Set up same as before?
        SendCommand2("y")            'Do you wanna change IP address setup?
        SendCommand("8")             'ip set ip address [8]
        SendCommand("8")             'ip set default gateway [8]
        SendCommand("8")
        SendCommand("8")
        SendCommand2("N")
        SendCommand2("y")            'change the advance config ?
        SendCommand("link.example:13000")                'channel 1 [14000]
        SendCommand("12")                'channel 1 serial speed [8115200]
        SendCommand("1")             'serial mode 7 = TCP Client       [7]
        SendCommand("115200")                'tunnel mode 7 = A1 tcp client       [1]
        SendCommand("")
        SendCommand("")
        SendCommand(txtPort.Text.Trim())              '8 [34000]channel 1 port number

        SendCommand("")              '9 channel 1 DDNS [80]
        SendCommand("")              '10 channel 1 keep alive [7]
        SendCommand("")              '11 channel 1 AES encryption key 
        SendCommand("")              '12 channel 1 AES Decryption key 
        SendCommand("")              '13 DNS primary server
        SendCommand("")              '14 DNS secondary server
        SendCommand("")              '15 Syslog address
        SendCommand("")              '16 NTP address
        SendCommand("")              '17 Monitor address
        SendCommand("")              '18 Email server address
        SendCommand("")              '19 SNMP community strings
        SendCommand("")              '20 Reset button
        SendCommand("")              '21 Disable interval strings
        SendCommand("")              '22 PPPoE username
        SendCommand("")              '23 PPPoE Password
        SendCommand("9")             'Save Apply Quit
        Thread.Sleep(2000)
        tcp.Close()
        Log("update finished")
    End Sub

    Private Sub UpdateModuleDHCP_05R()
        Log("Update Module")
        Dim tcp As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        tcp.NoDelay = True
        Dim iar As IAsyncResult = tcp.BeginConnect(txtCurrentIPAddress.Text, 9999, Nothing, Nothing)
        Dim success As Boolean = iar.AsyncWaitHandle.WaitOne(5000, True)
        If success Then
            tcp.EndConnect(iar)
        Else
            tcp.Close()
            Log("Fail to connect device, please check ip address")
            Exit Sub
        End If
        rs = tcp
        isRunning = True
        Thread.Sleep(500)
        SendCommand("")       'finished connect 
        Thread.Sleep(2000)
        Verify("Your choice ?")
        ' Unlike 04R DHCP, this version pauses 2 s before the first check and 1 s between groups,
        ' and it sends one extra "Y" further on.
        SendCommand("0")      'selecting 

        Thread.Sleep(1000)
        SendCommand("0")
        SendCommand("0")
        SendCommand("0")
        SendCommand("0")
        Thread.Sleep(1000)
        SendCommand2("y")     ' new IP address setup ?

        SendCommand("0")
        SendCommand("0")
        SendCommand("0")
        SendCommand("0")
        SendCommand("0")
        ' extend command  1= rx buffer, 2 = QOS , 3 = TCP Keepalive, 4 = Telnet com port control, 5= Lantronix Address , 6 = Lantronix UDP , 7= Validate array
        SendCommand2("y")            'Do you wanna change IP address setup?
        SendCommand("8")             'ip set ip address [8]
        SendCommand("8")             'ip set default gateway [8]
        SendCommand("8")
        SendCommand("8")
        SendCommand2("N")
        SendCommand("yALDAVO-Ethernet")
        ' Extra keystroke needed by this firmware's menu; the 04R DHCP sequence has no equivalent.
        SendCommand2("Y")            'new setup for b00 firmware
        SendCommand2("y")            'change the advance config ?
        SendCommand("link.example:13000")                'channel 1 [14000]
        SendCommand("12")                'channel 1 serial speed [8115200]
        SendCommand("1")             'serial mode 7 = TCP Client       [7]
        SendCommand("115200")                'tunnel mode 7 = A1 tcp client       [1]
        SendCommand("")
        SendCommand("")
        SendCommand(txtPort.Text.Trim())              '8 [34000]channel 1 port number

        SendCommand("")              '9 channel 1 DDNS [80]
        SendCommand("")              '10 channel 1 keep alive [7]
        SendCommand("")              '11 channel 1 AES encryption key 
        SendCommand("")              '12 channel 1 AES Decryption key 
        SendCommand("")              '13 DNS primary server
        SendCommand("")              '14 DNS secondary server
        SendCommand("")              '15 Syslog address
        SendCommand("")              '16 NTP address
        SendCommand("")              '17 Monitor address
        SendCommand("")              '18 Email server address
        SendCommand("")              '19 SNMP community strings
        SendCommand("")              '20 Reset button
        SendCommand("")              '21 Disable interval strings
        SendCommand("")              '22 PPPoE username
        SendCommand("")              '23 PPPoE Password
        SendCommand("9")             'Save Apply Quit
        Thread.Sleep(2000)
        isRunning = False
        tcp.Close()
        Log("update finished")
    End Sub

    ''' <summary>
    ''' Drains pending device output first, so lastLine holds the prompt being answered. Then it
    ''' sends the text plus a single CR (only the first byte of endline is written) and waits a
    ''' second for the menu to move on.
    ''' </summary>
    Private Sub SendCommand(ByVal cmd As String)
        ReadData()
        Dim data As Byte() = System.Text.ASCIIEncoding.ASCII.GetBytes(cmd)
        Dim ns As NetworkStream = New NetworkStream(rs)
        ns.Write(data, 0, data.Length)
        Dim endline As Byte() = New Byte(3) {}
        endline(0) = &HD
        ns.Write(endline, 0, 1)
        ns.Flush()
        Thread.Sleep(1000)
        Log(cmd & vbCrLf)
    End Sub

    ''' <summary>
    ''' Sends a bare keystroke with no CR and no read first, for prompts that take a single key.
    ''' Output after it is only collected by the next SendCommand's ReadData.
    ''' </summary>
    Private Sub SendCommand2(ByVal cmd As String)
        Dim data As Byte() = System.Text.ASCIIEncoding.ASCII.GetBytes(cmd)
        Dim ns As NetworkStream = New NetworkStream(rs)
        ns.Write(data, 0, data.Length)
        ns.Flush()
        Thread.Sleep(500)
        Log(cmd)
    End Sub

    ''' <summary>
    ''' True only when the last fragment read ends with str, ignoring case and outer spaces. It
    ''' returns False if nothing has been read yet. Callers ignore the result, so a wrong prompt
    ''' does not stop the sequence.
    ''' </summary>
    Private Function Verify(ByVal str As String) As Boolean
        If lastLine Is Nothing Then Return False
        If (lastLine.ToLower.Trim.EndsWith(str.ToLower().Trim())) Then Return True
        Return False
    End Function

    Private Delegate Sub _Log(ByVal [str] As String)
    Private Sub Log(ByVal msg As String)
        ' Invoke blocks until the UI thread has appended the text, so calls from a worker thread
        ' keep their order.
        If InvokeRequired Then
            Invoke(New _Log(AddressOf Log), New Object() {[msg]})
        Else
            txtLog.AppendText(msg)
            ' Refresh repaints the log at once; during the blocking update the message loop would
            ' not repaint it otherwise.
            txtLog.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Last NUL-separated fragment over two characters long; Verify checks only this.
    ''' </summary>
    Dim lastLine As String
    Private Sub ReadData()
        Dim flag As Boolean = True
        Dim count As Integer = 0
        While (flag)
            ' Poll takes microseconds, so 5000 * 10 waits 50 ms per try. The count is never reset
            ' when data arrives, so reading stops after the third empty poll in total. With data
            ' arriving, that can take longer than 150 ms.
            If (rs.Poll(5000 * 10, SelectMode.SelectRead)) Then
                ' New Byte(2048) holds 2049 bytes.
                Dim buf As Byte() = New Byte(2048) {}
                Dim size As Integer = rs.Receive(buf)
                If size > 0 Then
                    Dim str As String = System.Text.ASCIIEncoding.ASCII.GetString(buf, 0, size)
                    ' Device output is split on NUL. Fragments of two characters or fewer, such as
                    ' a lone CR LF, neither replace lastLine nor get logged.
                    Dim strs() As String = str.Split(vbNullChar)
                    For Each s As String In strs
                        If s.Length > 2 Then
                            lastLine = s
                            Log(lastLine)
                        End If

                    Next
                    flag = True
                Else
                    ' Receive returning 0 means the peer closed the connection. It counts toward
                    ' the same three-try limit as an empty poll.
                    count += 1
                    Thread.Sleep(100)
                    If (count > 2) Then flag = False
                End If

            Else
                count += 1
                Thread.Sleep(100)
                If (count > 2) Then flag = False
            End If
        End While
    End Sub

    Dim isRunning As Boolean = False
    ''' <summary>
    ''' Runs only while isRunning is True and keeps lastLine in step with incoming output, logging
    ''' each whole chunk.
    ''' </summary>
    Private Sub ReadThread()
        While (isRunning)
            ' Poll here waits 5000 * 100 = 500,000 microseconds, or 0.5 s, per try.
            If (rs.Poll(5000 * 100, SelectMode.SelectRead)) Then
                Dim buf As Byte() = New Byte(1024) {}
                Dim size As Integer = rs.Receive(buf)
                Dim str As String = System.Text.ASCIIEncoding.ASCII.GetString(buf, 0, size)
                Dim strs() As String = str.Split(vbNullChar)
                For Each s As String In strs
                    If s.Length > 2 Then
                        lastLine = s
                    End If
                Next

                Log(str)
            End If
            Thread.Sleep(100)
        End While
    End Sub

    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Dim form As New frmDiscoverLantronix()
        If (form.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' The found address fills both the current and the new IP fields, so a static update
            ' keeps the device's present address unless edited.
            txtCurrentIPAddress.Text = form.IPAddress
            txtNewIP.Text = form.IPAddress
            ' Trimmed so that padding around the version text cannot push an "05R" module onto the
            ' 04R path.
            ModuleVersion = form.Version.Trim
        End If
    End Sub
End Class
End Namespace
