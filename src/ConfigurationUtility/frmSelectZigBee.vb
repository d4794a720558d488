' Lists radio modules found by an ATND scan over AldavoComponent1 and writes a chosen destination
' address, or an atnr0/atnr1 command, to the attached module. Each action runs on its own
' BackgroundWorker through the same command-mode exchange: write "+++", read an "OK" line, send AT
' strings ending in carriage return, check each reply for "OK", then send ATCN. ReadLine turns
' incoming bytes into lines and reports a -1 progress step to the refresh or destination worker
' while either is busy. DeviceList and ListBox1 share positions, with the broadcast entry at index
' 0, so btnSelect maps the selected row straight to a DeviceList entry. The buttons are disabled
' while a worker runs and re-enabled when it completes, so no second sequence can be started from
' them during a run.
Imports System.Threading
Imports ALDAVO


Namespace ConfigurationUtility
Public Class frmSelectZigBee

    ''' <summary>
    ''' One node's record. GetZigBeeInfo fills the fields in declaration order from consecutive
    ''' reply lines, and the SH and SL pair is its identity for IsSame and IsValidZigBeeInfo.
    ''' </summary>
    Public Class ZigBeeInfo

        Public MY As String
        Public SH As String
        Public SL As String
        Public NI As String
        Public PARENT_NETWORK_ADDRESS As String
        Public DEVICE_TYPE As String
        Public STATUS As String
        Public PROFILE_ID As String
        Public MANUFACTURER_ID As String
    End Class

    ''' <summary>
    ''' One reply line without its carriage return. timeout is True when the read ended on -1 rather
    ''' than 13, and content still keeps any bytes that arrived before that.
    ''' </summary>
    Private Class LineDataInfo

        Public content As String
        Public timeout As Boolean
    End Class

    ''' <summary>
    ''' First ListBox1 row. btnRefresh_Click adds it together with a DeviceList entry of SH "0000"
    ''' and SL "FFFF", so selecting row 0 sets that address.
    ''' </summary>
    Private Const BroadCastItemStr As String = "00000000:0000FFFF Broadcast to all devices"

    Public SelectOKButton As Boolean

    ''' <summary>
    ''' Holds ZigBeeInfo entries in the same order as the ListBox1 rows. AddDevice fills it on the
    ''' refresh worker's thread, and ProgressChanged adds the matching row on the UI thread.
    ''' </summary>
    Private DeviceList As New System.Collections.ArrayList

    ''' <summary>
    ''' The port is opened once here. PutData and GetData reopen it whenever IsOpen is False.
    ''' </summary>
    Private Sub frmSelectZigBee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AldavoComponent1.OpenPort()

    End Sub

    ''' <summary>
    ''' Purge comes first so the "OK" that callers then read with ReadLine is not mixed with earlier
    ''' bytes. The three "+" bytes go out without a carriage return.
    ''' </summary>
    Private Sub EnterCommandMode()
        AldavoComponent1.Purge()
        AldavoComponent1.WriteByte(Asc("+"))
        AldavoComponent1.WriteByte(Asc("+"))
        AldavoComponent1.WriteByte(Asc("+"))

    End Sub

    ''' <summary>
    ''' The ATCN reply is not read here. Each sequence calls Purge before its next command.
    ''' </summary>
    Private Sub ExitCommandMode()
        AldavoComponent1.Purge()
        SendString("ATCN", True)
    End Sub


    ''' <summary>
    ''' Runs on the refresh worker's thread. GetZigBeeInfo sleeps 1000 ms before every line and
    ''' reads up to ten lines, so each node takes at least about 10 seconds. The loop ends at the
    ''' first record whose SH or SL is empty, for example when the very first line of a record times
    ''' out.
    ''' </summary>
    Private Sub ATND_Command()

        AldavoComponent1.Purge()
        SendString("ATND", True)

        Dim zbinfo As ZigBeeInfo

        Dim ret As Boolean
        AldavoComponent1.Sleep(3000)
        zbinfo = GetZigBeeInfo()

        ret = IsValidZigBeeInfo(zbinfo)
        While (ret)

            dumpZigbeeInfo(zbinfo)
            Dim known As Integer = DeviceList.Count
            AddDevice(zbinfo)
            ' A node that answers twice is listed once, so the list box keeps DeviceList's positions.
            If DeviceList.Count > known Then BackgroundWorkerRefresh.ReportProgress(0, zbinfo)
            zbinfo = GetZigBeeInfo()
            ret = IsValidZigBeeInfo(zbinfo)

        End While
    End Sub
    Private Sub PutData(ByVal bt As Integer)
        If AldavoComponent1.IsOpen = False Then
            AldavoComponent1.OpenPort()
        End If
        AldavoComponent1.WriteByte(bt)
    End Sub

    ''' <summary>
    ''' Returns ReadByte's value unchanged. ReadLine treats -1 as end of data and marks the line as
    ''' timed out.
    ''' </summary>
    Private Function GetData() As Integer
        Dim byteGet As Integer

        If AldavoComponent1.IsOpen = False Then
            AldavoComponent1.OpenPort()
        End If
        byteGet = AldavoComponent1.ReadByte()

        Return byteGet
    End Function

    ''' <summary>
    ''' Writes each character's Asc code, using 1-based Mid, then 13 when sendCarriage is set. For
    ''' example, SendString("ATCN", True) writes 65, 84, 67, 78, 13.
    ''' </summary>
    Private Sub SendString(ByVal str As String, ByVal sendCarriage As Boolean)
        Dim strLen As Integer
        Dim i As Integer

        strLen = Len(str)

        For i = 1 To strLen
            PutData(Asc(Mid(str, i, 1)))
        Next

        If sendCarriage Then
            PutData(13)
        End If

    End Sub

    ''' <summary>
    ''' Every field starts as "" so fields skipped after a timeout compare as empty in
    ''' IsValidZigBeeInfo and display as empty.
    ''' </summary>
    Private Function InitZigBeeInfo() As ZigBeeInfo
        Dim zbinfo As New ZigBeeInfo
        zbinfo.MY = ""
        zbinfo.SH = ""
        zbinfo.SL = ""
        zbinfo.NI = ""
        zbinfo.PARENT_NETWORK_ADDRESS = ""
        zbinfo.DEVICE_TYPE = ""
        zbinfo.STATUS = ""
        zbinfo.PROFILE_ID = ""
        zbinfo.MANUFACTURER_ID = ""

        Return zbinfo
    End Function


    ''' <summary>
    ''' Reads one record as consecutive lines in the field order of ZigBeeInfo. After the first
    ''' timed-out line, no further fields are read, although that line's partial content is still
    ''' stored.
    ''' </summary>
    Private Function GetZigBeeInfo() As ZigBeeInfo
        Dim line As LineDataInfo
        Dim zbinfo As ZigBeeInfo
        zbinfo = InitZigBeeInfo()


        line = ReadLine(1000)


        zbinfo.MY = line.content


        If line.timeout = False Then
            line = ReadLine(1000)
            zbinfo.SH = line.content

        End If
        If line.timeout = False Then
            line = ReadLine(1000)
            zbinfo.SL = line.content

        End If
        If line.timeout = False Then

            line = ReadLine(1000)
            zbinfo.NI = line.content

        End If
        If line.timeout = False Then
            line = ReadLine(1000)

            zbinfo.PARENT_NETWORK_ADDRESS = line.content

        End If
        If line.timeout = False Then
            line = ReadLine(1000)

            zbinfo.DEVICE_TYPE = line.content

        End If
        If line.timeout = False Then
            line = ReadLine(1000)

            zbinfo.STATUS = line.content

        End If
        If line.timeout = False Then
            line = ReadLine(1000)

            zbinfo.PROFILE_ID = line.content

        End If
        If line.timeout = False Then
            line = ReadLine(1000)

            zbinfo.MANUFACTURER_ID = line.content

        End If
        ' One more line is read and discarded even after a timeout, so a full record consumes ten
        ' lines.
        line = ReadLine(1000)


        dumpZigbeeInfo(zbinfo)

        Return zbinfo
    End Function

    ''' <summary>
    ''' Sleeps for timeout milliseconds before reading, so every call costs at least that long, even
    ''' when the bytes are already waiting.
    ''' </summary>
    Private Function ReadLine(ByVal timeout As Integer) As LineDataInfo
        Dim content As String
        Dim line As LineDataInfo
        Dim ch As Integer

        line = New LineDataInfo
        line.timeout = False

        AldavoComponent1.Sleep(timeout)
        content = ""
        ch = GetData()


        ' Each ReadLine call gives a busy refresh or destination worker one progress step.
        ' BackgroundWorkerATNR is not signalled here.
        If BackgroundWorkerRefresh.IsBusy Then
            BackgroundWorkerRefresh.ReportProgress(-1)

        End If
        If BackgroundWorkerSetDest.IsBusy Then
            BackgroundWorkerSetDest.ReportProgress(-1)

        End If

        ' Byte 13 ends the line and is dropped, and -1 ends it as a timeout. Any other byte,
        ' including 10, is appended through Chr.
        While (ch <> -1 And ch <> 13)

            content = content & Chr(ch)

            ch = GetData()
        End While
        If ch = -1 Then
            line.timeout = True

        End If

        line.content = content
        Return line
    End Function

    Private Sub dumpZigbeeInfo(ByRef info As ZigBeeInfo)


    End Sub

    ''' <summary>
    ''' Only SH and SL are checked. Both must be non-empty for the record to count.
    ''' </summary>
    Private Function IsValidZigBeeInfo(ByRef info As ZigBeeInfo) As Boolean

        IsValidZigBeeInfo = True
        If info.SH = "" Then
            IsValidZigBeeInfo = False

        End If
        If info.SL = "" Then
            IsValidZigBeeInfo = False

        End If
    End Function

    ''' <summary>
    ''' Builds "SH:SL " followed by an 11-character label. For example, SH "0013A200", SL "40A1B2C3"
    ''' and DEVICE_TYPE "01" give "0013A200:40A1B2C3 Router     ". Any type other than "00", "01" or
    ''' "02" gets 11 spaces.
    ''' </summary>
    Private Function GetShowString(ByRef info As ZigBeeInfo) As String

        Dim devTypeStr As String

        devTypeStr = "           "
        If info.DEVICE_TYPE = "01" Then
            devTypeStr = "Router     "

        End If
        If info.DEVICE_TYPE = "00" Then
            devTypeStr = "Coord      "

        End If
        If info.DEVICE_TYPE = "02" Then
            devTypeStr = "End Device "

        End If

        GetShowString = info.SH & ":" & info.SL & " " & devTypeStr
    End Function

    ''' <summary>
    ''' An entry is appended only when no existing entry has the same SH and SL, and the existing
    ''' entry stays in its place.
    ''' </summary>
    Private Sub AddDevice(ByRef info As ZigBeeInfo)
        Dim inList As Boolean
        Dim zbinfo As ZigBeeInfo
        inList = False

        For Each zbinfo In DeviceList

            If IsSame(info, zbinfo) Then
                zbinfo = info
                inList = True

            End If

        Next

        If inList = False Then
            DeviceList.Add(info)

        End If
    End Sub

    Private Function IsSame(ByRef info1 As ZigBeeInfo, ByRef info2 As ZigBeeInfo) As Boolean
        IsSame = False
        If (info1.SH = info2.SH And info1.SL = info2.SL) Then
            IsSame = True

        End If
    End Function
    ''' <summary>
    ''' The selected index is used directly in DeviceList, so index 0 sends the broadcast address
    ''' through the same worker as any node. With no selection (-1), nothing happens.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim index As Integer

        index = ListBox1.SelectedIndex
        If index <> -1 Then

            Dim zbinfo As ZigBeeInfo

            zbinfo = DeviceList(index)

            TalkToDevice(zbinfo)


        End If

    End Sub

    Private Sub DisableButtons()

        btnRefresh.Enabled = False
        btnSelect.Enabled = False
        btnSetDestManually.Enabled = False
        btnATNR0.Enabled = False
        btnATNR1.Enabled = False
    End Sub
    ''' <summary>
    ''' Resets the bar to 0 so the next worker starts from an empty bar.
    ''' </summary>
    Private Sub EnableButtons()
        ProgressBar1.Value = 0

        btnRefresh.Enabled = True
        btnSelect.Enabled = True
        btnSetDestManually.Enabled = True
        btnATNR0.Enabled = True
        btnATNR1.Enabled = True
    End Sub
    ''' <summary>
    ''' Both lists are cleared and refilled with the broadcast pair in one step, which keeps their
    ''' indexes aligned before the worker appends nodes. The broadcast info is built with New, not
    ''' InitZigBeeInfo, so its other fields stay Nothing.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ListBox1.Items.Clear()
        ListBox1.Items.Add(BroadCastItemStr)

        DeviceList.Clear()
        Dim info As New ZigBeeInfo
        info.SH = "0000"
        info.SL = "FFFF"
        DeviceList.Add(info)
        DisableButtons()


        BackgroundWorkerRefresh.RunWorkerAsync()

    End Sub


    ''' <summary>
    ''' Starts the destination worker and returns True at once. The outcome reaches the user only as
    ''' the message shown by BackgroundWorkerSetDest_ProgressChanged.
    ''' </summary>
    Private Function TalkToDevice(ByRef info As ZigBeeInfo) As Boolean
        DisableButtons()

        BackgroundWorkerSetDest.RunWorkerAsync(info)
        TalkToDevice = True
        Exit Function
    End Function

    ''' <summary>
    ''' Runs the command-mode exchange on the calling thread, including about 6 seconds of sleeps,
    ''' and writes atdh0 and atdlFFFF without "wr". It shows a message box and returns False at the
    ''' first reply that is not "OK". Only the first reply is checked for timeout, and later ones
    ''' only by content.
    ''' </summary>
    Private Function TalkToAllDevices() As Boolean

        Dim line As LineDataInfo
        Dim errorText As String
        TalkToAllDevices = False

        errorText = "Failed to set broadcast mode"

        AldavoComponent1.Sleep(2000)
        EnterCommandMode()
        AldavoComponent1.Sleep(1000)
        line = ReadLine(1000)
        If line.timeout Then

            MsgBox(errorText)
            Exit Function
        End If

        If line.content <> "OK" Then

            MsgBox(errorText)
            Exit Function
        End If

        SendString("atdh0", True)
        AldavoComponent1.Sleep(1000)
        line = ReadLine(1000)
        If line.content <> "OK" Then

            MsgBox(errorText)
            Exit Function
        End If
        SendString("atdlFFFF", True)
        AldavoComponent1.Sleep(1000)
        line = ReadLine(1000)
        If line.content <> "OK" Then

            MsgBox(errorText)
            Exit Function
        End If

        ExitCommandMode()
        MsgBox("Broadcast to all devices")
        TalkToAllDevices = True
    End Function

    ''' <summary>
    ''' SH is fixed to "0013A200" and SL is the trimmed text. Input that is empty or only whitespace
    ''' is rejected, and the text gets no other check.
    ''' </summary>
    Private Sub btnSetDestManually_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetDestManually.Click

        If (String.IsNullOrEmpty(txtSL.Text.Trim())) Then

            MsgBox(" Please input the correct destination address")
            Exit Sub
        End If


        Dim info As New ZigBeeInfo
        Dim b As Boolean
        info.SH = "0013A200"
        info.SL = txtSL.Text.Trim()

        b = TalkToDevice(info)

    End Sub


    ''' <summary>
    ''' Unlike the other workers, this one does not sleep between EnterCommandMode and reading "OK"
    ''' and relies on ReadLine's own 1000 ms wait. A failed "OK" exits without a message, and
    ''' RunWorkerCompleted still re-enables the buttons.
    ''' </summary>
    Private Sub BackgroundWorkerRefresh_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerRefresh.DoWork
        Dim line As LineDataInfo

        BackgroundWorkerRefresh.ReportProgress(10)


        AldavoComponent1.Sleep(3000)

        BackgroundWorkerRefresh.ReportProgress(20)
        EnterCommandMode()
        line = ReadLine(1000)
        If line.timeout Then
            Exit Sub
        End If
        If line.content <> "OK" Then
            Exit Sub

        End If
        BackgroundWorkerRefresh.ReportProgress(25)
        ATND_Command()
        BackgroundWorkerRefresh.ReportProgress(95)
        ExitCommandMode()

        BackgroundWorkerRefresh.ReportProgress(100)


    End Sub

    ''' <summary>
    ''' A non-null UserState is a ZigBeeInfo from ATND_Command, and -1 comes from ReadLine. Both
    ''' raise the bar only while it is below 80, so it can reach 84 (79 + 5) before the worker's own
    ''' 95 report.
    ''' </summary>
    Private Sub BackgroundWorkerRefresh_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerRefresh.ProgressChanged

        If e.UserState IsNot Nothing Then
            ListBox1.Items.Add(GetShowString(e.UserState))
            If ProgressBar1.Value < 80 Then
                ProgressBar1.Value += 5

            End If
        Else
            If e.ProgressPercentage = -1 Then
                If ProgressBar1.Value < 80 Then
                    ProgressBar1.Value += 1

                End If
            Else
                ProgressBar1.Value = e.ProgressPercentage
            End If
        End If

    End Sub

    Private Sub BackgroundWorkerRefresh_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerRefresh.RunWorkerCompleted
        EnableButtons()
    End Sub

    ''' <summary>
    ''' Writes "atdh" &amp; SH &amp; "wr" and then "atdl" &amp; SL &amp; "wr", each ending in a
    ''' carriage return. For the broadcast entry, these are "atdh0000wr" and "atdlFFFFwr". Every
    ''' failure reports 100 with errorText and stops. The second and third replies are checked only
    ''' by content, not for timeout.
    ''' </summary>
    Private Sub BackgroundWorkerSetDest_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerSetDest.DoWork
        Dim info As ZigBeeInfo
        Dim line As LineDataInfo
        Dim errorText As String


        info = e.Argument
        errorText = "Failed to select device"

        BackgroundWorkerSetDest.ReportProgress(10)
        AldavoComponent1.Sleep(2000)


        EnterCommandMode()

        BackgroundWorkerSetDest.ReportProgress(20)

        AldavoComponent1.Sleep(1000)


        line = ReadLine(1000)

        If line.timeout Then
            BackgroundWorkerSetDest.ReportProgress(100, errorText)
            Exit Sub
        End If


        BackgroundWorkerSetDest.ReportProgress(30)
        If line.content <> "OK" Then
            BackgroundWorkerSetDest.ReportProgress(100, errorText)
            Exit Sub
        End If

        BackgroundWorkerSetDest.ReportProgress(40)
        SendString("atdh" & info.SH & "wr", True)
        AldavoComponent1.Sleep(1000)
        line = ReadLine(1000)
        If line.content <> "OK" Then
            BackgroundWorkerSetDest.ReportProgress(100, errorText)
            Exit Sub
        End If

        BackgroundWorkerSetDest.ReportProgress(60)
        SendString("atdl" & info.SL & "wr", True)
        AldavoComponent1.Sleep(1000)
        line = ReadLine(1000)
        BackgroundWorkerSetDest.ReportProgress(70)
        If line.content <> "OK" Then
            BackgroundWorkerSetDest.ReportProgress(100, errorText)
            Exit Sub
        End If

        BackgroundWorkerSetDest.ReportProgress(80)
        ExitCommandMode()
        BackgroundWorkerSetDest.ReportProgress(100, "Device " & info.SH & ":" & info.SL & " is selected")



    End Sub


    ''' <summary>
    ''' A string UserState is shown in a message box, and the bar is left unchanged. After a failure
    ''' at 30, the bar stays at 30 until EnableButtons sets it to 0. A -1 step adds 5.
    ''' </summary>
    Private Sub BackgroundWorkerSetDest_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerSetDest.ProgressChanged
        If e.UserState Is Nothing Then
            If e.ProgressPercentage <> -1 Then
                ProgressBar1.Value = e.ProgressPercentage
            Else
                ProgressBar1.Value += 5

            End If

        Else
            MsgBox(e.UserState)
        End If

    End Sub

    Private Sub BackgroundWorkerSetDest_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerSetDest.RunWorkerCompleted
        EnableButtons()

    End Sub

    ''' <summary>
    ''' The argument 0 becomes the command "atnr0" through ToString in BackgroundWorkerATNR_DoWork.
    ''' </summary>
    Private Sub btnATNR0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnATNR0.Click
        DisableButtons()
        BackgroundWorkerATNR.RunWorkerAsync(0)

    End Sub

    Private Sub btnATNR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnATNR1.Click
        DisableButtons()
        BackgroundWorkerATNR.RunWorkerAsync(1)

    End Sub

    ''' <summary>
    ''' Follows the same command-mode exchange and failure reporting as
    ''' BackgroundWorkerSetDest_DoWork, sending "atnr" followed by the button's argument.
    ''' </summary>
    Private Sub BackgroundWorkerATNR_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerATNR.DoWork
        Dim errorText As String
        Dim line As LineDataInfo

        errorText = "Failed to reset network"

        BackgroundWorkerATNR.ReportProgress(10)

        AldavoComponent1.Sleep(2000)

        EnterCommandMode()
        BackgroundWorkerATNR.ReportProgress(20)
        AldavoComponent1.Sleep(1000)
        line = ReadLine(1000)

        If line.timeout Then
            BackgroundWorkerATNR.ReportProgress(100, errorText)
            Exit Sub
        End If

        BackgroundWorkerATNR.ReportProgress(30)

        If line.content <> "OK" Then
            BackgroundWorkerATNR.ReportProgress(100, errorText)
            Exit Sub
        End If

        BackgroundWorkerATNR.ReportProgress(40)
        SendString("atnr" & e.Argument.ToString, True)
        AldavoComponent1.Sleep(1000)
        line = ReadLine(1000)
        If line.content <> "OK" Then
            BackgroundWorkerATNR.ReportProgress(100, errorText)
            Exit Sub
        End If
        BackgroundWorkerATNR.ReportProgress(60)
        ExitCommandMode()

        BackgroundWorkerATNR.ReportProgress(100, "Network Reseted")
    End Sub

    ''' <summary>
    ''' Works like BackgroundWorkerSetDest_ProgressChanged: a text UserState is shown in a message
    ''' box, and a number sets the bar.
    ''' </summary>
    Private Sub BackgroundWorkerATNR_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerATNR.ProgressChanged
        If e.UserState Is Nothing Then
            If e.ProgressPercentage <> -1 Then
                ProgressBar1.Value = e.ProgressPercentage
            Else
                ProgressBar1.Value += 5

            End If

        Else
            MsgBox(e.UserState)
        End If

    End Sub

    Private Sub BackgroundWorkerATNR_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerATNR.RunWorkerCompleted
        EnableButtons()
    End Sub
End Class
End Namespace
