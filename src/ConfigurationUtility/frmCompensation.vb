' Edits a device's time compensation: a signed offset of -15 to +15 seconds set on a scroll bar,
' and seven weekday check boxes. On load, if the device is open, it reads EEPROM block 6, taking
' byte 0 as a day bitmask (bit 0 Sunday to bit 6 Saturday) and byte 1 as the offset. OK encodes
' both bytes back into block 6, sends two single bytes to the device and closes the dialog.
' ALDAVO1 must be assigned before the form loads, because Load reads it.
Imports ALDAVOLib
Namespace ConfigurationUtility
Public Class frmCompensation
    Public ALDAVO1 As ALDAVO.ALDAVOComponent
    ''' <summary>
    ''' Scroll position that means zero seconds: offset = position - 15, so with Maximum 30 the bar
    ''' spans -15 to +15.
    ''' </summary>
    Const range As Integer = 15

    Private Sub HScrollBarTimeCompensation_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBarTimeCompensation.Scroll
        Dim val As Integer
        ' Example: NewValue 20 gives " +5 Sec", NewValue 10 gives -5, whose minus sign comes from
        ' the number itself.
        val = e.NewValue - range
        If val > 0 Then
            Me.lbTimeCompensation.Text = String.Format(" +{0} Sec", val)
        Else
            If val = 0 Then
                Me.lbTimeCompensation.Text = String.Format("  {0} Sec", val)
            Else
                Me.lbTimeCompensation.Text = String.Format(" {0} Sec", val)
            End If

        End If
    End Sub

    Private Sub frmCompensation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' get info from device
        If ALDAVO1.IsOpen Then
            Dim data As Byte() = EEPROMIO.ReadBlock(ALDAVO1, 6)
            ' Centres the bar on zero so that a stored zero offset leaves it there.
            Me.HScrollBarTimeCompensation.Value = range
            Me.HScrollBarTimeCompensation.Maximum = 30
            Me.lbTimeCompensation.Text = "0"
            Dim byteDay As Byte = data(0)
            Dim byteSign As Byte = data(1)
            Me.CheckBoxSun.Checked = Me.timerPage_GetBit(byteDay, 0)
            Me.CheckBoxMon.Checked = Me.timerPage_GetBit(byteDay, 1)
            Me.CheckBoxTue.Checked = Me.timerPage_GetBit(byteDay, 2)
            Me.CheckBoxWed.Checked = Me.timerPage_GetBit(byteDay, 3)
            Me.CheckBoxThu.Checked = Me.timerPage_GetBit(byteDay, 4)
            Me.CheckBoxFri.Checked = Me.timerPage_GetBit(byteDay, 5)
            Me.CheckBoxSat.Checked = Me.timerPage_GetBit(byteDay, 6)
            ' Byte 1 stores a positive offset as 128 plus seconds, so 133 gives +5 and bar
            ' position 20. Values 1 to 127 are negative seconds, so 5 gives -5 and position 10.
            ' Both 0 and 128 mean zero.
            If byteSign > 128 Then
                lbTimeCompensation.Text = String.Format(" +{0} Sec", byteSign - 128)
                HScrollBarTimeCompensation.Value = byteSign - 128 + range
            Else
                If byteSign = 128 Or byteSign = 0 Then
                    lbTimeCompensation.Text = String.Format(" 0 Sec")
                Else
                    HScrollBarTimeCompensation.Value = range - byteSign
                    lbTimeCompensation.Text = String.Format(" {0} Sec", -byteSign)
                End If
            End If
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim byteDay As Byte = 0
        Dim byteSign As Byte = 0

        ' Reverses the load encoding: position 20 gives 133, position 15 gives 128, position 10
        ' gives 5.
        If Me.HScrollBarTimeCompensation.Value >= range Then
            byteSign = Me.HScrollBarTimeCompensation.Value - range + 128
        Else
            byteSign = range - Me.HScrollBarTimeCompensation.Value
        End If

        ' set bits in status for days of week and set in timer setting byte:
        byteDay = SetBitValue(byteDay, 0, Me.CheckBoxSun.Checked)
        byteDay = SetBitValue(byteDay, 1, Me.CheckBoxMon.Checked)
        byteDay = SetBitValue(byteDay, 2, Me.CheckBoxTue.Checked)
        byteDay = SetBitValue(byteDay, 3, Me.CheckBoxWed.Checked)
        byteDay = SetBitValue(byteDay, 4, Me.CheckBoxThu.Checked)
        byteDay = SetBitValue(byteDay, 5, Me.CheckBoxFri.Checked)
        byteDay = SetBitValue(byteDay, 6, Me.CheckBoxSat.Checked)
        ' Only bytes 0 and 1 are set. The other fourteen stay zero and are written to the block as
        ' well.
        Dim aBuffer As Byte() = New Byte(15) {}
        aBuffer(0) = byteDay
        aBuffer(1) = byteSign

        EEPROMIO.WriteBlock(Me.ALDAVO1, 6, aBuffer)
        Threading.Thread.Sleep(1)
        Me.ALDAVO1.WriteByte(64)
        Threading.Thread.Sleep(1)
        Me.ALDAVO1.WriteByte(246)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
    Private Function SetBitValue(ByVal status As Byte, ByVal pos As Byte, ByVal isOn As Boolean) As Byte
        Dim res As Byte = 0
        If isOn Then
            res = 1
        End If
        ' Turns the check box state into the bit value 1 or 0 for position pos.
        Return ALDAVOLib.Math.SetBit(status, pos, res)
    End Function

    Private Function timerPage_GetBit(ByVal _byte As Byte, ByVal _pos As Byte) As Boolean
        Dim res As Boolean
        Dim bit As Byte = ALDAVOLib.Math.GetBit(_byte, _pos)
        ' Any nonzero result from GetBit counts as set.
        If bit Then
            res = True
        Else
            res = False
        End If
        Return res
    End Function
End Class
End Namespace
