' Opens a serial port on a caller-chosen COM port and, on the setup button, sends a fixed sequence
' of text commands with timed pauses. The sent text and any replies are logged to txtLog. ComPort
' must be set before the form loads.
Namespace ConfigurationUtility
Public Class frmBlueToothSetup
    Public ComPort As String
    Private Sub frmBlueToothSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            AldavoComponent1.BaudRate = 115200
            AldavoComponent1.UsingComPort = True
            AldavoComponent1.PortName = ComPort
            AldavoComponent1.OpenPort()
            ' Setting DialogResult to Cancel closes the form when it is shown as a modal dialog.
            If Not AldavoComponent1.IsOpen Then
                MsgBox("Fail to open serial port. Please make sure the module is connected correctly!")
                DialogResult = DialogResult.Cancel
            End If

        Catch ex As Exception
            MsgBox("Fail to open serial port. Please make sure the module is connected correctly!")
            DialogResult = DialogResult.Cancel
        End Try

    End Sub

    Private Sub frmBlueToothSetup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        AldavoComponent1.ClosePort()
    End Sub

    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        ' This line and the closing "---" are sent without a line ending, unlike the commands sent
        ' through WriteLine.
        Write("$$$")
        Sleep(1)
        WriteLine("sf,1")
        Sleep(1)
        ' No pause follows this command, so the next command goes out about 100 ms after it.
        WriteLine("SA,4?")
        WriteLine("SP," & txtCode.Text)
        Sleep(1)
        WriteLine("SN," & txtName.Text)
        Sleep(1)
        WriteLine("D")
        Sleep(1)
        Write("---")

    End Sub

    ''' <summary>
    ''' Collects bytes until ReadByte returns -1 and decodes them as ASCII. It returns an empty
    ''' string if nothing is pending.
    ''' </summary>
    Private Function ReadExisting() As String
        Dim sResponse As String = ""
        Dim bytResponse_temp As New ArrayList
        Do
            Dim byteRead As Integer
            byteRead = AldavoComponent1.ReadByte
            If byteRead = -1 Then
                Exit Do
            Else
                bytResponse_temp.Add(CByte(byteRead))
            End If
        Loop
        Dim bytResponse() As Byte
        bytResponse = bytResponse_temp.ToArray(GetType(Byte))
        sResponse = System.Text.Encoding.ASCII.GetString(bytResponse)
        Return sResponse
    End Function

    ''' <summary>
    ''' Stops after the first line feed (byte 10), which is included in the result, or when ReadByte
    ''' returns -1.
    ''' </summary>
    Private Function ReadLine() As String
        Dim sResponse As String = ""
        Dim bytResponse_temp As New ArrayList
        Do
            Dim byteRead As Integer
            byteRead = AldavoComponent1.ReadByte
            If byteRead = -1 Then
                Exit Do
            Else
                bytResponse_temp.Add(CByte(byteRead))
                If byteRead = 10 Then Exit Do
            End If
        Loop
        Dim bytResponse() As Byte
        bytResponse = bytResponse_temp.ToArray(GetType(Byte))
        sResponse = System.Text.Encoding.ASCII.GetString(bytResponse)
        Return sResponse
    End Function


    Private Sub WriteLine(ByVal l As String)
        Dim sendStr As String = l & vbCr & vbLf
        Write(sendStr)
        ' Reads right after sending, with no wait, so a reply that arrives later is picked up and
        ' logged by the next WriteLine call instead.
        sendStr = ReadExisting()
        txtLog.AppendText(sendStr)
        System.Threading.Thread.Sleep(100)
    End Sub

    Private Sub Write(ByVal s As String)
        AldavoComponent1.WriteString(s)
        txtLog.AppendText(s)
    End Sub

    ''' <summary>
    ''' The argument is in seconds. It blocks the UI thread, so the form does not respond while it
    ''' waits.
    ''' </summary>
    Private Sub Sleep(ByVal time As Integer)
        System.Threading.Thread.Sleep(time * 1000)
        txtLog.AppendText("Wait for " & time.ToString & " seconds" & vbCrLf)
    End Sub
End Class
End Namespace
