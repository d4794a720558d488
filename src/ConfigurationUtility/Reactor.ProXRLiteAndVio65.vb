' Gives one form a relay page and an analog page that both talk to a device through the shared
' ALDAVO1 connection. Load first collects the eight relays' buttons and labels into parallel
' arrays. The relay handlers purge pending input, send a short byte sequence through WriteBytes
' ending with the bank chosen on scrollSetBank, and read back one status byte to relabel those
' controls. Bank 0 turns the per-relay controls off. The VIO65 handlers read six inputs in 8- or
' 10-bit mode, optionally on a timer, and send slider values out. The remaining handlers open
' child dialogs that share ALDAVO1, or maintain the timer-event list.
Imports System.Threading

Namespace ConfigurationUtility
Partial Public Class Reactor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every ProXRLite handler indexes these arrays with the sender's Tag, so the arrays must be
    ''' filled here before any of those handlers can run, and each Tag must lie in 0..7 in the same
    ''' order as the fill, where slot i serves relay i+1.
    ''' </summary>
    Private Sub Reactor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myAssemblyInfos As System.Reflection.Assembly = System.Reflection.Assembly.GetEntryAssembly()
        Dim myFileVersionInfo As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(myAssemblyInfos.Location)
        Me.Text = String.Format("ALDAVO Configration Utility    v1.1.{0}", myFileVersionInfo.FilePrivatePart)
        Dim splash As New SplashScreen1
        ' ShowDialog blocks until the splash sets its own DialogResult in its Shown handler, so
        ' array setup waits about one second.
        splash.ShowDialog()
        'Proxr Lite
        ReDim ProXRLiteTurnRelayButtons(7)
        ReDim ProXRLiteRelayStatusLabels(7)
        ReDim ProXRLiteControlStatusLabels(7)
        ReDim ProXRLiteReadRelayButtons(7)
        ReDim ProXRLiteComputerControlsRelays(7)
        ReDim ProXRLiteDeviceControlsRelays(7)
        ReDim ProXRLiteQueryControlRelays(7)
        ProXRLiteTurnRelayButtons(0) = btnProXRLiteTurnRelay1
        ProXRLiteTurnRelayButtons(1) = btnProXRLiteTurnRelay2
        ProXRLiteTurnRelayButtons(2) = btnProXRLiteTurnRelay3
        ProXRLiteTurnRelayButtons(3) = btnProXRLiteTurnRelay4
        ProXRLiteTurnRelayButtons(4) = btnProXRLiteTurnRelay5
        ProXRLiteTurnRelayButtons(5) = btnProXRLiteTurnRelay6
        ProXRLiteTurnRelayButtons(6) = btnProXRLiteTurnRelay7
        ProXRLiteTurnRelayButtons(7) = btnProXRLiteTurnRelay8
        ProXRLiteRelayStatusLabels(0) = lbProXRLiteStatusR1
        ProXRLiteRelayStatusLabels(1) = lbProXRLiteStatusR2
        ProXRLiteRelayStatusLabels(2) = lbProXRLiteStatusR3
        ProXRLiteRelayStatusLabels(3) = lbProXRLiteStatusR4
        ProXRLiteRelayStatusLabels(4) = lbProXRLiteStatusR5
        ProXRLiteRelayStatusLabels(5) = lbProXRLiteStatusR6
        ProXRLiteRelayStatusLabels(6) = lbProXRLiteStatusR7
        ProXRLiteRelayStatusLabels(7) = lbProXRLiteStatusR8
        ProXRLiteControlStatusLabels(0) = lbProXRLiteControlR1
        ProXRLiteControlStatusLabels(1) = lbProXRLiteControlR2
        ProXRLiteControlStatusLabels(2) = lbProXRLiteControlR3
        ProXRLiteControlStatusLabels(3) = lbProXRLiteControlR4
        ProXRLiteControlStatusLabels(4) = lbProXRLiteControlR5
        ProXRLiteControlStatusLabels(5) = lbProXRLiteControlR6
        ProXRLiteControlStatusLabels(6) = lbProXRLiteControlR7
        ProXRLiteControlStatusLabels(7) = lbProXRLiteControlR8
        ProXRLiteReadRelayButtons(0) = btnProXRLiteReadRelay1
        ProXRLiteReadRelayButtons(1) = btnProXRLiteReadRelay2
        ProXRLiteReadRelayButtons(2) = btnProXRLiteReadRelay3
        ProXRLiteReadRelayButtons(3) = btnProXRLiteReadRelay4
        ProXRLiteReadRelayButtons(4) = btnProXRLiteReadRelay5
        ProXRLiteReadRelayButtons(5) = btnProXRLiteReadRelay6
        ProXRLiteReadRelayButtons(6) = btnProXRLiteReadRelay7
        ProXRLiteReadRelayButtons(7) = btnProXRLiteReadRelay8
        ProXRLiteComputerControlsRelays(0) = btnProXRLiteComputerControlR1
        ProXRLiteComputerControlsRelays(1) = btnProXRLiteComputerControlR2
        ProXRLiteComputerControlsRelays(2) = btnProXRLiteComputerControlR3
        ProXRLiteComputerControlsRelays(3) = btnProXRLiteComputerControlR4
        ProXRLiteComputerControlsRelays(4) = btnProXRLiteComputerControlR5
        ProXRLiteComputerControlsRelays(5) = btnProXRLiteComputerControlR6
        ProXRLiteComputerControlsRelays(6) = btnProXRLiteComputerControlR7
        ProXRLiteComputerControlsRelays(7) = btnProXRLiteComputerControlR8
        ProXRLiteDeviceControlsRelays(0) = btnProXRLiteDeviceControlR1
        ProXRLiteDeviceControlsRelays(1) = btnProXRLiteDeviceControlR2
        ProXRLiteDeviceControlsRelays(2) = btnProXRLiteDeviceControlR3
        ProXRLiteDeviceControlsRelays(3) = btnProXRLiteDeviceControlR4
        ProXRLiteDeviceControlsRelays(4) = btnProXRLiteDeviceControlR5
        ProXRLiteDeviceControlsRelays(5) = btnProXRLiteDeviceControlR6
        ProXRLiteDeviceControlsRelays(6) = btnProXRLiteDeviceControlR7
        ProXRLiteDeviceControlsRelays(7) = btnProXRLiteDeviceControlR8
        ProXRLiteQueryControlRelays(0) = btnProXRLiteQueryR1
        ProXRLiteQueryControlRelays(1) = btnProXRLiteQueryR2
        ProXRLiteQueryControlRelays(2) = btnProXRLiteQueryR3
        ProXRLiteQueryControlRelays(3) = btnProXRLiteQueryR4
        ProXRLiteQueryControlRelays(4) = btnProXRLiteQueryR5
        ProXRLiteQueryControlRelays(5) = btnProXRLiteQueryR6
        ProXRLiteQueryControlRelays(6) = btnProXRLiteQueryR7
        ProXRLiteQueryControlRelays(7) = btnProXRLiteQueryR8
        'End ProxR Lite
        My.Forms.SplashScreen1.Hide()

    End Sub

    Private Sub DeviceInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeviceInfo.Click

    End Sub

    ''' <summary>
    ''' One handler serves all the timer-page check boxes, and any toggle just re-derives the page's
    ''' control states.
    ''' </summary>
    Private Sub chkYear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkYear.CheckedChanged, chkMonth.CheckedChanged, chkDay.CheckedChanged, chkWeekday.CheckedChanged, chkHour.CheckedChanged, chkMinute.CheckedChanged, chkSecond.CheckedChanged, chkEventActive.CheckedChanged, CheckBoxReboot.CheckedChanged
        RefreshTimerPageControls()
    End Sub

    ''' <summary>
    ''' The bank number also goes out as the last byte of every relay command. The refresh below
    ''' enables or disables the relay controls to match the new bank.
    ''' </summary>
    Private Sub SetBank_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles scrollSetBank.Scroll
        GroupBox12.Text = "Send Commands to Relay Bank " & scrollSetBank.Value.ToString()
        If scrollSetBank.Value = 0 Then
            GroupBox12.Text = "Send Commands to Relay Bank 0 (All Relay Banks)"
        End If
        RefreshProXRLiteCommandSetPage()
    End Sub

    ''' <summary>
    ''' Entering the tab re-reads relay state for the current bank, so the labels do not show values
    ''' from another bank.
    ''' </summary>
    Private Sub ProXRCommandSet_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProXRCommandSet.Enter
        RefreshProXRLiteCommandSetPage()
    End Sub

#Region "Proxr Lite Command Set"

#Region "ProxrLite Utilites"
    ''' <summary>
    ''' isReady is false only for bank 0, which the group box calls all banks. In that case all
    ''' eight rows plus read-all and query-all are disabled and nothing is sent. Any nonzero bank
    ''' enables them and immediately reads both relay state and control source. The turn-all and
    ''' control-all buttons are not touched here.
    ''' </summary>
    Private Sub RefreshProXRLiteCommandSetPage()
        Dim isReady As Boolean = scrollSetBank.Value <> 0
        Dim i As Integer
        For i = 0 To 7
            ProXRLiteTurnRelayButtons(i).Enabled = isReady
            ProXRLiteRelayStatusLabels(i).Enabled = isReady
            ProXRLiteControlStatusLabels(i).Enabled = isReady
            ProXRLiteReadRelayButtons(i).Enabled = isReady
            ProXRLiteComputerControlsRelays(i).Enabled = isReady
            ProXRLiteDeviceControlsRelays(i).Enabled = isReady
            ProXRLiteQueryControlRelays(i).Enabled = isReady
        Next
        btnProXRLiteReadAllRelays.Enabled = isReady
        btnProXRLiteQueryAll.Enabled = isReady
        If isReady Then
            ProXRLiteUpdateAllRelaysStatus()
            ProXRLiteUpdateAllRelaysControlStatus()
        End If
    End Sub
#End Region

#Region "Relay Status"
    ''' <summary>
    ''' A failed read is swallowed here, so the labels simply keep their old text.
    ''' </summary>
    Private Sub btnProXRLiteReadRelay1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProXRLiteReadRelay1.Click, btnProXRLiteReadRelay2.Click, btnProXRLiteReadRelay3.Click, btnProXRLiteReadRelay4.Click, btnProXRLiteReadRelay5.Click, btnProXRLiteReadRelay6.Click, btnProXRLiteReadRelay7.Click, btnProXRLiteReadRelay8.Click
        Dim btn As Button = sender
        ' Tag is converted implicitly to Integer and must hold the slot index.
        Dim id As Integer = btn.Tag
        Try
            ProXRLiteUpdateRelayStatus(id)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The opcode is 116 + id, so relay slot 2 sends 118 followed by the bank. A reply of -1 means
    ''' nothing arrived, and the labels stay as they are. A nonzero reply means On, and the button
    ''' then offers the opposite action. For example, a reply of 1 for slot 0 gives the label "On"
    ''' and the button "Turn Relay 1 Off".
    ''' </summary>
    Private Sub ProXRLiteUpdateRelayStatus(ByVal id As Integer)
        Dim ls As String, ls2 As String

        Try
            ' The pause and Purge drop bytes still arriving from earlier commands, so the ReadByte
            ' below sees this reply.
            Thread.Sleep(30)
            ALDAVO1.Purge()
            WriteBytes(2, &HFE, 116 + id, scrollSetBank.Value)
            Thread.Sleep(10)
            Dim i As Integer = ALDAVO1.ReadByte()
            If (i > -1) Then
                ls = "Off"
                ls2 = "On"
                If (i > 0) Then
                    ls = "On"
                    ls2 = "Off"
                End If

                ' This button text is what the turn handler later reads to decide which command to
                ' send.
                ProXRLiteTurnRelayButtons(id).Text = String.Format("Turn Relay " & (id + 1).ToString() & " {0}", ls2)
                ProXRLiteRelayStatusLabels(id).Text = ls
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The direction comes from the button's own text. "Turn Relay 4 On" contains "On" past index
    ''' 0, so for slot 3 it sends 111 (108 + 3); any other text sends 100 + id. The status read
    ''' afterwards rewrites the text, so the next click sends the opposite command.
    ''' </summary>
    Private Sub btnProXRLiteTurnRelay1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProXRLiteTurnRelay1.Click, btnProXRLiteTurnRelay2.Click, btnProXRLiteTurnRelay3.Click, btnProXRLiteTurnRelay4.Click, btnProXRLiteTurnRelay5.Click, btnProXRLiteTurnRelay6.Click, btnProXRLiteTurnRelay7.Click, btnProXRLiteTurnRelay8.Click
        Dim btn As Button = sender
        Dim id As Integer = btn.Tag
        If btn.Text.IndexOf("On") > 0 Then
            ALDAVO1.Purge()
            WriteBytes(2, &HFE, 108 + id, scrollSetBank.Value)
        Else
            ALDAVO1.Purge()
            WriteBytes(2, &HFE, 100 + id, scrollSetBank.Value)
        End If
        Thread.Sleep(50)
        ProXRLiteUpdateRelayStatus(id)
    End Sub
    ''' <summary>
    ''' On a link that is not a COM port, the handler waits a full second. Readback happens only for
    ''' a nonzero bank, matching the rule in RefreshProXRLiteCommandSetPage.
    ''' </summary>
    Private Sub btnProXRLiteTurnOnAllRelays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProXRLiteTurnOnAllRelays.Click
        ALDAVO1.Purge()
        WriteBytes(2, &HFE, &H82, scrollSetBank.Value)
        If Not ALDAVO1.UsingComPort Then
            Thread.Sleep(1000)
        End If
        If scrollSetBank.Value > 0 Then
            Thread.Sleep(100)
            ProXRLiteUpdateAllRelaysStatus()
        End If
    End Sub
    ''' <summary>
    ''' Same as turn-all-on but with &amp;H81, and a 50 ms settle before the readback instead of 100
    ''' ms.
    ''' </summary>
    Private Sub btnProXRLiteTurnOffAllRelays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProXRLiteTurnOffAllRelays.Click
        ALDAVO1.Purge()
        WriteBytes(2, &HFE, &H81, scrollSetBank.Value)
        If Not ALDAVO1.UsingComPort Then
            Thread.Sleep(1000)
        End If
        If scrollSetBank.Value > 0 Then
            Thread.Sleep(50)
            ProXRLiteUpdateAllRelaysStatus()
        End If
    End Sub
    Private Sub btnProXRLiteReadAllRelays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProXRLiteReadAllRelays.Click
        ProXRLiteUpdateAllRelaysStatus()
    End Sub
    ''' <summary>
    ''' One &amp;H7C query returns a single byte for all eight relays. For each i from 0 to 7, a
    ''' nonzero GetBit(status, i) marks relay i+1 On. A reply of -1 leaves every label unchanged.
    ''' </summary>
    Private Sub ProXRLiteUpdateAllRelaysStatus()
        Dim i As Integer
        Dim b As Byte
        Dim ls As String, ls2 As String
        Dim status As Integer
        Try
            Thread.Sleep(30)

            ALDAVO1.Purge()
            WriteBytes(2, &HFE, &H7C, scrollSetBank.Value)
            status = ALDAVO1.ReadByte()
            If (status > -1) Then
                For i = 0 To 7
                    b = ALDAVOLib.Math.GetBit(status, i)
                    ls = "Off"
                    ls2 = "On"
                    If (b > 0) Then
                        ls = "On"
                        ls2 = "Off"
                    End If
                    ProXRLiteTurnRelayButtons(i).Text = String.Format("Turn Relay " & (i + 1).ToString() & " {0}", ls2)
                    ProXRLiteRelayStatusLabels(i).Text = ls
                Next i

            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Relay Control"
    ''' <summary>
    ''' Same request and reply pattern as ProXRLiteUpdateRelayStatus, but the first byte is
    ''' &amp;H40. A nonzero reply shows COMPUTER and zero shows DEVICE.
    ''' </summary>
    Private Sub ProXRLiteUpdateControlStatus(ByVal id As Integer)
        Dim ls As String
        Try
            Thread.Sleep(50)
            ALDAVO1.Purge()
            WriteBytes(2, &H40, 116 + id, scrollSetBank.Value)
            Dim i As Integer = ALDAVO1.ReadByte()
            If (i > -1) Then
                ls = "DEVICE"
                If (i > 0) Then
                    ls = "COMPUTER"
                End If
                ProXRLiteControlStatusLabels(id).Text = ls
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends 108 + id under &amp;H40, mirroring the relay "on" opcode, then re-reads the label from
    ''' the device's own answer instead of assuming the change took effect.
    ''' </summary>
    Private Sub btnProXRLiteComputerControlR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProXRLiteComputerControlR1.Click, btnProXRLiteComputerControlR2.Click, btnProXRLiteComputerControlR3.Click, btnProXRLiteComputerControlR4.Click, btnProXRLiteComputerControlR5.Click, btnProXRLiteComputerControlR6.Click, btnProXRLiteComputerControlR7.Click, btnProXRLiteComputerControlR8.Click
        Dim btn As Button = sender
        Dim id As Integer = btn.Tag

        ALDAVO1.Purge()
        WriteBytes(2, &H40, 108 + id, scrollSetBank.Value)
        ProXRLiteUpdateControlStatus(id)
    End Sub

    ''' <summary>
    ''' Sends 100 + id under &amp;H40, then re-reads the control source.
    ''' </summary>
    Private Sub btnProXRLiteDeviceControlR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProXRLiteDeviceControlR1.Click, btnProXRLiteDeviceControlR2.Click, btnProXRLiteDeviceControlR3.Click, btnProXRLiteDeviceControlR4.Click, btnProXRLiteDeviceControlR5.Click, btnProXRLiteDeviceControlR6.Click, btnProXRLiteDeviceControlR7.Click, btnProXRLiteDeviceControlR8.Click
        Dim btn As Button = sender
        Dim id As Integer = btn.Tag
        ALDAVO1.Purge()
        WriteBytes(2, &H40, 100 + id, scrollSetBank.Value)
        ProXRLiteUpdateControlStatus(id)
    End Sub
    ''' <summary>
    ''' Query only: nothing is written before the status read.
    ''' </summary>
    Private Sub btnProXRLiteQueryR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProXRLiteQueryR1.Click, btnProXRLiteQueryR2.Click, btnProXRLiteQueryR3.Click, btnProXRLiteQueryR4.Click, btnProXRLiteQueryR5.Click, btnProXRLiteQueryR6.Click, btnProXRLiteQueryR7.Click, btnProXRLiteQueryR8.Click
        Dim btn As Button = sender
        Dim id As Integer = btn.Tag
        ProXRLiteUpdateControlStatus(id)
    End Sub

    ''' <summary>
    ''' The control-source counterpart of ProXRLiteUpdateAllRelaysStatus: one &amp;H7C query, and
    ''' each nonzero GetBit(status, i) labels relay i+1 COMPUTER, otherwise DEVICE.
    ''' </summary>
    Private Sub ProXRLiteUpdateAllRelaysControlStatus()

        Dim i As Integer
        Dim b As Byte
        Dim ls As String
        Try
            Thread.Sleep(30)

            ALDAVO1.Purge()
            WriteBytes(2, &H40, &H7C, scrollSetBank.Value)
            Dim status As Integer = ALDAVO1.ReadByte()
            If (status > -1) Then
                For i = 0 To 7
                    b = ALDAVOLib.Math.GetBit(status, i)
                    ls = "DEVICE"
                    If (b > 0) Then
                        ls = "COMPUTER"
                    End If
                    ProXRLiteControlStatusLabels(i).Text = ls
                Next i
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This uses a 1 ms per-byte delay on COM links, and the readback runs without the extra settle
    ''' used by the relay turn-all handlers. Readback is skipped for bank 0.
    ''' </summary>
    Private Sub btnProXRLiteComputerControlAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProXRLiteComputerControlAll.Click
        ALDAVO1.Purge()
        WriteBytes(1, &H40, &H82, scrollSetBank.Value)
        If Not ALDAVO1.UsingComPort Then
            Thread.Sleep(1000)
        End If
        If scrollSetBank.Value > 0 Then
            ProXRLiteUpdateAllRelaysControlStatus()
        End If
    End Sub
    Private Sub btnProXRLiteDeviceControlAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProXRLiteDeviceControlAll.Click
        ALDAVO1.Purge()
        WriteBytes(1, &H40, &H81, scrollSetBank.Value)
        If Not ALDAVO1.UsingComPort Then
            Thread.Sleep(1000)
        End If
        If scrollSetBank.Value > 0 Then
            ProXRLiteUpdateAllRelaysControlStatus()
        End If
    End Sub
    Private Sub btnProXRLiteQueryAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProXRLiteQueryAll.Click
        ProXRLiteUpdateAllRelaysControlStatus()
    End Sub
#End Region

#End Region

#Region "Midnight Buffer"
    ''' <summary>
    ''' The dialog receives the same connection object and is shown modally.
    ''' </summary>
    Private Sub btnMidnightBackupBuffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMidnightBackupBuffer.Click
        Dim dlg As New frmMidnightBuffer
        dlg.ALDAVO1 = ALDAVO1
        dlg.ShowDialog()
    End Sub
#End Region

#Region "VIO65"
    Private Sub _10VOUT1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles _10VOUT1.Scroll
    End Sub

    ''' <summary>
    ''' The event's id argument is not used. VIO65_ReadInput takes the channel from the sender's own
    ''' ID.
    ''' </summary>
    Private Sub meterVIO65Input1_ButtonClick(ByVal sender As Object, ByVal id As Integer) Handles meterVIO65Input1.ButtonClick, meterVIO65Input2.ButtonClick, meterVIO65Input3.ButtonClick, meterVIO65Input4.ButtonClick, meterVIO65Input5.ButtonClick, meterVIO65Input6.ButtonClick
        VIO65_ReadInput(sender)
    End Sub
    ''' <summary>
    ''' With looping on, the click only arms the timer and relabels the button. That "Stop Reading"
    ''' text then serves as the flag VIO65_Enter checks. With looping off, it does a single pass.
    ''' </summary>
    Private Sub btnReadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadAll.Click
        If ReadAllLoop.Checked Then
            btnReadAll.Text = "Stop Reading"
            timerVIO65.Enabled = True
        Else
            ReadAllVIO65()
        End If
    End Sub
    ''' <summary>
    ''' Six separate request and reply exchanges in fixed order, blocking the UI thread until all
    ''' six finish.
    ''' </summary>
    Private Sub ReadAllVIO65()
        VIO65_ReadInput(meterVIO65Input1)
        VIO65_ReadInput(meterVIO65Input2)
        VIO65_ReadInput(meterVIO65Input3)
        VIO65_ReadInput(meterVIO65Input4)
        VIO65_ReadInput(meterVIO65Input5)
        VIO65_ReadInput(meterVIO65Input6)
    End Sub
    ''' <summary>
    ''' Every read starts with 254, followed by a channel byte. In 10-bit mode the byte is 158 + ID,
    ''' and two bytes come back high then low. For example, h=2 and l=0 give 512, a level of
    ''' round(512/1023*255)=128, and a voltage of about 5.005. In 8-bit mode the byte is 150 + ID
    ''' and one byte comes back. For example, 128 gives a level of 128 and a voltage of about 5.02.
    ''' </summary>
    Private Sub VIO65_ReadInput(ByVal obj As Meter)
        If ALDAVO1.IsOpen Then
            ALDAVO1.Purge()
            ALDAVO1.WriteByte(254)
            Dim reading As Integer = -1
            If RadioButton10Bits.Checked Then
                ALDAVO1.WriteByte(158 + obj.ID)
                Dim h As Integer = ALDAVO1.ReadByte()
                Dim l As Integer = ALDAVO1.ReadByte()
                ' Both bytes must have arrived. If either is -1 the meter keeps its previous
                ' values.
                If (h <> -1) And (l <> -1) Then
                    reading = h * 256 + l
                    ' The level is scaled to 0..255 so the 10-bit mode fills the same range as the
                    ' raw 8-bit reading.
                    obj.LevelValue = Math.Round(reading / 1023.0 * 255)
                    If RadioButtonADVoltage.Checked Then
                        obj.LabelValue = reading * 10 / 1023.0
                    Else
                        obj.LabelValue = reading
                    End If
                End If
            Else
                ALDAVO1.WriteByte(150 + obj.ID)
                reading = ALDAVO1.ReadByte()
                ' Without a reply the meter keeps its last value, as in 10-bit mode.
                If reading <> -1 Then
                    obj.LevelValue = reading
                    If RadioButtonADVoltage.Checked Then
                        obj.LabelValue = reading * 10 / 255
                    Else
                        obj.LabelValue = reading
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends 69 then 8. A reply of 85 triggers the configure-mode warning. Any other reply,
    ''' including none, shows nothing.
    ''' </summary>
    Private Sub btnVIO65StoreSettingAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVIO65StoreSettingAll.Click
        If ALDAVO1.IsOpen Then
            ALDAVO1.Purge()
            ALDAVO1.WriteByte(69)
            Thread.Sleep(1)
            ALDAVO1.WriteByte(8)
            If ALDAVO1.ReadByte() = 85 Then
                MsgBox("Can not store setting in Running mode. Please switch to configure mode ")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends 69 then 9 and expects exactly seven bytes: five output levels, then off time, then
    ''' dwell. The reads must stay in this order to match the reply.
    ''' </summary>
    Private Sub btnVio65ReadSettingFromMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVio65ReadSettingFromMemory.Click
        If ALDAVO1.IsOpen Then
            ALDAVO1.Purge()
            ALDAVO1.WriteByte(69)
            Thread.Sleep(1)
            ALDAVO1.WriteByte(9)
            _10VOUT1.Value = ALDAVO1.ReadByte()
            _10VOUT2.Value = ALDAVO1.ReadByte()
            _10VOUT3.Value = ALDAVO1.ReadByte()
            _10VOUT4.Value = ALDAVO1.ReadByte()
            _10VOUT5.Value = ALDAVO1.ReadByte()
            ScrollSetOffTime.Value = ALDAVO1.ReadByte()
            ScrollDwellTime.Value = ALDAVO1.ReadByte()
        End If
    End Sub

    ''' <summary>
    ''' &amp;H45, &amp;HA is 69, 10, the same first byte as the memory read with 10 instead of 9.
    ''' The seven reply bytes are read in the same layout.
    ''' </summary>
    Private Sub btnVio65ReadCurrentSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVio65ReadCurrentSettings.Click
        If ALDAVO1.IsOpen Then
            ALDAVO1.Purge()
            WriteBytes(1, &H45, &HA)
            _10VOUT1.Value = ALDAVO1.ReadByte()
            _10VOUT2.Value = ALDAVO1.ReadByte()
            _10VOUT3.Value = ALDAVO1.ReadByte()
            _10VOUT4.Value = ALDAVO1.ReadByte()
            _10VOUT5.Value = ALDAVO1.ReadByte()
            ScrollSetOffTime.Value = ALDAVO1.ReadByte()
            ScrollDwellTime.Value = ALDAVO1.ReadByte()
        End If
    End Sub

    ''' <summary>
    ''' Each output slider sends 69 (&amp;H45), its own id, and the new value. Sending happens only
    ''' while the connection is open, so slider moves made while it is closed are not sent later.
    ''' </summary>
    Public Sub MoveSlider(ByVal sender As Object, ByVal id As Integer, ByVal v As Integer) Handles _10VOUT1.SliderHScroll, _10VOUT2.SliderHScroll, _10VOUT3.SliderHScroll, _10VOUT4.SliderHScroll, _10VOUT0.SliderHScroll, _10VOUT5.SliderHScroll
        If ALDAVO1.IsOpen Then
            ALDAVO1.Purge()
            WriteBytes(1, &H45, id, v)
        End If
    End Sub

    ''' <summary>
    ''' The fixed id 6 matches the off time's position as the sixth byte in the settings replies.
    ''' </summary>
    Private Sub ScrollSetOffTime_SliderHScroll(ByVal sender As Object, ByVal id As Integer, ByVal v As Integer) Handles ScrollSetOffTime.SliderHScroll
        If ALDAVO1.IsOpen Then
            ALDAVO1.Purge()
            WriteBytes(1, &H45, 6, v)
        End If

    End Sub

    ''' <summary>
    ''' The fixed id 7 matches dwell's position as the seventh byte in the settings replies.
    ''' </summary>
    Private Sub ScrollDwellTime_SliderHScroll(ByVal sender As Object, ByVal id As Integer, ByVal v As Integer) Handles ScrollDwellTime.SliderHScroll
        If ALDAVO1.IsOpen Then
            ALDAVO1.Purge()
            WriteBytes(1, &H45, 7, v)
        End If
    End Sub

    ''' <summary>
    ''' The polling loop resumes on entry only if it was running before. The button text is the only
    ''' record of that.
    ''' </summary>
    Private Sub VIO65_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles VIO65.Enter
        If btnReadAll.Text = "Stop Reading" Then
            timerVIO65.Enabled = True
        End If
    End Sub

    Private Sub VIO65_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VIO65.Leave
        timerVIO65.Enabled = False
    End Sub

    ''' <summary>
    ''' The timer is stopped while the six blocking reads run, so ticks cannot pile up. Re-enabling
    ''' it restarts the interval from the end of the pass.
    ''' </summary>
    Private Sub timerVIO65_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerVIO65.Tick
        timerVIO65.Enabled = False
        ReadAllVIO65()
        timerVIO65.Enabled = True
    End Sub

    ''' <summary>
    ''' Checking the box starts nothing. Polling begins only when Read All is clicked.
    ''' </summary>
    Private Sub ReadAllLoop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadAllLoop.CheckedChanged
        If Not ReadAllLoop.Checked Then
            btnReadAll.Text = "Read All"
            timerVIO65.Enabled = False
        End If
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

#Region "Compensation Dialog"
    Private Sub btnTimeCompensation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeCompensation.Click
        Dim dlg As frmCompensation = New frmCompensation
        dlg.ALDAVO1 = ALDAVO1
        dlg.ShowDialog()
    End Sub
#End Region

    Private Sub cmbMatching_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMatching.SelectedIndexChanged
        UpdateMatchingLabel(cmbMatching.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Index 0 selects the exact-match description, and any other index selects the catch-up one.
    ''' </summary>
    Private Sub UpdateMatchingLabel(ByVal matchMethod As Integer)
        If (matchMethod = 0) Then
            lbMatching.Text = "Event is Triggered only when the current time EXACTLY matches set conditons.  Relays associated with this option may not recover from a power failure.  Event order in the List at left does not matter with this option."
        Else
            lbMatching.Text = "Controller will catch up if power is lost and calculate the current status of relays associated with this event option.  Events MUST be Prioritzed, Top of List is Highest Priority.  Events scheduled to happen later in the day must be at the top of the list."
        End If
    End Sub
    ''' <summary>
    ''' Year index 3 means 2012, so choosing February rebuilds the day list with 29 entries. The
    ''' previous day index is kept if it still exists, otherwise it is clamped to the last day. For
    ''' example, index 30 (day 31) becomes index 29 (day 30) for April. With no day selected,
    ''' lastday is -1 and the selection stays empty.
    ''' </summary>
    Private Sub cmbMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMonth.SelectedIndexChanged
        Dim year As Integer = cmbYear.SelectedIndex + 2009
        Dim month As Integer = cmbMonth.SelectedIndex + 1
        Dim days As Integer = DateTime.DaysInMonth(year, month)
        Dim lastday As Integer = cmbDay.SelectedIndex
        cmbDay.Items.Clear()
        For i As Integer = 1 To days
            cmbDay.Items.Add(i.ToString())
        Next
        If (lastday < cmbDay.Items.Count) Then
            cmbDay.SelectedIndex = lastday
        Else
            cmbDay.SelectedIndex = cmbDay.Items.Count - 1
        End If

    End Sub

    ''' <summary>
    ''' UpdateCurrentSelectedEvent runs before the sort. currentSelectedEventId is set to -1 before
    ''' the first item is selected, and the page controls are refreshed last.
    ''' </summary>
    Private Sub SortEvent()
        'Sort Event
        UpdateCurrentSelectedEvent()
        timerEvents.Sort()
        FillList()
        labelEventCount.Text = String.Format("{0} Events in List", lstTimerEvent.Items.Count)
        currentSelectedEventId = -1
        If (lstTimerEvent.Items.Count > 0) Then
            lstTimerEvent.Items.Item(0).Selected = True
        End If
        RefreshTimerPageControls()
    End Sub
    Private Sub btnSortEvent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSortEvent.Click
        SortEvent()
    End Sub
    ''' <summary>
    ''' This dialog receives the connection through aldavoObj rather than ALDAVO1.
    ''' </summary>
    Private Sub btnLCDScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLCDScreen.Click
        Dim dlg As New frmLCDScreen()
        dlg.aldavoObj = ALDAVO1
        dlg.ShowDialog()
    End Sub

    Private Sub EventDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EventDetails.Click

    End Sub

    Private Sub OutputConfiguration1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputConfiguration1.Load

    End Sub
    Private Sub Meter1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meter1.Load

    End Sub

    ''' <summary>
    ''' On a COM port, each byte is written separately with a pause of sleep ms after it. For
    ''' example, WriteBytes(2, &amp;HFE, 118, 1) makes three writes taking about 6 ms. Other links
    ''' get one block write, and sleep is ignored. The arguments are converted to Byte.
    ''' </summary>
    Private Sub WriteBytes(ByVal sleep As Integer, ByVal ParamArray data() As Byte)
        If ALDAVO1.UsingComPort Then
            For i As Integer = 0 To data.Length - 1
                ALDAVO1.WriteByte(data(i))
                Thread.Sleep(sleep)
            Next
        Else
            ALDAVO1.WriteBytes(data)
        End If
    End Sub

End Class
End Namespace
