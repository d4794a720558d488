' Scans for wireless networks through the module reached by AldavoComponent1 and lets the user
' pick one as SelectedSSID. Load and the Scan button both go through SSIDScan, which starts
' BackgroundWorker1. DoWork puts the module in command mode, sends "scan" and reads the digit
' after "<" to choose a parser, which fills SsidCollection. It then merges in names from
' ScanSSID.SSID.Scan. SsidCollection is written on the worker thread and copied into ListBox1 by
' RunWorkerCompleted on the UI thread.
Imports ALDAVO
Namespace ConfigurationUtility
Public Class frmWifiScan
    ''' <summary>
    ''' Must be set before the form loads, because Load calls SSIDScan, which reads IsOpen at once.
    ''' </summary>
    Public AldavoComponent1 As ALDAVOComponent
    Private enterCommandModeStr As String = "$$$"
    Public SelectedSSID As String
    Private SsidCollection As ArrayList

    ''' <summary>
    ''' Takes only the bytes already buffered, stopping at the first -1 without waiting, so it
    ''' returns an empty string when nothing is pending. EnterCommandMode uses it both to discard
    ''' input and to read the command-mode reply.
    ''' </summary>
    Private Function ReadExisting() As String

        Dim value As String = ""
        Dim bytesList As New ArrayList
        While True
            Dim b As Integer = AldavoComponent1.ReadByte

            If (b = -1) Then Exit While
            bytesList.Add(CByte(b))
        End While

        Dim byteArray() As Byte = CType(bytesList.ToArray(GetType(Byte)), Byte())
        value = System.Text.Encoding.ASCII.GetString(byteArray)

        Return value
    End Function

    Private Function ReadLine() As String
        Dim value As String = ""
        Dim bytesList As New ArrayList
        ' The deadline is fixed when the call starts, so ten seconds bounds the whole line, not
        ' the gap between bytes.
        Dim until As DateTime = DateTime.Now.AddSeconds(10)
        While True
            Dim b As Integer = AldavoComponent1.ReadByte
            If b = -1 Then
                ' A pause in the middle of a line waits for the rest. After ten seconds without a
                ' line end, or once Cancel was pressed, a part line comes back as it is and no
                ' line at all fails the scan.
                If DateTime.Now < until AndAlso Not BackgroundWorker1.CancellationPending Then Continue While
                If bytesList.Count = 0 Then Throw New TimeoutException("The module did not answer the scan.")
                Exit While
            End If

            bytesList.Add(CByte(b))
            ' The line feed is kept in the result.
            If (b = 10) Then Exit While
        End While

        Dim byteArray() As Byte = CType(bytesList.ToArray(GetType(Byte)), Byte())
        value = System.Text.Encoding.ASCII.GetString(byteArray)
        Return value
    End Function

    Private Sub Write(ByVal s As String)
        AldavoComponent1.WriteString(s)
    End Sub

    Private Sub frmScan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SsidCollection = New ArrayList
        SSIDScan()

    End Sub

    Private Sub btnScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScan.Click
        SSIDScan()
    End Sub
    Private Sub ScanWifly()
        SsidCollection.Clear()
        BackgroundWorker1.ReportProgress(20)
        EnterCommandMode()
        BackgroundWorker1.ReportProgress(30)

        Write("scan" & vbCrLf)
        Dim currentLine As String = ReadLine()

        ' Keeps reading until a line with "<" arrives.
        While Not currentLine.ToLower.Contains("<")
            currentLine = ReadLine()
        End While

        ' For a line such as "<2.31>" the character at index 1 is "2", which chooses the parser
        ' below.
        currentLine = currentLine.Substring(1, 1)

        If currentLine = "2" Then
            ProcessVer_2()
        ElseIf currentLine = "3" Then
            ProcessVer_3()
        ElseIf currentLine = "4" Then
            ProcessVer_4()
        Else
            ' An unrecognised digit only leaves command mode, so SsidCollection stays empty apart
            ' from the later merge.
            Write("exit" & vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' Skips one line, then reads until "scan:found". For "SCAN:Found 3" followed by CR LF, the
    ''' remainder " 3" plus the kept line end parses to 3, since Integer.Parse accepts surrounding
    ''' white space. When the count is above zero, one more line is skipped, and each entry line
    ''' gives its second space-separated token.
    ''' </summary>
    Private Sub ProcessVer_2()
        Dim ssids As String()
        Dim ssid As String
        Dim currentLine As String = ReadLine()
        BackgroundWorker1.ReportProgress(40)
        Dim numSsidFound As Integer = 0
        currentLine = ReadLine()
        While Not currentLine.ToLower.Contains("scan:found")

            currentLine = ReadLine()

        End While
        BackgroundWorker1.ReportProgress(50)
        currentLine = currentLine.ToLower.Replace("scan:found", "")
        numSsidFound = Integer.Parse(currentLine)
        If numSsidFound > 0 Then
            currentLine = ReadLine()
        End If

        For index As Integer = 1 To numSsidFound
            currentLine = ReadLine()
            ssids = currentLine.Split(" ".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            ssid = ssids(1)

            SsidCollection.Add(ssid)
        Next index

        BackgroundWorker1.ReportProgress(60)
        Write("exit" & vbCrLf)
    End Sub

    ''' <summary>
    ''' Unlike ProcessVer_2, no line is skipped after the count. Each entry is split on commas and
    ''' field index 8 is taken. Empty fields are removed first, so an empty field earlier in the
    ''' line moves the name to a different index.
    ''' </summary>
    Private Sub ProcessVer_3()
        Dim ssids As String()
        Dim ssid As String
        Dim currentLine As String = ReadLine()
        BackgroundWorker1.ReportProgress(40)
        Dim numSsidFound As Integer = 0
        currentLine = ReadLine()
        While Not currentLine.ToLower.Contains("scan:found")

            currentLine = ReadLine()

        End While
        BackgroundWorker1.ReportProgress(50)
        currentLine = currentLine.ToLower.Replace("scan:found", "")
        numSsidFound = Integer.Parse(currentLine)


        For index As Integer = 1 To numSsidFound
            currentLine = ReadLine()
            ssids = currentLine.Split(",".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            ssid = ssids(8)

            SsidCollection.Add(ssid)
        Next index

        BackgroundWorker1.ReportProgress(60)
        Write("exit" & vbCrLf)
    End Sub

    ''' <summary>
    ''' Parses exactly as ProcessVer_3 does.
    ''' </summary>
    Private Sub ProcessVer_4()
        Dim ssids As String()
        Dim ssid As String
        Dim currentLine As String = ReadLine()
        BackgroundWorker1.ReportProgress(40)
        Dim numSsidFound As Integer = 0
        currentLine = ReadLine()
        While Not currentLine.ToLower.Contains("scan:found")

            currentLine = ReadLine()

        End While
        BackgroundWorker1.ReportProgress(50)
        currentLine = currentLine.ToLower.Replace("scan:found", "")
        numSsidFound = Integer.Parse(currentLine)


        For index As Integer = 1 To numSsidFound
            currentLine = ReadLine()
            ssids = currentLine.Split(",".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            ssid = ssids(8)

            SsidCollection.Add(ssid)
        Next index

        BackgroundWorker1.ReportProgress(60)
        Write("exit" & vbCrLf)
    End Sub

    ''' <summary>
    ''' Pauses one second, drains input and sends "$$$" with no line end, then waits another second
    ''' for the reply. "CMD" with CR LF means command mode was reached. An empty reply or an echoed
    ''' "$$$" gets a bare CR LF, and any other reply sends nothing. The two sleeps run on the worker
    ''' thread.
    ''' </summary>
    Private Sub EnterCommandMode()
        System.Threading.Thread.Sleep(1000)
        ReadExisting()
        Write(enterCommandModeStr)

        System.Threading.Thread.Sleep(1000)

        Select Case ReadExisting()
            Case "CMD" & vbCrLf
                Return
            Case ""
                Write(vbCrLf)
            Case "$$$"
                Write(vbCrLf)
        End Select
    End Sub

    ''' <summary>
    ''' Only records the choice. Unlike a double-click, it leaves DialogResult unset, so the form
    ''' stays open.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If ListBox1.SelectedIndex <> -1 Then SelectedSSID = ListBox1.SelectedItem.ToString

    End Sub

    Public Sub SSIDScan()
        If AldavoComponent1.IsOpen Then
            ProgressBar1.Visible = True
            ' Reset because ProgressChanged adds to the current value rather than using the
            ' reported percentage.
            ProgressBar1.Value = 0
            ' Both buttons stay disabled until RunWorkerCompleted, so Scan cannot start the worker
            ' again while it is busy.
            btnScan.Enabled = False
            btnSelect.Enabled = False

            BackgroundWorker1.RunWorkerAsync()
        Else
            MsgBox("Port is not opened")

        End If

    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        If ListBox1.SelectedIndex <> -1 Then
            SelectedSSID = ListBox1.SelectedItem.ToString
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        BackgroundWorker1.ReportProgress(10)
        ScanWifly()
        BackgroundWorker1.ReportProgress(80)
        ' A name is added only if no collected name equals it after trimming both. It is stored
        ' untrimmed, so a name that both sources report is listed once.
        Dim ssids As String() = ScanSSID.SSID.Scan
        For index As Integer = 0 To ssids.Length - 1
            Dim found As Boolean = False
            For i As Integer = 0 To SsidCollection.Count - 1
                If ssids(index).Trim = DirectCast(SsidCollection(i), String).Trim Then
                    found = True
                    Exit For
                End If
            Next
            If found = False Then
                SsidCollection.Add(ssids(index))
            End If
        Next
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged

        ' Each report adds 10 up to 90. A scan through ProcessVer_2, 3 or 4 makes seven reports
        ' (10, 20, 30, 40, 50, 60, 80), so the bar ends at 70.
        If ProgressBar1.Value < 90 Then ProgressBar1.Value += 10
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs on the UI thread once DoWork has finished, so SsidCollection is no longer being
        ' changed. A scan that failed says so; one cancelled closed with its dialog.
        If e.Error IsNot Nothing AndAlso Not BackgroundWorker1.CancellationPending Then MsgBox("Scan failed: " & e.Error.Message)
        ' This runs after an error as well, so whatever was collected before the failure is still
        ' listed.
        ListBox1.Items.Clear()
        For index As Integer = 0 To SsidCollection.Count - 1
            ListBox1.Items.Add(SsidCollection(index))
        Next

        If ListBox1.Items.Count > 0 Then
            ' Preselecting the first entry lets the Select button take it without a click in the
            ' list.
            ListBox1.SelectedIndex = 0
        Else
            ListBox1.SelectedIndex = -1
        End If
        btnScan.Enabled = True
        btnSelect.Enabled = True
        ProgressBar1.Visible = False


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If BackgroundWorker1.IsBusy Then
            ' CancelAsync only sets CancellationPending. ReadLine checks it while no byte is
            ' waiting, so a blocked read ends early with a part line or a TimeoutException.
            BackgroundWorker1.CancelAsync()
        End If
    End Sub

End Class
End Namespace
