' Holds three 32-entry byte tables, one byte per relay bank, for a device's midnight relay states,
' relay control states and timer-versus-computer control flags, and edits the shown bank through
' three rows of eight checkboxes. Each byte is unpacked into a row by a Set method and packed back
' by a Get method, with bit 0 mapped to box 1 and bit 7 to box 8. RefreshPage stores the shown
' bank before loading the next, using the bank number minus one as index. LoadFromChip fills all
' three tables from six 16-byte EEPROM blocks, and SaveToChip writes them back in the same block
' order.
Namespace ConfigurationUtility
Public Class frmMidnightBuffer
    ''' <summary>
    ''' Open device link used for every EEPROM read and write; LoadFromChip and SaveToChip skip all
    ''' device I/O when it is not open.
    ''' </summary>
    Public ALDAVO1 As ALDAVO.ALDAVOComponent
    ''' <summary>
    ''' Index is bank number minus one, so bank 1 is element 0 and bank 32 is element 31; the same
    ''' holds for the two tables below.
    ''' </summary>
    Dim TimeRelayState(0 To 31) As Byte
    Dim ProXRRelayStatus(0 To 31) As Byte
    Dim TimerProXRControl(0 To 31) As Byte

    ''' <summary>
    ''' One-based number of the bank whose bytes the checkboxes currently show; RefreshPage writes
    ''' the boxes back to this bank before it changes.
    ''' </summary>
    Private previousBankId As Integer = 1
    ''' <summary>
    ''' Lookup tables that let UpdateCheckboxName reach the box for the same relay in another row,
    ''' indexed by relay number minus one.
    ''' </summary>
    Private chkTimeRelayStateCollection() As CheckBox
    Private chkProXRRelayStateCollection() As CheckBox
    Private chkTimerProXRControlCollection() As CheckBox

    Private Sub scrollSetBank_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles scrollSetBank.Scroll
        ' Value 0 gets its own caption below; every other value is shown as the plain bank number.
        Me.GroupBox12.Text = "Send Commands to Relay Bank " & scrollSetBank.Value.ToString
        If scrollSetBank.Value = 0 Then
            Me.GroupBox12.Text = "Send Commands to Relay Bank 0 (All Relay Banks)"
        End If
        ' Saves the boxes into the old bank and loads the newly selected one, so edits survive
        ' scrolling between banks.
        RefreshPage()
    End Sub

    Private Sub frmMidnightBuffer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Nine slots (0 to 8) are allocated but only 0 to 7 are filled, one per relay.
        chkTimeRelayStateCollection = New CheckBox(8) {}
        chkProXRRelayStateCollection = New CheckBox(8) {}
        chkTimerProXRControlCollection = New CheckBox(8) {}

        ' These tables must be filled before any Set call, because SetTimerProXRControl calls
        ' UpdateCheckboxName, which reads them.
        chkTimeRelayStateCollection(0) = CheckBoxR1
        chkTimeRelayStateCollection(1) = CheckBoxR2
        chkTimeRelayStateCollection(2) = CheckBoxR3
        chkTimeRelayStateCollection(3) = CheckBoxR4
        chkTimeRelayStateCollection(4) = CheckBoxR5
        chkTimeRelayStateCollection(5) = CheckBoxR6
        chkTimeRelayStateCollection(6) = CheckBoxR7
        chkTimeRelayStateCollection(7) = CheckBoxR8

        chkProXRRelayStateCollection(0) = CheckBoxC1
        chkProXRRelayStateCollection(1) = CheckBoxC2
        chkProXRRelayStateCollection(2) = CheckBoxC3
        chkProXRRelayStateCollection(3) = CheckBoxC4
        chkProXRRelayStateCollection(4) = CheckBoxC5
        chkProXRRelayStateCollection(5) = CheckBoxC6
        chkProXRRelayStateCollection(6) = CheckBoxC7
        chkProXRRelayStateCollection(7) = CheckBoxC8

        chkTimerProXRControlCollection(0) = CheckBoxP1
        chkTimerProXRControlCollection(1) = CheckBoxP2
        chkTimerProXRControlCollection(2) = CheckBoxP3
        chkTimerProXRControlCollection(3) = CheckBoxP4
        chkTimerProXRControlCollection(4) = CheckBoxP5
        chkTimerProXRControlCollection(5) = CheckBoxP6
        chkTimerProXRControlCollection(6) = CheckBoxP7
        chkTimerProXRControlCollection(7) = CheckBoxP8

        previousBankId = 1
        ' Shows the in-memory bytes first; LoadFromChip then overwrites them with device data when
        ' the link is open.
        SetTimeRelayState(TimeRelayState(previousBankId))
        SetProXRRelayState(ProXRRelayStatus(previousBankId))
        SetTimerProXRControl(TimerProXRControl(previousBankId))
        LoadFromChip()
    End Sub

    Private Sub RefreshPage()
        ' Order matters: the outgoing bank is captured from the boxes before previousBankId moves
        ' to the scroll value, otherwise the edits would land in the new bank.
        TimeRelayState(Me.previousBankId - 1) = Me.GetTimeRelayState
        ProXRRelayStatus(Me.previousBankId - 1) = Me.GetProXRRelayState
        TimerProXRControl(Me.previousBankId - 1) = Me.GetTimerProXRControl
        Me.previousBankId = Me.scrollSetBank.Value
        Me.SetTimeRelayState(Me.TimeRelayState(Me.previousBankId - 1))
        Me.SetProXRRelayState(Me.ProXRRelayStatus(Me.previousBankId - 1))
        Me.SetTimerProXRControl(Me.TimerProXRControl(Me.previousBankId - 1))
    End Sub

    Private Sub LoadFromChip()
        ' With no open link the tables keep their current contents and the boxes are left
        ' unchanged.
        If Not ALDAVO1.IsOpen Then Exit Sub
        Dim block0() As Byte
        Dim block1() As Byte
        Dim block2() As Byte
        Dim block3() As Byte
        Dim block4() As Byte
        Dim block5() As Byte

        ' Blocks 0-1 hold the midnight states, 2-3 the control states and 4-5 the control flags;
        ' each block supplies 16 bank bytes, so two blocks cover all 32 banks.
        block0 = ALDAVOLib.EEPROMIO.ReadBlock(ALDAVO1, 0)
        block1 = ALDAVOLib.EEPROMIO.ReadBlock(ALDAVO1, 1)
        block2 = ALDAVOLib.EEPROMIO.ReadBlock(ALDAVO1, 2)
        block3 = ALDAVOLib.EEPROMIO.ReadBlock(ALDAVO1, 3)
        block4 = ALDAVOLib.EEPROMIO.ReadBlock(ALDAVO1, 4)
        block5 = ALDAVOLib.EEPROMIO.ReadBlock(ALDAVO1, 5)


        With Me
            ' Copies the first 16 bytes of the block into elements 0-15; the next line places
            ' block 1 at elements 16-31.
            Array.Copy(block0, Me.TimeRelayState, 16)
            Array.Copy(block1, 0, Me.TimeRelayState, 16, 16)

            Array.Copy(block2, Me.ProXRRelayStatus, 16)
            Array.Copy(block3, 0, Me.ProXRRelayStatus, 16, 16)

            Array.Copy(block4, Me.TimerProXRControl, 16)
            Array.Copy(block5, 0, Me.TimerProXRControl, 16, 16)

            ' After a load the boxes show bank 1 (element 0) again.
            Me.previousBankId = 1

            Me.SetTimeRelayState(Me.TimeRelayState(Me.previousBankId - 1))
            Me.SetProXRRelayState(Me.ProXRRelayStatus(Me.previousBankId - 1))
            Me.SetTimerProXRControl(Me.TimerProXRControl(Me.previousBankId - 1))
        End With
        DumpData()
    End Sub

    Private Sub DumpData()
        Dim strLine As String = ""
        Dim strLine2 As String = ""
        Dim strLine3 As String = ""
        Dim cnt As Integer

        ' Formats each byte as three hex digits plus a space, for example 255 becomes "0FF " and
        ' 10 becomes "00A ", giving one 32-value line per table.
        For cnt = 0 To 31
            strLine &= String.Format("{0:X3} ", TimeRelayState(cnt))
            strLine2 &= String.Format("{0:X3} ", ProXRRelayStatus(cnt))
            strLine3 &= String.Format("{0:X3} ", TimerProXRControl(cnt))
        Next
    End Sub

    Private Sub SaveToChip()
        ' Takes the shown bank from the scroll bar's current value and stores the boxes into it,
        ' so the last edits are included before the write.
        Me.TimeRelayState(Me.scrollSetBank.Value - 1) = Me.GetTimeRelayState
        Me.ProXRRelayStatus(Me.scrollSetBank.Value - 1) = Me.GetProXRRelayState
        Me.TimerProXRControl(Me.scrollSetBank.Value - 1) = Me.GetTimerProXRControl
        DumpData()

        If Not ALDAVO1.IsOpen Then Exit Sub
        ' One 16-byte buffer is reused for all six writes; each copy fills all 16 bytes, so no
        ' data from the previous block remains.
        Dim block(0 To 15) As Byte

        ' Writes follow the same block layout LoadFromChip reads: midnight states to blocks 0-1,
        ' control states to 2-3 and control flags to 4-5, low 16 banks first.
        Array.Copy(Me.TimeRelayState, 0, block, 0, 16)
        ALDAVOLib.EEPROMIO.WriteBlock(ALDAVO1, 0, block)

        Array.Copy(Me.TimeRelayState, 16, block, 0, 16)
        ALDAVOLib.EEPROMIO.WriteBlock(ALDAVO1, 1, block)

        Array.Copy(Me.ProXRRelayStatus, 0, block, 0, 16)
        ALDAVOLib.EEPROMIO.WriteBlock(ALDAVO1, 2, block)

        Array.Copy(Me.ProXRRelayStatus, 16, block, 0, 16)
        ALDAVOLib.EEPROMIO.WriteBlock(ALDAVO1, 3, block)

        Array.Copy(Me.TimerProXRControl, 0, block, 0, 16)
        ALDAVOLib.EEPROMIO.WriteBlock(ALDAVO1, 4, block)

        Array.Copy(Me.TimerProXRControl, 16, block, 0, 16)
        ALDAVOLib.EEPROMIO.WriteBlock(ALDAVO1, 5, block)

        ' Waits 30 ms after the last block write, then sends two raw bytes to the device.
        Threading.Thread.Sleep(30)
        ALDAVO1.WriteByte(&H40)
        ALDAVO1.WriteByte(&HF6)
    End Sub

    Private Sub SetTimeRelayState(ByVal status As Byte)
        ' GetBit returns the bit at the given position; any nonzero result checks the box. For
        ' example, status 5 (binary 101) checks R1 and R3 only.
        CheckBoxR1.Checked = ALDAVOLib.Math.GetBit(status, 0) <> 0
        CheckBoxR2.Checked = ALDAVOLib.Math.GetBit(status, 1) <> 0
        CheckBoxR3.Checked = ALDAVOLib.Math.GetBit(status, 2) <> 0
        CheckBoxR4.Checked = ALDAVOLib.Math.GetBit(status, 3) <> 0
        CheckBoxR5.Checked = ALDAVOLib.Math.GetBit(status, 4) <> 0
        CheckBoxR6.Checked = ALDAVOLib.Math.GetBit(status, 5) <> 0
        CheckBoxR7.Checked = ALDAVOLib.Math.GetBit(status, 6) <> 0
        CheckBoxR8.Checked = ALDAVOLib.Math.GetBit(status, 7) <> 0
    End Sub

    Private Sub SetProXRRelayState(ByVal status As Byte)
        CheckBoxC1.Checked = ALDAVOLib.Math.GetBit(status, 0) <> 0
        CheckBoxC2.Checked = ALDAVOLib.Math.GetBit(status, 1) <> 0
        CheckBoxC3.Checked = ALDAVOLib.Math.GetBit(status, 2) <> 0
        CheckBoxC4.Checked = ALDAVOLib.Math.GetBit(status, 3) <> 0
        CheckBoxC5.Checked = ALDAVOLib.Math.GetBit(status, 4) <> 0
        CheckBoxC6.Checked = ALDAVOLib.Math.GetBit(status, 5) <> 0
        CheckBoxC7.Checked = ALDAVOLib.Math.GetBit(status, 6) <> 0
        CheckBoxC8.Checked = ALDAVOLib.Math.GetBit(status, 7) <> 0
    End Sub

    Private Sub SetTimerProXRControl(ByVal status As Byte)
        CheckBoxP1.Checked = ALDAVOLib.Math.GetBit(status, 0) <> 0
        CheckBoxP2.Checked = ALDAVOLib.Math.GetBit(status, 1) <> 0
        CheckBoxP3.Checked = ALDAVOLib.Math.GetBit(status, 2) <> 0
        CheckBoxP4.Checked = ALDAVOLib.Math.GetBit(status, 3) <> 0
        CheckBoxP5.Checked = ALDAVOLib.Math.GetBit(status, 4) <> 0
        CheckBoxP6.Checked = ALDAVOLib.Math.GetBit(status, 5) <> 0
        CheckBoxP7.Checked = ALDAVOLib.Math.GetBit(status, 6) <> 0
        CheckBoxP8.Checked = ALDAVOLib.Math.GetBit(status, 7) <> 0

        ' Setting Checked to a value it already has does not raise CheckedChanged, so these calls
        ' relabel every box and update the other two rows even when nothing changed.
        UpdateCheckboxName(CheckBoxP1)
        UpdateCheckboxName(CheckBoxP2)
        UpdateCheckboxName(CheckBoxP3)
        UpdateCheckboxName(CheckBoxP4)
        UpdateCheckboxName(CheckBoxP5)
        UpdateCheckboxName(CheckBoxP6)
        UpdateCheckboxName(CheckBoxP7)
        UpdateCheckboxName(CheckBoxP8)
    End Sub

    ''' <summary>
    ''' Turns the checkbox Boolean into the 0 or 1 that SetBit expects at position pos.
    ''' </summary>
    Private Function SetBitValue(ByVal status As Byte, ByVal pos As Byte, ByVal isOn As Boolean) As Byte
        Dim bitValue As Byte = 0
        If isOn Then
            bitValue = 1
        End If
        Return ALDAVOLib.Math.SetBit(status, pos, bitValue)
    End Function

    Private Function GetTimeRelayState() As Byte
        ' Starts from 0 and sets one bit per box. For example, R1 and R8 checked give 1 + 128 =
        ' 129.
        Dim Status As Byte = 0
        Status = SetBitValue(Status, 0, CheckBoxR1.Checked)
        Status = SetBitValue(Status, 1, CheckBoxR2.Checked)
        Status = SetBitValue(Status, 2, CheckBoxR3.Checked)
        Status = SetBitValue(Status, 3, CheckBoxR4.Checked)
        Status = SetBitValue(Status, 4, CheckBoxR5.Checked)
        Status = SetBitValue(Status, 5, CheckBoxR6.Checked)
        Status = SetBitValue(Status, 6, CheckBoxR7.Checked)
        Status = SetBitValue(Status, 7, CheckBoxR8.Checked)

        Return Status
    End Function

    Private Function GetProXRRelayState() As Byte
        Dim Status As Byte = 0
        Status = SetBitValue(Status, 0, CheckBoxC1.Checked)
        Status = SetBitValue(Status, 1, CheckBoxC2.Checked)
        Status = SetBitValue(Status, 2, CheckBoxC3.Checked)
        Status = SetBitValue(Status, 3, CheckBoxC4.Checked)
        Status = SetBitValue(Status, 4, CheckBoxC5.Checked)
        Status = SetBitValue(Status, 5, CheckBoxC6.Checked)
        Status = SetBitValue(Status, 6, CheckBoxC7.Checked)
        Status = SetBitValue(Status, 7, CheckBoxC8.Checked)
        Return Status
    End Function

    Private Function GetTimerProXRControl() As Byte
        Dim Status As Byte = 0
        Status = SetBitValue(Status, 0, CheckBoxP1.Checked)
        Status = SetBitValue(Status, 1, CheckBoxP2.Checked)
        Status = SetBitValue(Status, 2, CheckBoxP3.Checked)
        Status = SetBitValue(Status, 3, CheckBoxP4.Checked)
        Status = SetBitValue(Status, 4, CheckBoxP5.Checked)
        Status = SetBitValue(Status, 5, CheckBoxP6.Checked)
        Status = SetBitValue(Status, 6, CheckBoxP7.Checked)
        Status = SetBitValue(Status, 7, CheckBoxP8.Checked)
        Return Status
    End Function

    ''' <summary>
    ''' Copies the shown boxes into all 32 banks of each table in memory only; nothing reaches the
    ''' device until OK calls SaveToChip.
    ''' </summary>
    Private Sub btnApplyToAllBanks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplyToAllBanks.Click
        Dim cnt As Integer
        For cnt = 0 To 31
            TimeRelayState(cnt) = Me.GetTimeRelayState
            ProXRRelayStatus(cnt) = Me.GetProXRRelayState
            TimerProXRControl(cnt) = Me.GetTimerProXRControl
        Next

    End Sub

    Private Sub btnCheckAllMidnightStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckAllMidnightStatus.Click
        ' Changes only the boxes; the table byte is updated when the bank changes or when the data
        ' is saved.
        Me.SetTimeRelayState(255)
    End Sub

    Private Sub btnClearAllMidnightStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAllMidnightStatus.Click
        Me.SetTimeRelayState(0)
    End Sub

    Private Sub btnCheckAllControlStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckAllControlStatus.Click
        Me.SetProXRRelayState(255)
    End Sub

    Private Sub btnClearAllControlStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAllControlStatus.Click
        Me.SetProXRRelayState(0)
    End Sub

    Private Sub btnCheckAllProXRCommandStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckAllProXRCommandStatus.Click
        ' 255 sets every control flag, so all eight boxes read COMPUTER and the midnight row is
        ' disabled in favour of the control row.
        Me.SetTimerProXRControl(255)
    End Sub

    Private Sub btnClearAllProXRCommandStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAllProXRCommandStatus.Click
        Me.SetTimerProXRControl(0)
    End Sub

    Private Sub frmMidnightBuffer_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub UpdateCheckboxName(ByVal chk As CheckBox)
        ' Tag must hold the relay number 1 to 8; it selects the matching box in the other two
        ' rows.
        Dim relayNumber As Integer = CInt(chk.Tag)
        If chk.Checked Then
            ' When a flag is checked, the midnight box for that relay is disabled and the control
            ' box enabled; unchecking reverses both.
            chk.Text = "COMPUTER"
            chkTimeRelayStateCollection(relayNumber - 1).Enabled = False
            chkProXRRelayStateCollection(relayNumber - 1).Enabled = True
        Else
            chk.Text = "DEVICE"
            chkTimeRelayStateCollection(relayNumber - 1).Enabled = True
            chkProXRRelayStateCollection(relayNumber - 1).Enabled = False
        End If
    End Sub

    Private Sub CheckBoxP1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxP1.CheckedChanged, CheckBoxP2.CheckedChanged, CheckBoxP3.CheckedChanged, CheckBoxP4.CheckedChanged, CheckBoxP5.CheckedChanged, CheckBoxP6.CheckedChanged, CheckBoxP7.CheckedChanged, CheckBoxP8.CheckedChanged
        ' One handler for all eight flag boxes; the sender identifies which relay to relabel.
        Dim chk As CheckBox = CType(sender, CheckBox)
        UpdateCheckboxName(chk)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Saves before setting DialogResult, which closes a modal form, so the device write
        ' finishes before the form goes away.
        SaveToChip()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
End Namespace
