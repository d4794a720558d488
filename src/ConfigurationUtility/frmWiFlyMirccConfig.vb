' Reads the settings of a wireless serial module into a form and writes edited settings back to it
' over one connection object, which is either a COM port or a TCP link depending on UsingComPort.
' On load the connection opens at 115200 and the read worker sends "$$$" to enter command mode,
' then issues a series of get commands and scans each reply line by line for a key prefix. The
' values it finds go into the private fields, and every progress report copies those fields into
' the controls on the UI thread. Save checks the controls, copies them into the same fields and
' starts the store worker, which sends set commands with one-second pauses and ends with save and
' reboot. showRecData is cleared while the read worker owns the connection and set again when
' either worker completes.
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Threading
Namespace ConfigurationUtility
Public Class frmWiFlyMirccConfig

    ''' <summary>
    ''' Set by the caller before the form is shown; Load copies PortName, TcpPort, IpAddress and
    ''' UsingComPort onto the connection, which always opens at 115200 whatever baudrate holds.
    ''' </summary>
    Public PortName As String
    Public baudrate As Integer
    Public TcpPort As Integer
    Public IpAddress As String
    Public UsingComPort As Boolean = False

    ''' <summary>
    ''' Field cache shared by both workers and the UI thread: the read worker fills it,
    ''' UpdateGUIValue copies it into controls, Save copies controls back into it, and the store
    ''' worker builds its set commands from it. Strings hold raw text from the module or from text
    ''' boxes, with no format checking.
    ''' </summary>
    Dim ssid As String
    Dim password As String
    Dim port As String
    Dim ip As String
    Dim gateway As String
    Dim subnet As String
    Dim dhcp As Boolean
    Dim autoJoin As Boolean
    Dim serialport As String
    Dim deviceId As String
    Dim timeout As Boolean
    Dim timeoutLength As String
    Dim tcpServer As Boolean
    Dim udpServer As Boolean
    Dim tcpServerIP As String
    Dim tcpServerPort As String
    Dim udpBroadcast As Boolean
    Dim udpServerIP As String
    Dim udpServerPort As String
    Dim ipProto As String
    ''' <summary>
    ''' When true, SerialPort1_DataReceived drains incoming data into the log; it is kept false
    ''' while the read worker runs so the worker's own reads get the replies.
    ''' </summary>
    Dim showRecData As Boolean

    ''' <summary>
    ''' Sent by EnterCommandMode and by the store worker; EnterCommandMode accepts "CMD" plus CR LF
    ''' or an echoed "$$$" as the reply.
    ''' </summary>
    Dim enterCommandModeStr As String = "$$$"

    ''' <summary>
    ''' Any failure while opening or starting the read shows a message, and End then terminates the
    ''' whole application, not only this form.
    ''' </summary>
    Private Sub frmWiFlyMirccConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            AldavoComponent1.BaudRate = 115200
            AldavoComponent1.PortName = PortName
            AldavoComponent1.IPAddress = IpAddress
            AldavoComponent1.Port = TcpPort
            AldavoComponent1.UsingComPort = UsingComPort
            AldavoComponent1.OpenPort()

            FillFromDevice()
        Catch ex As Exception
            MsgBox("Fail to open serial port. Please make sure the module is connected correctly!")
            End
        End Try
    End Sub

    ''' <summary>
    ''' Starts the read worker only on an open connection; otherwise the application ends just as a
    ''' failed open does in Load.
    ''' </summary>
    Private Sub FillFromDevice()
        If AldavoComponent1.IsOpen Then
            ProgressBar1.Value = 0
            ProgressBar1.Visible = True
            showRecData = False
            BackgroundWorkerRead.RunWorkerAsync()
        Else
            MsgBox("Fail to open serial port. Please make sure the module is connected correctly!")
            End
        End If
    End Sub

    ''' <summary>
    ''' Does not wait: it takes bytes until ReadByte returns -1 and returns "" when nothing is
    ''' pending. ASCII decoding turns any byte above 127 into '?'.
    ''' </summary>
    Private Function ReadExisting() As String
        Dim s As String = ""
        Dim bytes As New ArrayList
        Do
            Dim b As Integer = AldavoComponent1.ReadByte()
            If b = -1 Then Exit Do
            bytes.Add(CByte(b))
        Loop

        Dim arr As Byte() = CType(bytes.ToArray(GetType(Byte)), Byte())
        s = System.Text.Encoding.ASCII.GetString(arr)
        Return s
    End Function

    ''' <summary>
    ''' Stops after a LF (byte 10) and keeps that LF in the result. When no byte arrives for five
    ''' seconds it throws, so that a reply the module never sends cannot keep a reader waiting.
    ''' </summary>
    Private Function ReadLine() As String
        Dim s As String = ""
        Dim bytes As New ArrayList
        ' The five-second deadline counts from the call, but it is checked only while no byte has
        ' arrived yet.
        Dim until As DateTime = DateTime.Now.AddSeconds(5)
        Do
            Dim b As Integer = AldavoComponent1.ReadByte()
            If b = -1 Then
                ' Once some bytes are held, a gap ends the line even without LF, so a reply that
                ' arrives in two bursts can come back as two pieces, e.g. "SSID=ho" and then "me"
                ' plus CR LF.
                If bytes.Count > 0 Then Exit Do
                If DateTime.Now > until Then Throw New TimeoutException("The module did not answer.")
                Continue Do
            End If
            bytes.Add(CByte(b))
            If b = 10 Then Exit Do
        Loop

        Dim arr As Byte() = CType(bytes.ToArray(GetType(Byte)), Byte())
        s = System.Text.Encoding.ASCII.GetString(arr)
        Return s
    End Function

    Private Sub Write(ByVal s As String)
        AldavoComponent1.WriteString(s)
    End Sub

    ''' <summary>
    ''' Waits a second and discards pending input so that only the reply to "$$$" is compared. The
    ''' comparison is exact: "CMD" plus CR LF followed by any further text returns False. An echoed
    ''' "$$$" is answered with a CR and counted as success.
    ''' </summary>
    Private Function EnterCommandMode() As Boolean
        Dim result As Boolean = False
        Thread.Sleep(1000)
        ReadExisting()
        MyWrite(enterCommandModeStr)
        Thread.Sleep(1000)
        Dim str As String
        str = ReadExisting()
        If str = "CMD" & vbCrLf Then
            result = True
            Return result
        End If

        If str = "$$$" Then
            MyWrite(vbCr)
            result = True
            Return result
        End If

        Return result
    End Function

    ''' <summary>
    ''' Only a COM port is reopened at 9600; on a TCP link nothing changes, so the retry in the read
    ''' worker uses the same settings.
    ''' </summary>
    Private Sub SwitchTo9600()
        If UsingComPort Then
            AldavoComponent1.ClosePort()
            AldavoComponent1.BaudRate = 9600
            AldavoComponent1.OpenPort()
        End If
    End Sub

    ''' <summary>
    ''' The keys must arrive in the order SSID=, Join=, Passphrase=, because each search loop starts
    ''' from the line the previous one stopped on. Any exception here, including the ReadLine
    ''' timeout, is swallowed, so the fields keep their old values and the read worker goes on with
    ''' the next get command.
    ''' </summary>
    Private Sub GetSsidPassphraseAutoJoin()
        Try
            Dim s As String
            Dim s_temp As String = ReadExisting()
            AddText(s_temp & vbCrLf)


            Write("get wlan ssid" & vbCrLf)

            ' The percentage is ignored; each report advances the bar by 10 and refreshes every
            ' control from the fields.
            BackgroundWorkerRead.ReportProgress(0)
            s = ReadLine()
            ' The loop ends on a line starting with "SSID=", or when ReadLine times out. Earlier
            ' lines are copied to the log and skipped.
            Do Until s.StartsWith("SSID=")
                AddText(s & vbCrLf)
                s = ReadLine()
            Loop
            AddText(s & vbCrLf)

            Dim value As String
            ' Only the prefix is removed, so the line ending from ReadLine stays in the value,
            ' e.g. "SSID=home" plus CR LF gives ssid "home" plus CR LF.
            value = s.Replace("SSID=", "")
            ssid = value
            BackgroundWorkerRead.ReportProgress(10)

            ' This loop starts on the SSID line, which therefore goes to the log a second time
            ' before the next line is read.
            Do Until s.StartsWith("Join=")
                AddText(s & vbCrLf)
                s = ReadLine()
            Loop
            AddText(s & vbCrLf)
            value = s.Replace("Join=", "")
            ' Only a trimmed value of "1" turns auto join on; any other value turns it off.
            If value.Trim = "1" Then
                autoJoin = True
            Else
                autoJoin = False
            End If
            BackgroundWorkerRead.ReportProgress(20)

            Do Until s.StartsWith("Passphrase=")
                AddText(s & vbCrLf)
                s = ReadLine()
            Loop
            AddText(s & vbCrLf)
            value = s.Replace("Passphrase=", "")
            password = value
            BackgroundWorkerRead.ReportProgress(30)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Unlike the SSID read there is no Try here, so a ReadLine timeout leaves the read worker,
    ''' skips the remaining gets and the final "exit", and is shown by RunWorkerCompleted.
    ''' </summary>
    Private Sub GetDeviceId()
        Dim s As String
        Dim s_temp As String = ReadExisting()
        AddText(s_temp & vbCrLf)


        Write("get opt deviceid" & vbCr)

        Thread.Sleep(1000)
        s = ReadLine()
        Do Until s.StartsWith("DeviceId=")
            AddText(s & vbCrLf)
            s = ReadLine()
        Loop
        AddText(s & vbCrLf)
        Dim value As String
        value = s.Replace("DeviceId=", "")
        deviceId = value
        BackgroundWorkerRead.ReportProgress(0)
    End Sub

    Private Sub GetIdleTime()
        Dim s As String
        Dim s_temp As String = ReadExisting()
        AddText(s_temp & vbCrLf)

        Write("get comm" & vbCr)

        Thread.Sleep(1000)
        s = ReadLine()
        Do Until s.StartsWith("IdleTimer=")
            AddText(s & vbCrLf)
            s = ReadLine()
        Loop
        AddText(s & vbCrLf)
        Dim value As String
        value = s.Replace("IdleTimer=", "")
        ' "IdleTimer=0" turns the timeout off and leaves timeoutLength unchanged; "IdleTimer=30"
        ' turns it on with timeoutLength "30".
        If value.Trim = "0" Then
            timeout = False
        Else
            timeout = True
            timeoutLength = value.Trim
        End If
        BackgroundWorkerRead.ReportProgress(0)
    End Sub

    ''' <summary>
    ''' After the DHCP= line the next three lines are taken as IP=, NM= and GW= in that order,
    ''' without checking their prefixes.
    ''' </summary>
    Private Sub GetIP()
        Dim s_temp As String = ReadExisting()
        AddText(s_temp & vbCrLf)
        Dim value As String
        Dim result As String()

        Write("get ip" & vbCrLf)
        Thread.Sleep(1000)
        s_temp = ReadLine()
        Do Until s_temp.StartsWith("DHCP=")
            AddText(s_temp & vbCrLf)
            s_temp = ReadLine()
        Loop
        BackgroundWorkerRead.ReportProgress(0)


        AddText(s_temp & vbCrLf)
        value = s_temp.Replace("DHCP=", "")
        ' Only a trimmed "ON" counts as DHCP; any other text selects a static address.
        If value.Trim = "ON" Then
            dhcp = True
        Else
            dhcp = False
        End If

        s_temp = ReadLine()
        value = s_temp.Replace("IP=", "")
        result = value.Split(":"c)
        ip = result(0).Trim
        port = result(1).Trim

        s_temp = ReadLine()
        value = s_temp.Replace("NM=", "")
        subnet = value.Trim

        s_temp = ReadLine()
        value = s_temp.Replace("GW=", "")
        gateway = value.Trim
        BackgroundWorkerRead.ReportProgress(0)

    End Sub

    ''' <summary>
    ''' Sends the same command as the host readers but looks only for PROTO=. Any line containing
    ''' "UDP" selects UDP and anything else selects TCP, and that choice decides which host reader
    ''' the worker runs next.
    ''' </summary>
    Private Sub GetIPProto()
        Dim s_temp As String = ReadExisting()
        AddText(s_temp & vbCrLf)

        Write("get ip host" & vbCrLf)

        s_temp = ReadLine()
        Do Until s_temp.StartsWith("PROTO=")
            AddText(s_temp & vbCrLf)
            s_temp = ReadLine()
        Loop
        AddText(s_temp & vbCrLf)

        If s_temp.Contains("UDP") Then
            tcpServer = False
            udpServer = True
        Else
            tcpServer = True
            udpServer = False
        End If

        BackgroundWorkerRead.ReportProgress(0)
    End Sub

    Private Sub GetTCPServerInfo()
        Dim s_temp As String = ReadExisting()
        AddText(s_temp & vbCrLf)

        Write("get ip host" & vbCrLf)

        Thread.Sleep(1000)
        s_temp = ReadLine()
        Do Until s_temp.StartsWith("HOST=")
            AddText(s_temp & vbCrLf)
            s_temp = ReadLine()
        Loop
        AddText(s_temp & vbCrLf)

        Dim result As String()
        result = s_temp.Split(":"c)
        Dim value As String
        value = result(0).Replace("HOST=", "")
        tcpServerIP = value.Trim
        tcpServerPort = result(1).Trim
        BackgroundWorkerRead.ReportProgress(0)
    End Sub

    Private Sub GetUDPServerInfo()
        Dim s_temp As String = ReadExisting()
        AddText(s_temp & vbCrLf)

        Write("get ip host" & vbCrLf)

        Thread.Sleep(1000)
        s_temp = ReadLine()
        Do Until s_temp.StartsWith("HOST=")
            AddText(s_temp & vbCrLf)
            s_temp = ReadLine()
        Loop
        AddText(s_temp & vbCrLf)

        Dim result As String()
        result = s_temp.Split(":"c)
        Dim value As String
        value = result(0).Replace("HOST=", "")
        udpServerIP = value.Trim
        udpServerPort = result(1).Trim

        ' A host containing the all-ones address is treated as broadcast, which UpdateGUIValue
        ' then shows as a locked address box.
        If udpServerIP.Contains("255.255.255.255") Then
            udpBroadcast = True
        Else
            udpBroadcast = False
        End If
        BackgroundWorkerRead.ReportProgress(0)
    End Sub

    ''' <summary>
    ''' The radio and check box handlers only change what is visible; the fields change only when
    ''' Save runs.
    ''' </summary>
    Private Sub rdStaticIP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdStaticIP.CheckedChanged
        groupStatickIP.Visible = True
    End Sub

    Private Sub rdDHCP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdDHCP.CheckedChanged
        groupStatickIP.Visible = False
    End Sub

    ''' <summary>
    ''' Each check tests only for empty text, and the first empty required box shows its message and
    ''' cancels the save. Addresses and ports are not checked for format.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSetting.Click
        If txtSSID.Text = "" Then
            MessageBox.Show("Please input the correct ssid")
            Return
        End If

        If txtLocalPort.Text = "" Then
            MessageBox.Show("Please input the port number, the default value is 2101")
            Return
        End If

        If rdStaticIP.Checked Then
            If txtIPAddress.Text = "" Then
                MessageBox.Show("Please input IP Address")
                Return
            End If
            If txtGateway.Text = "" Then
                MessageBox.Show("Please input default gateway")
                Return
            End If
            If txtSubnetMask.Text = "" Then
                MessageBox.Show("Please input subnet mask")
                Return
            End If
        End If

        If rdTCP.Checked Then
            If txtTCPServerIP.Text = "" Then
                MessageBox.Show("Please enter a TCP Server IP Address")
                Return
            End If
            If txtTCPServerPort.Text = "" Then
                MessageBox.Show("Please enter a TCP Server Port Number")
                Return
            End If
        Else
            If txtUDPServerIP.Text = "" Then
                MessageBox.Show("Please enter a UDP Server IP Address")
                Return
            End If
            If txtUDPServerPort.Text = "" Then
                MessageBox.Show("Please enter a UDP Server Port Number")
                Return
            End If
        End If

        ssid = txtSSID.Text
        password = txtPassphrase.Text
        port = txtLocalPort.Text
        ip = txtIPAddress.Text
        gateway = txtGateway.Text
        subnet = txtSubnetMask.Text
        dhcp = rdDHCP.Checked
        autoJoin = chkAutoJoin.Checked
        deviceId = txtDeviceId.Text
        ' The timeout flag itself is not copied here; the store worker reads chkSocketTimeout
        ' directly to choose the idle command.
        timeoutLength = txtTCPTimeout.Text
        If rdTCP.Checked Then
            tcpServer = True
            tcpServerIP = txtTCPServerIP.Text
            tcpServerPort = txtTCPServerPort.Text
            ' ipProto is set only here, so the store worker sends "set ip proto" with 2 when TCP
            ' is chosen and 3 otherwise.
            ipProto = "2"
        Else
            tcpServer = False
            udpServerIP = txtUDPServerIP.Text
            udpServerPort = txtUDPServerPort.Text
            ipProto = "3"
        End If
        OneClickSetup()
    End Sub

    Private Sub OneClickSetup()
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        ' RunWorkerAsync throws InvalidOperationException if a previous save is still running, so
        ' Save stays off until the store worker has finished.
        btnSaveSetting.Enabled = False
        BackgroundWorkerStore.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Lets AddText marshal itself onto the UI thread through BeginInvoke.
    ''' </summary>
    Delegate Sub _AddText(ByVal t As String)

    Private Sub AddText(ByVal t As String)
        ' If the routine is called from a different thread, use invoke to hand off
        ' param t to an instance of _AddText, which references the current routine
        ' (AddText).
        If Me.InvokeRequired Then
            ' BeginInvoke posts the call and returns at once, so a worker thread does not wait for
            ' the log to update.
            Me.BeginInvoke(New _AddText(AddressOf AddText), New Object() {t})
        Else
            txtLog.AppendText(t)
        End If
    End Sub

    ''' <summary>
    ''' When echo is on, it appends whatever bytes are pending to the log.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs)
        If showRecData Then
            AddText(ReadExisting())
        End If
    End Sub

    ''' <summary>
    ''' The scan form gets this form's connection object, and echo is off while the dialog is open.
    ''' The chosen SSID is copied into the box only when the dialog returns OK, and any exception is
    ''' swallowed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim frm As New frmWifiScan
            showRecData = False
            frm.AldavoComponent1 = AldavoComponent1
            If frm.ShowDialog = DialogResult.OK Then
                txtSSID.Text = frm.SelectedSSID
            End If
            showRecData = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Forwards to Write unchanged.
    ''' </summary>
    Private Sub MyWrite(ByVal s As String)
        Write(s)
    End Sub

    Private Sub BackgroundWorkerRead_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerRead.DoWork
        ' If the first attempt fails, the port is reopened at 9600 and command mode is tried once
        ' more. If that fails too, no get command is sent.
        If EnterCommandMode() Then
        Else
            SwitchTo9600()
            If Not EnterCommandMode() Then Throw New TimeoutException("The module did not enter command mode.")
        End If


        ' GetIPProto must run before the host reader, because the tcpServer value it sets chooses
        ' between the TCP and UDP readers.
        Thread.Sleep(1000)
        GetSsidPassphraseAutoJoin()
        GetDeviceId()
        GetIdleTime()
        GetIP()
        GetIPProto()
        If tcpServer Then
            GetTCPServerInfo()
        Else
            GetUDPServerInfo()
        End If
        ' Reached only when every get succeeds or its error is swallowed; an exception from an
        ' earlier step skips it.
        MyWrite("exit" & vbCrLf)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each report, so values appear while the read continues. Starting
    ''' from 0 in steps of 10, the bar stops at 90.
    ''' </summary>
    Private Sub BackgroundWorkerRead_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerRead.ProgressChanged
        UpdateGUIValue()
        If ProgressBar1.Value < 90 Then
            ProgressBar1.Value = ProgressBar1.Value + 10
        End If
    End Sub

    ''' <summary>
    ''' e.Error carries any exception from the read worker, such as the command-mode
    ''' TimeoutException, and echo is turned back on whether or not the read failed.
    ''' </summary>
    Private Sub BackgroundWorkerRead_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerRead.RunWorkerCompleted
        ProgressBar1.Visible = False
        If e.Error IsNot Nothing Then MessageBox.Show(e.Error.Message & " Please make sure the module is connected correctly!")
        showRecData = True
    End Sub

    ''' <summary>
    ''' Replies are never read here: "$$$" and each set command are followed only by a pause, so
    ''' success is not verified. An exception shows its full text, and the remaining commands,
    ''' including save and reboot, are then skipped.
    ''' </summary>
    Private Sub BackgroundWorkerStore_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerStore.DoWork
        Try
            Write(enterCommandModeStr)
            Thread.Sleep(1000)
            BackgroundWorkerStore.ReportProgress(0)
            Write("set wlan ssid " + ssid + vbCr)
            Thread.Sleep(1000)
            BackgroundWorkerStore.ReportProgress(0)
            Write("set wlan passphrase " & password & vbCr)
            Thread.Sleep(1000)
            BackgroundWorkerStore.ReportProgress(0)
            Write("set ip localport " & port & vbCr)
            Thread.Sleep(1000)
            BackgroundWorkerStore.ReportProgress(0)
            ' With DHCP only the mode is sent; with a static address the address, gateway and
            ' netmask fields go out as typed.
            If dhcp Then
                Write("set ip dhcp 1" & vbCr)
                Thread.Sleep(1000)
            Else

                Write("set ip dhcp 0" & vbCr)
                Write("set ip address " + ip + vbCr)
                Thread.Sleep(1000)
                Write("set ip gateway " + gateway + vbCr)
                Thread.Sleep(1000)
                Write("set ip netmask " + subnet + vbCr)
                Thread.Sleep(1000)
            End If
            BackgroundWorkerStore.ReportProgress(0)
            Write("set opt deviceid " & deviceId & vbCr)
            Thread.Sleep(1000)
            ' Idle Timer
            If chkSocketTimeout.Checked Then
                Write("set comm idle " & timeoutLength & vbCr)
            Else
                Write("set comm idle 0" & vbCr)
            End If
            Thread.Sleep(1000)
            BackgroundWorkerStore.ReportProgress(0)
            'Auto Join
            If autoJoin Then
                Write("set wlan join 1" & vbCr)
            Else
                Write("set wlan join 0" & vbCr)
            End If
            Thread.Sleep(1000)

            Write("set ip proto " & ipProto & vbCr)
            Thread.Sleep(1000)
            ' tcpServer was set by Save from the TCP radio, so only the host and port of the
            ' chosen protocol are written.
            If tcpServer Then
                'tcpServer
                Write("set ip host " & tcpServerIP & vbCr)
                BackgroundWorkerStore.ReportProgress(0)
                Thread.Sleep(1000)
                Write("set ip remote " & tcpServerPort & vbCr)
                BackgroundWorkerStore.ReportProgress(0)
                Thread.Sleep(1000)
                Write("set uart mode 2" & vbCr)
            Else
                'udpServer
                Write("set ip host " & udpServerIP & vbCr)
                BackgroundWorkerStore.ReportProgress(0)
                Thread.Sleep(1000)
                Write("set ip remote " & udpServerPort + vbCr)
                BackgroundWorkerStore.ReportProgress(0)
                Thread.Sleep(1000)
                Write("set uart mode 1" & vbCr)
            End If
            Thread.Sleep(1000)
            BackgroundWorkerStore.ReportProgress(0)

            Write("set comm remote 0" & vbCr)
            Thread.Sleep(1000)
            BackgroundWorkerStore.ReportProgress(0)

            Write("set comm open 0" & vbCr)
            Thread.Sleep(1000)
            BackgroundWorkerStore.ReportProgress(0)
            Write("set comm close 0" & vbCr)
            Thread.Sleep(1000)

            ' 115200 matches the rate Load always opens at, so the next session can reach the
            ' module without a retry at 9600.
            Write("set uart baudrate 115200" & vbCr)
            Thread.Sleep(1000)
            BackgroundWorkerStore.ReportProgress(0)
            ' save is sent after every set command and reboot comes last.
            Write("save" & vbCr)
            Thread.Sleep(1000)
            Write("reboot" & vbCr)
            BackgroundWorkerStore.ReportProgress(0)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the read worker's handler, this one only advances the bar and does not refresh the
    ''' controls.
    ''' </summary>
    Private Sub BackgroundWorkerStore_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerStore.ProgressChanged
        If ProgressBar1.Value < 90 Then
            ProgressBar1.Value = ProgressBar1.Value + 10
        End If
    End Sub

    ''' <summary>
    ''' Errors were already shown inside DoWork, so e.Error is not checked here; re-enabling Save
    ''' allows the store worker to start again.
    ''' </summary>
    Private Sub BackgroundWorkerStore_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerStore.RunWorkerCompleted
        ProgressBar1.Visible = False
        btnSaveSetting.Enabled = True
        showRecData = True
    End Sub

    ''' <summary>
    ''' Setting the radio and check box states here also raises their CheckedChanged handlers, which
    ''' set the same group visibility again.
    ''' </summary>
    Private Sub UpdateGUIValue()
        txtSSID.Text = ssid
        txtPassphrase.Text = password
        txtDeviceId.Text = deviceId
        txtLocalPort.Text = port
        chkAutoJoin.Checked = autoJoin
        chkSocketTimeout.Checked = timeout
        If chkSocketTimeout.Checked Then
            txtTCPTimeout.Text = timeoutLength
            tcpTimeoutGroup.Visible = True
        Else
            ' Only the field is reset; txtTCPTimeout keeps its text, and Save overwrites the field
            ' from that box anyway.
            timeoutLength = "3000"
            tcpTimeoutGroup.Visible = False
        End If

        If dhcp Then
            rdDHCP.Checked = True
            rdStaticIP.Checked = False
            groupStatickIP.Visible = False
        Else
            rdDHCP.Checked = False
            rdStaticIP.Checked = True
            groupStatickIP.Visible = True
        End If
        txtIPAddress.Text = ip
        txtGateway.Text = gateway
        txtSubnetMask.Text = subnet

        If tcpServer Then
            rdTCP.Checked = True
            rdUDP.Checked = False
            tcpServerGroup.Visible = True
            udpServerGroup.Visible = False
            txtTCPServerIP.Text = tcpServerIP
            txtTCPServerPort.Text = tcpServerPort
        Else
            rdUDP.Checked = True
            rdTCP.Checked = False
            tcpServerGroup.Visible = False
            udpServerGroup.Visible = True
            chkUDPBroadcast.Checked = udpBroadcast
            If udpBroadcast Then
                ' With broadcast the address box is forced to the all-ones address and locked,
                ' whatever udpServerIP holds.
                txtUDPServerIP.Text = "255.255.255.255"
                txtUDPServerIP.ReadOnly = True
            Else
                txtUDPServerIP.ReadOnly = False
                txtUDPServerIP.Text = udpServerIP
            End If
            txtUDPServerPort.Text = udpServerPort
        End If
    End Sub

    ''' <summary>
    ''' Does the reverse of UpdateGUIValue and, unlike Save, also copies the timeout, UDP protocol
    ''' and broadcast flags.
    ''' </summary>
    Private Sub UpdateMemValue()
        ssid = txtSSID.Text
        password = txtPassphrase.Text
        deviceId = txtDeviceId.Text
        port = txtLocalPort.Text
        autoJoin = chkAutoJoin.Checked
        timeout = chkSocketTimeout.Checked
        dhcp = rdDHCP.Checked
        ip = txtIPAddress.Text
        gateway = txtGateway.Text
        subnet = txtSubnetMask.Text
        timeoutLength = txtTCPTimeout.Text

        tcpServer = rdTCP.Checked
        tcpServerIP = txtTCPServerIP.Text
        tcpServerPort = txtTCPServerPort.Text
        udpServer = rdUDP.Checked
        udpBroadcast = chkUDPBroadcast.Checked
        udpServerIP = txtUDPServerIP.Text
        udpServerPort = txtUDPServerPort.Text
    End Sub


    ''' <summary>
    ''' Closes the connection when the form closes.
    ''' </summary>
    Private Sub frmWiflyConfigure_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        AldavoComponent1.ClosePort()
    End Sub

    Private Sub rdTCP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdTCP.CheckedChanged
        tcpServerGroup.Visible = True
        udpServerGroup.Visible = False
    End Sub

    Private Sub rdUDP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdUDP.CheckedChanged
        tcpServerGroup.Visible = False
        udpServerGroup.Visible = True
    End Sub

    Private Sub chkSocketTimeout_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSocketTimeout.CheckedChanged
        If chkSocketTimeout.Checked Then
            tcpTimeoutGroup.Visible = True
        Else
            tcpTimeoutGroup.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Unchecking only unlocks the box; the broadcast address stays in it until it is edited.
    ''' </summary>
    Private Sub chkUDPBroadcast_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUDPBroadcast.CheckedChanged
        If chkUDPBroadcast.Checked Then
            txtUDPServerIP.Text = "255.255.255.255"
            txtUDPServerIP.ReadOnly = True
        Else
            txtUDPServerIP.ReadOnly = False
        End If
    End Sub

End Class
End Namespace
