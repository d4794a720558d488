' Runs the timer-event and clock pages of the configuration form. The event list view mirrors
' timerEvents: selecting, dragging and editing an item writes back into timerEvents, then FillList
' rebuilds the list and RefreshTimerPageControls re-enables the controls. Events are loaded from
' and saved to an XML file, either in the user's application data folder or one the user picks,
' and written to the board's EEPROM between halt and resume commands. The chip clock is read as
' single bytes on a timer tick while the relay-timer tab is selected, and set from the GUI fields
' or the PC clock, with the tick timer paused during the write. InitConfig, run when the form is
' shown and on Retry, opens the connection and chooses the tabs shown by the selected hardware
' index.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports System.Math
Imports ALDAVOLib

Namespace ConfigurationUtility
Partial Public Class Reactor
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The new index is compared with currentSelectedEventId so that only a real change acts.
    ''' UpdateCurrentSelectedEvent runs before currentSelectedEventId is replaced, so pending GUI
    ''' edits go into the previously selected frame before the new frame's values are loaded into
    ''' the controls.
    ''' </summary>
    Private Sub lstTimerEvent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTimerEvent.SelectedIndexChanged
        Dim currentSelectedId As Integer = -1

        If (lstTimerEvent.SelectedIndices.Count > 0) Then
            currentSelectedId = lstTimerEvent.SelectedIndices(0)
        Else
            currentSelectedId = -1
        End If

        If (Not currentSelectedEventId = currentSelectedId) Then
            UpdateCurrentSelectedEvent()

            If (lstTimerEvent.SelectedIndices.Count > 0) Then
                currentSelectedEventId = lstTimerEvent.SelectedIndices(0)

                Dim frame As FrameData = timerEvents.GetFrame(currentSelectedEventId)
                txtEventDescription.Text = frame.Description
                ' The event number is shown 1-based and zero-padded to four digits, so index 6
                ' shows as "0007".
                lbEventNumber.Text = String.Format("{0:D4}", currentSelectedEventId + 1)
                Me.timerPage_UpdateGUIwithFrame(frame.Frame)
            Else
                currentSelectedEventId = -1
            End If
            RefreshTimerPageControls()
        End If
    End Sub

    Private Sub btnTimerLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimerLoad.Click
        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            LoadTimerEvents(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' currentSelectedEventId is reset to -1 before item 0 is selected, so the selection handler
    ''' sees a change and loads frame 0 into the controls even if index 0 was selected before the
    ''' load.
    ''' </summary>
    Private Sub LoadTimerEvents(ByVal filename As String)
        timerEvents.Load(filename)

        FillList()

        labelEventCount.Text = String.Format("{0} Events in List", lstTimerEvent.Items.Count)
        currentSelectedEventId = -1
        If (lstTimerEvent.Items.Count > 0) Then
            lstTimerEvent.Items(0).Selected = True
        End If
        RefreshTimerPageControls()
    End Sub

    ''' <summary>
    ''' Builds the path of event.xml in the per-user application data folder. The folder is created
    ''' first, so Load and Save don't fail on a missing directory; CreateDirectory does nothing if
    ''' it already exists.
    ''' </summary>
    Private Function GetConfigFilename() As String
        Dim applicationDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        applicationDataPath = applicationDataPath + "\\ALDAVO\\ALDAVO Configuration Utility"
        System.IO.Directory.CreateDirectory(applicationDataPath)
        applicationDataPath = applicationDataPath + "\\event.xml"
        Return applicationDataPath
    End Function

    ''' <summary>
    ''' Used when the form closes, with the fixed config file. Cancel on the sort prompt stops
    ''' everything. Cancel on the file prompt also skips the board prompt, but No still goes on to
    ''' it. The events are sorted before either save.
    ''' </summary>
    Private Sub SaveTimerEvents()
        If (MessageBox.Show("All Timer Events will be Sorted in Chronological order", "Sort", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        SortEvent()

        Dim save2File As Windows.Forms.DialogResult = MessageBox.Show("Do you want save events to file?", "Save", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If (save2File = Windows.Forms.DialogResult.Yes) Then
            Dim filename As String = GetConfigFilename()
            SaveTimeEventsToFile(filename)
        End If
        If (save2File = Windows.Forms.DialogResult.Cancel) Then
            Return
        End If

        Dim save2Chip As Windows.Forms.DialogResult = MessageBox.Show("Do you want save events to board?", "Save", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If (save2Chip = Windows.Forms.DialogResult.Yes) Then
            SaveTimeEventsToChip()
        End If
    End Sub
    ''' <summary>
    ''' Same sequence as SaveTimerEvents, but the file comes from SaveFileDialog1. Cancelling that
    ''' dialog still leads to the board prompt, because only the Cancel answer of the Yes/No/Cancel
    ''' box returns early.
    ''' </summary>
    Private Sub btnTimerSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimerSave.Click
        If (MessageBox.Show("All Timer Events will be Sorted in Chronological order", "Sort", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        SortEvent()
        Dim save2File As Windows.Forms.DialogResult = MessageBox.Show("Do you want save events to file?", "Save", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If (save2File = Windows.Forms.DialogResult.Yes) Then
            If (SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                SaveTimeEventsToFile(SaveFileDialog1.FileName)
            End If
        End If
        If (save2File = Windows.Forms.DialogResult.Cancel) Then
            Return
        End If

        Dim save2Chip As Windows.Forms.DialogResult = MessageBox.Show("Do you want save events to board?", "Save", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If (save2Chip = Windows.Forms.DialogResult.Yes) Then
            SaveTimeEventsToChip()
        End If
    End Sub

    ''' <summary>
    ''' Sends &amp;H41 &amp;HF7 and expects &amp;H55 back. On any other reply it waits 200 ms,
    ''' purges stale input and resends, up to 5 retries: at most six attempts and about one second
    ''' of waiting. The result tells whether the last reply was &amp;H55.
    ''' </summary>
    Private Function ResumeTimerDevice() As Boolean
        ALDAVO1.Purge()
        ALDAVO1.WriteByte(&H41)
        ALDAVO1.WriteByte(&HF7)

        Dim result As Integer = ALDAVO1.ReadByte()
        Dim count As Integer = 0
        While ((Not (result = &H55)) And (count < 5))
            Thread.Sleep(200)
            ALDAVO1.Purge()
            ALDAVO1.WriteByte(&H41)
            ALDAVO1.WriteByte(&HF7)
            result = ALDAVO1.ReadByte()
            count = count + 1
        End While
        Return (result = &H55)
    End Function

    ''' <summary>
    ''' Same retry scheme as ResumeTimerDevice, with &amp;HF6 as the second byte.
    ''' SaveTimeEventsToChip writes nothing unless this returns True.
    ''' </summary>
    Private Function HaltTimerDevice() As Boolean
        ALDAVO1.Purge()
        ALDAVO1.WriteByte(&H41)
        ALDAVO1.WriteByte(&HF6)

        Dim result As Integer = ALDAVO1.ReadByte()
        Dim count As Integer = 0
        While ((Not (result = &H55)) And (count < 5))
            Thread.Sleep(200)
            ALDAVO1.Purge()
            ALDAVO1.WriteByte(&H41)
            ALDAVO1.WriteByte(&HF6)
            result = ALDAVO1.ReadByte()
            count = count + 1
        End While
        Return (result = &H55)
    End Function


    ''' <summary>
    ''' EEPROM layout: record 0 holds the event count and event i goes to record i+1. With 3 events,
    ''' records 1 to 3 hold the frames. The progress bar's Maximum is Count, and Value reaches
    ''' Count-1 on the last frame.
    ''' </summary>
    Private Sub SaveTimeEventsToChip()

        If (Not HaltTimerDevice()) Then
            MessageBox.Show("Fail to connect to Device!")
            Return
        End If
        SaveBar.Visible = True
        SaveBar.Minimum = 0
        SaveBar.Maximum = timerEvents.Count
        SaveBar.Value = 0

        ' Dim countFrameData(15) gives 16 bytes, all zero. Only bytes 0 and 1 are filled (GetLSB
        ' then GetMSB of the count); the other 14 go out as zero.
        Dim countFrameData(15) As Byte
        countFrameData(0) = ALDAVOLib.Math.GetLSB(CType(timerEvents.Count, UInt16))
        countFrameData(1) = ALDAVOLib.Math.GetMSB(CType(timerEvents.Count, UInt16))
        Call EEPROMIO.To_EEPROM_Chip(ALDAVO1, 0, countFrameData)

        Dim i As Integer = 0

        Dim frame As FrameData
        While (i < timerEvents.Count)
            ' Frames are written in timerEvents order, which SortEvent has made chronological in
            ' both save paths shown.
            frame = DirectCast(timerEvents.frames(i), FrameData)

            EEPROMIO.To_EEPROM_Chip(ALDAVO1, (i + 1), frame.Frame)
            SaveBar.Value = i
            SaveBar.Refresh()
            timerPage_DebugFrame(frame.Frame)
            i = (i + 1)
        End While

        ' The resume result isn't checked; the reboot bytes below are sent either way.
        ResumeTimerDevice()
        If (CheckBoxReboot.Checked = True) Then
            System.Threading.Thread.Sleep(1)
            ' Same &H40 &HF6 pair that SetTimeToChip sends when CheckBoxReboot is checked, here
            ' with 1 ms pauses between bytes.
            ALDAVO1.WriteByte(&H40)
            System.Threading.Thread.Sleep(1)
            ALDAVO1.WriteByte(&HF6)
        End If
        SaveBar.Visible = False
    End Sub

    Private Sub SaveTimeEventsToFile(ByVal filename As String)
        ' Stores the selected event's GUI edits into timerEvents first, so the file includes
        ' changes not yet committed by a selection change.
        UpdateCurrentSelectedEvent()
        Refresh()
        timerEvents.Save(filename)
    End Sub

    Private Sub lstTimerEvent_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstTimerEvent.DragDrop
        ' e.X and e.Y are screen coordinates, so they are converted to list client coordinates
        ' before hit-testing.
        Dim itemAt As ListViewItem = lstTimerEvent.GetItemAt(Me.lstTimerEvent.PointToClient(New System.Drawing.Point(e.X, e.Y)).X, Me.lstTimerEvent.PointToClient(New System.Drawing.Point(e.X, e.Y)).Y)
        If (itemAt Is Nothing) Then
            e.Effect = DragDropEffects.None
        Else
            Dim newIndex As Integer = itemAt.Index
            ' The first selected item is taken as the dragged one, since ItemDrag passes only the
            ' list itself as data.
            Dim indexOldList As Integer = lstTimerEvent.SelectedIndices(0)
            Me.lstTimerEvent.SelectedItems.Clear()
            Dim frame As FrameData = timerEvents.GetFrame(indexOldList)
            ' Moving down inserts before deleting, so indexOldList still names the dragged frame.
            ' The delete then shifts later entries up by one, hence newIndex - 1: dragging 1 onto
            ' 4 leaves the frame at 3, just above the target. Moving up deletes first; earlier
            ' indices are unchanged, so the insert lands at newIndex. Equal indexes change
            ' nothing.
            If (newIndex > indexOldList) Then
                timerEvents.Insert(newIndex, frame)
                timerEvents.DeleteFrame(indexOldList)
                newIndex = newIndex - 1
            ElseIf (newIndex < indexOldList) Then
                timerEvents.DeleteFrame(indexOldList)
                timerEvents.Insert(newIndex, frame)
            End If
            ' FillList rebuilds the items, so the moved frame is selected again by its final
            ' index.
            FillList()
            lstTimerEvent.Items(newIndex).Selected = True
            lstTimerEvent.Items(newIndex).EnsureVisible()
            RefreshTimerPageControls()
        End If
    End Sub

    Private Sub lstTimerEvent_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstTimerEvent.DragEnter

    End Sub

    ''' <summary>
    ''' Refuses a drop on any selected item, so dropping an item onto itself shows the no-drop
    ''' cursor. EnsureVisible scrolls the list while hovering near its edges.
    ''' </summary>
    Private Sub lstTimerEvent_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstTimerEvent.DragOver
        Dim itemAt As ListViewItem = lstTimerEvent.GetItemAt(Me.lstTimerEvent.PointToClient(New System.Drawing.Point(e.X, e.Y)).X, Me.lstTimerEvent.PointToClient(New System.Drawing.Point(e.X, e.Y)).Y)
        If (itemAt Is Nothing) Then
            e.Effect = DragDropEffects.None
        Else
            itemAt.EnsureVisible()
            For Each selectItem As ListViewItem In lstTimerEvent.SelectedItems
                If (selectItem.Index = itemAt.Index) Then
                    e.Effect = DragDropEffects.None

                    Return
                End If
            Next
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    Private Sub lstTimerEvent_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lstTimerEvent.ItemDrag
        Me.lstTimerEvent.DoDragDrop(sender, DragDropEffects.All)
    End Sub

    Private Sub timerUpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerUpdateTimer.Tick
        ' The timer is off during the read and turned back on only while RelayTimerConfig is the
        ' selected tab, so polling stops after the first tick once another tab is shown.
        timerUpdateTimer.Enabled = False
        UpdateCurrentTimeFromChip()
        If Config.SelectedTab Is RelayTimerConfig Then
            timerUpdateTimer.Enabled = True
        End If
    End Sub
    Private Sub SetTimeToChip(ByVal year As Integer, ByVal month As Integer, ByVal dayofMonth As Integer, ByVal dayofWeek As Integer, ByVal hour As Integer, ByVal minute As Integer, ByVal second As Integer)
        If (Not ALDAVO1.IsOpen) Then
            Return
        End If

        ' Polling is paused so the clock read in the tick handler doesn't run during the write;
        ' every return path below re-enables it, the last only on the relay tab.
        timerUpdateTimer.Enabled = False

        ' A reply of &H55 to Test_2WAY_RAW is treated as run mode, and the time is not sent.
        If (DeviceInitialization.Test_2WAY_RAW(ALDAVO1) = &H55) Then
            MessageBox.Show("Can't set time in RUN mode. Please set jump to Program mode.")
            timerUpdateTimer.Enabled = True
            Return
        End If
        Thread.Sleep(100)
        ' Drops any bytes left from the test above before the time command goes out.
        ALDAVO1.Purge()

        Dim Checksum As Integer = 0
        ' CByte throws OverflowException for values outside 0 to 255, such as a year before 2000.
        ' The caller catches it and says so, so nothing is sent.
        Dim dataSec As Byte = ALDAVOLib.Math.ConvertToBCD(CByte(second))
        ' Checksum is an Integer, so the running sum may pass 255; it is reduced after the last
        ' field.
        Checksum = Checksum + dataSec
        Dim datamin As Byte = ALDAVOLib.Math.ConvertToBCD(CByte(minute))
        Checksum = Checksum + datamin
        Dim datahour As Byte = ALDAVOLib.Math.ConvertToBCD(CByte(hour))
        Checksum = Checksum + datahour
        Dim dataDayOfMonth As Byte = ALDAVOLib.Math.ConvertToBCD(CByte(dayofMonth))
        Checksum = Checksum + dataDayOfMonth
        Dim dataMonth As Byte = ALDAVOLib.Math.ConvertToBCD(CByte(month))
        Checksum = Checksum + dataMonth

        Dim dataDayOfWeek As Byte = ALDAVOLib.Math.ConvertToBCD(CByte(dayofWeek))
        Checksum = Checksum + dataDayOfWeek
        Dim dataYear As Byte = ALDAVOLib.Math.ConvertToBCD(CByte(year))
        Checksum = Checksum + dataYear
        ' Covers only the seven field bytes, not the leading &H41 &H64. For example, fields
        ' summing to 300 give 300 Mod 256 = 44, which fits the Byte conversion below.
        Checksum = Checksum Mod 256

        ' Field order is second, minute, hour, day of month, month, day of week, year.
        ' UpdateCurrentTimeFromChip reads back in the same order.
        WriteBytes(1, New Byte() {&H41, &H64, dataSec, datamin, datahour, dataDayOfMonth, dataMonth, dataDayOfWeek, dataYear, CType(Checksum, Byte)})

        Thread.Sleep(500)

        If (CheckBoxReboot.Checked = True) Then
            ' Over a network connection (UsingComPort False), an extra second passes before the
            ' reboot bytes.
            If ALDAVO1.UsingComPort = False Then
                Thread.Sleep(1000)
            End If
            WriteBytes(1, New Byte() {&H40, &HF6})
        End If

        SaveBar.Visible = False

        If Config.SelectedTab Is RelayTimerConfig Then
            timerUpdateTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Prompts only when UpdateCurrentTimeFromChip returns False. No and Cancel both leave the chip
    ''' time unchanged.
    ''' </summary>
    Private Sub CheckTaraListTime()
        If Not UpdateCurrentTimeFromChip() Then
            Dim result = MessageBox.Show("The time of the chip is not correct! Do you want to set it with current time of the computer?", "Error", MessageBoxButtons.YesNoCancel)
            If (result = Windows.Forms.DialogResult.Yes) Then
                SyncWithPCTime()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After &amp;H41 &amp;H63 it reads seven bytes in the order SetTimeToChip writes them, then an
    ''' eighth byte that is only checked for arrival. Labels are filled as each byte arrives, so a
    ''' partial read leaves the earlier labels updated. An impossible date, such as month 13 or 31
    ''' April, makes MonthName, WeekdayName or New Date throw an ArgumentException subclass, giving
    ''' False. A missing byte (-1) throws a plain Exception, which returns True, so
    ''' CheckTaraListTime prompts only for an invalid date.
    ''' </summary>
    Private Function UpdateCurrentTimeFromChip() As Boolean
        Dim result As Boolean
        If (Not ALDAVO1.IsOpen) Then
            Return False
        End If
        ALDAVO1.Purge()
        ALDAVO1.WriteByte(&H41)
        Thread.Sleep(1)
        ALDAVO1.WriteByte(&H63)
        Try
            Dim readbytes As Integer = ALDAVO1.ReadByte()
            Dim _hour As Integer
            Dim _min As Integer
            Dim _sec As Integer
            Dim _day As Integer
            Dim _month As Integer
            Dim _year As Integer
            If readbytes <> -1 Then
                _sec = ALDAVOLib.Math.ConvertFromBCD(CByte(readbytes))
                lbSetTimeSecond.Text = _sec.ToString()
            Else

                Throw New Exception()
            End If

            readbytes = ALDAVO1.ReadByte()
            If readbytes <> -1 Then
                _min = ALDAVOLib.Math.ConvertFromBCD(CByte(readbytes))
                lbSetTimeMinute.Text = _min.ToString()
            Else
                Throw New Exception()
            End If

            readbytes = ALDAVO1.ReadByte()
            If readbytes <> -1 Then
                _hour = ALDAVOLib.Math.ConvertFromBCD(CByte(readbytes))
                lbSetTimeHour.Text = _hour.ToString()
            Else
                Throw New Exception()
            End If

            readbytes = ALDAVO1.ReadByte()
            If readbytes <> -1 Then
                _day = ALDAVOLib.Math.ConvertFromBCD(CByte(readbytes))
                lbSetTimeDayOfMonth.Text = _day.ToString()
            Else
                Throw New Exception()
            End If

            readbytes = ALDAVO1.ReadByte()
            If readbytes <> -1 Then
                _month = ALDAVOLib.Math.ConvertFromBCD(CByte(readbytes))
                lbSetTimeMonth.Text = MonthName(_month, True)
            Else
                Throw New Exception()
            End If

            readbytes = ALDAVO1.ReadByte()
            If readbytes <> -1 Then
                lbSetTimeDayOfWeek.Text = WeekdayName(ALDAVOLib.Math.ConvertFromBCD(CByte(readbytes)), True)
            Else
                Throw New Exception()
            End If

            readbytes = ALDAVO1.ReadByte()
            If readbytes <> -1 Then
                ' The chip keeps the year as an offset from 2000, so a decoded 24 becomes 2024,
                ' matching the subtraction in UpdateChipTimeFromGUI.
                _year = ALDAVOLib.Math.ConvertFromBCD(CByte(readbytes)) + 2000
                lbSetTimeYear.Text = _year.ToString


            Else
                Throw New Exception()
            End If
            readbytes = ALDAVO1.ReadByte()
            If readbytes = -1 Then
                Throw New Exception()
            End If

            ' Day of week isn't part of the Date; only the label shows it.
            Dim chipTime = New Date(_year, _month, _day, _hour, _min, _sec)
            lbCurrentTime.Text = chipTime.ToLongTimeString()

            Return True
        Catch ex As ArgumentException
            result = False
        Catch ex As Exception
            result = True
        End Try
        Return result
    End Function

    Private Sub btnSetTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetTime.Click
        UpdateChipTimeFromGUI()
    End Sub
    ''' <summary>
    ''' The weekday and month combos are zero-based, hence the +1. The year is sent as an offset
    ''' from 2000, so 2024 becomes 24. A bad number in a field makes Integer.Parse throw, and an
    ''' out-of-range value makes SetTimeToChip's CByte throw; both reach the catch below. An
    ''' unselected combo (-1) becomes 0.
    ''' </summary>
    Private Sub UpdateChipTimeFromGUI()
        Try
            Dim _sec As Integer = Integer.Parse(txtSecond.Text)
            Dim _minute As Integer = Integer.Parse(txtMinute.Text)
            Dim _hour As Integer = Integer.Parse(txtHour.Text)
            Dim _day As Integer = Integer.Parse(txtDay.Text)
            Dim _dayOfWeek As Integer = cmbSetTimeWeekDay.SelectedIndex + 1
            Dim _month As Integer = cmbSetTimeMonth.SelectedIndex + 1
            Dim _year As Integer = Integer.Parse(txtYear.Text) - 2000
            SetTimeToChip(_year, _month, _day, _dayOfWeek, _hour, _minute, _sec)
        Catch ex As Exception
            ' SetTimeToChip may have stopped the clock polling before the value failed.
            If Config.SelectedTab Is RelayTimerConfig Then timerUpdateTimer.Enabled = True
            MessageBox.Show("Please enter a valid date and time.")
        End Try

    End Sub

    Private Sub btnSyncWithPC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSyncWithPC.Click
        SyncWithPCTime()
    End Sub

    ''' <summary>
    ''' DayOfWeek counts Sunday as 0, so the weekday combo index equals it. UpdateChipTimeFromGUI's
    ''' +1 then sends Sunday as 1 and Saturday as 7. The month index is Month - 1 and gets the 1
    ''' back the same way.
    ''' </summary>
    Private Sub SyncWithPCTime()

        ' One second is added to cover the time needed to send; at 59 it carries into the minute.
        Dim dt = System.DateTime.Now().AddSeconds(1)
        txtSecond.Text = dt.Second.ToString()
        txtMinute.Text = dt.Minute.ToString()
        txtHour.Text = dt.Hour.ToString()
        txtDay.Text = dt.Day.ToString()
        cmbSetTimeWeekDay.SelectedIndex = dt.DayOfWeek
        cmbSetTimeMonth.SelectedIndex = dt.Month - 1
        txtYear.Text = dt.Year.ToString()

        UpdateChipTimeFromGUI()

    End Sub
    Private Sub txtEventDescription_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEventDescription.KeyPress
        ' Enter commits the edit: a new FrameData built from the description and the current GUI
        ' settings replaces the selected frame. FillList clears the selection, so the item is
        ' selected again.
        If (e.KeyChar = vbCr) Then
            If (lstTimerEvent.SelectedIndices.Count = 0) Then
                Return
            End If

            Dim selectedId As Integer = lstTimerEvent.SelectedIndices(0)
            Dim frame As New FrameData()
            frame.Description = txtEventDescription.Text
            frame.Frame = timerPage_GetFrameFromGUI()
            timerEvents.SetFrame(selectedId, frame)

            FillList()
            Me.lstTimerEvent.Items(selectedId).Selected = True
            Me.RefreshTimerPageControls()

        End If
    End Sub
    ''' <summary>
    ''' Requires exactly one selected item; a multi-selection disables editing like no selection.
    ''' Groups set from itemSelected are set again below from enabled, which also requires
    ''' chkEventActive, so the later values win.
    ''' </summary>
    Private Sub RefreshTimerPageControls()
        Dim enabled As Boolean

        Dim itemSelected As Boolean = False
        If (lstTimerEvent.SelectedIndices.Count = 1) Then
            itemSelected = True
        Else
            itemSelected = False
        End If

        groupCurrentEvent.Enabled = itemSelected
        groupSelectTimerEvent.Enabled = itemSelected
        groupEventToTrigger.Enabled = itemSelected

        btnDeleteEvent.Enabled = itemSelected
        ' Add and Copy need fewer than 999 items; AddDST needs fewer than 956.
        btnCopyEvent.Enabled = itemSelected And lstTimerEvent.Items.Count < 999

        Dim bCanMoveDown As Boolean = False
        Dim bCanMoveUp As Boolean = False
        If (itemSelected = True) Then
            If (lstTimerEvent.SelectedIndices(0) > 0) Then
                bCanMoveUp = True

            End If
            If (lstTimerEvent.SelectedIndices(0) < (lstTimerEvent.Items.Count - 1)) Then
                bCanMoveDown = True
            End If
        End If
        btnMoveDown.Enabled = bCanMoveDown
        MoveToBottom.Enabled = bCanMoveDown
        MoveToTop.Enabled = bCanMoveUp
        btnMoveUp.Enabled = bCanMoveUp
        btnAddEvent.Enabled = lstTimerEvent.Items.Count < 999
        AddDST.Enabled = lstTimerEvent.Items.Count < 956
        DSTClear.Enabled = lstTimerEvent.Items.Count > 0
        btnClearEvents.Enabled = lstTimerEvent.Items.Count > 0
        ' DST events lock hour, minute and second, hide the bank and relay selectors, and force
        ' the time combos to indices 2, 0 and 0 at the end. Event indices 2 and 3 only hide and
        ' disable the relay selector.
        Dim dstEvent As Boolean = cmbEvent.SelectedIndex = DST_BACKWARD Or cmbEvent.SelectedIndex = DST_FORWARD
        Dim allRelaysEvent As Boolean = (cmbEvent.SelectedIndex = 2 Or cmbEvent.SelectedIndex = 3)

        enabled = chkEventActive.Checked And itemSelected

        Dim issettime As Boolean = chkYear.Checked Or chkMonth.Checked Or chkDay.Checked Or chkWeekday.Checked Or chkHour.Checked Or chkMinute.Checked Or chkSecond.Checked

        groupSelectTimerEvent.Enabled = enabled
        groupEventToTrigger.Enabled = enabled

        cmbYear.Enabled = chkYear.Checked And enabled
        cmbMonth.Enabled = chkMonth.Checked And enabled
        cmbDay.Enabled = chkDay.Checked And enabled
        cmbWeekday.Enabled = chkWeekday.Checked And enabled
        cmbHour.Enabled = chkHour.Checked And enabled And Not dstEvent
        cmbMinute.Enabled = chkMinute.Checked And enabled And Not dstEvent
        cmbSecond.Enabled = chkSecond.Checked And enabled And Not dstEvent

        ' The hour, minute and second check boxes are always disabled here, whatever the event
        ' type.
        Me.chkHour.Enabled = False
        Me.chkMinute.Enabled = False
        Me.chkSecond.Enabled = False

        ' Event, bank and relay choices stay disabled until at least one time field is checked.
        cmbEvent.Enabled = enabled And issettime
        cmbBank.Enabled = enabled And issettime

        cmbRelay.Enabled = enabled And issettime And Not allRelaysEvent And Not dstEvent

        lbSelectBank.Visible = Not dstEvent
        lbSelectRelay.Visible = Not dstEvent And Not allRelaysEvent
        cmbBank.Visible = Not dstEvent
        cmbRelay.Visible = Not dstEvent And Not allRelaysEvent

        If dstEvent Then
            cmbHour.SelectedIndex = 2
            cmbMinute.SelectedIndex = 0
            cmbSecond.SelectedIndex = 0
        End If
    End Sub

    Private Sub Retry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Retry.Click
        ' Reruns the whole startup, including the connection dialog and the port open.
        InitConfig()

    End Sub

    Private Sub ChargeLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChargeLevel.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Maps the fixed byte values to list indices 0 to 6; any other byte gives -1. The reverse
    ''' function below falls back to &amp;H5C for any index outside 0 to 6, so an unknown byte read
    ''' back comes out as &amp;H5C.
    ''' </summary>
    Private Function GetChargeLevelIndexByValue(ByVal v As Byte) As Integer
        Dim chargeLevelIndex As Integer = -1
        If (v = &H5C) Then chargeLevelIndex = &H0
        If (v = &HAB) Then chargeLevelIndex = &H1
        If (v = &HAA) Then chargeLevelIndex = &H2
        If (v = &HA9) Then chargeLevelIndex = &H3
        If (v = &HA7) Then chargeLevelIndex = &H4
        If (v = &HA6) Then chargeLevelIndex = &H5
        If (v = &HA5) Then chargeLevelIndex = &H6
        Return chargeLevelIndex
    End Function
    Private Function GetChargeLevelValueByIndex(ByVal v As Integer) As Byte
        Dim chargeLevelValue As Byte = &H5C
        If (v = &H0) Then chargeLevelValue = &H5C
        If (v = &H1) Then chargeLevelValue = &HAB
        If (v = &H2) Then chargeLevelValue = &HAA
        If (v = &H3) Then chargeLevelValue = &HA9
        If (v = &H4) Then chargeLevelValue = &HA7
        If (v = &H5) Then chargeLevelValue = &HA6
        If (v = &H6) Then chargeLevelValue = &HA5
        Return chargeLevelValue
    End Function

    ''' <summary>
    ''' The save prompt appears only for hardware index 1. Cancel keeps the form and its port open;
    ''' otherwise the port is closed, even if SaveTimerEvents was cancelled partway.
    ''' </summary>
    Private Sub Reactor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        isInputSelected = False

        If (SetHardware.SelectedIndex = 1) Then
            Dim save As MsgBoxResult = MsgBox("Save time event data ?", MsgBoxStyle.YesNoCancel, "Save")
            If save = MsgBoxResult.Yes Then
                Me.SaveTimerEvents()
            ElseIf save = MsgBoxResult.Cancel Then
                e.Cancel = True
            End If
        End If
        If Not e.Cancel Then Me.ALDAVO1.ClosePort()
    End Sub

    Private Sub Reactor_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        InitConfig()
    End Sub

    Private Sub InitConfig()
        ' All optional tabs are removed first, so a repeated call from Retry doesn't add them
        ' twice.
        RefreshTimerPageControls()
        Config.TabPages.Remove(Inputs)
        Config.TabPages.Remove(Outputs)
        Config.TabPages.Remove(EventDetails)
        Config.TabPages.Remove(Override)
        Config.TabPages.Remove(ADVANCED)
        Config.TabPages.Remove(RelayTimerConfig)
        Config.TabPages.Remove(VIO65)
        Config.TabPages.Remove(ProXRCommandSet)
        groupSelectTimerEvent.Enabled = False

        ALDAVO1.PortName = "COM13"
        ALDAVO1.UsingComPort = True
        ALDAVO1.Port = 2102
        ALDAVO1.IPAddress = "10.0.0.7"

        Dim frm As New frmSelectConnection()
        frm.UsingSerialPort = ALDAVO1.UsingComPort
        frm.IPAddress = ALDAVO1.IPAddress
        frm.PortName = ALDAVO1.PortName
        frm.Baudrate = ALDAVO1.BaudRate
        ' If the dialog is cancelled, the default connection settings set just above stay in
        ' place, and the port is still opened with them.
        Dim retVal As DialogResult = frm.ShowDialog()
        If (retVal = Windows.Forms.DialogResult.OK) Then
            If (frm.UsingSerialPort = True) Then
                ALDAVO1.PortName = frm.PortName
                ALDAVO1.BaudRate = frm.Baudrate
                ALDAVO1.UsingComPort = True
            Else
                ALDAVO1.UsingComPort = False
                ALDAVO1.IPAddress = frm.IPAddress
                ALDAVO1.Port = 2102
            End If
        End If
        ALDAVO1.OpenPort()

        ' Waits two seconds after opening before Talk. If Talk fails, the method returns with
        ' every optional tab removed, and Retry can run the startup again.
        System.Threading.Thread.Sleep(2000)
        If (Talk() = False) Then
            Return
        End If
        Refresh()

        If SetHardware.SelectedIndex = 1 Then
            Config.TabPages.Add(RelayTimerConfig)
            Config.TabPages.Add(ProXRCommandSet)
            LoadEEPROM.Visible = False
            SaveEEPROM.Visible = False
            LoadEEPROMfromChip.Visible = False
            SaveEEPROMtoChip.Visible = False
            SetNew.Visible = False
            ' Selecting RelayTimerConfig matters for clock polling, since the tick handler and
            ' SetTimeToChip re-enable the timer only while this tab is selected.
            Config.SelectTab(RelayTimerConfig)
            Refresh()
            Dim filename As String = GetConfigFilename()
            ' Loads the events from the same application data file that SaveTimerEvents writes on
            ' close.
            LoadTimerEvents(filename)
        ElseIf SetHardware.SelectedIndex = 5 Then
            LoadEEPROM.Visible = False
            SaveEEPROM.Visible = False
            LoadEEPROMfromChip.Visible = False
            SaveEEPROMtoChip.Visible = False
            SetNew.Visible = False
            Config.TabPages.Add(VIO65)
            Config.SelectTab(VIO65)
        Else
            Config.TabPages.Add(Inputs)
            Config.TabPages.Add(Outputs)
            Config.TabPages.Add(EventDetails)
            Config.TabPages.Add(Override)
            LoadEEPROM.Visible = True
            SaveEEPROM.Visible = True
            LoadEEPROMfromChip.Visible = True
            SaveEEPROMtoChip.Visible = True
            SetNew.Visible = True
        End If
    End Sub

    Private Sub cmbEvent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEvent.SelectedIndexChanged
        ' Refreshes on every event-type change, so the DST and all-relay layouts and the forced
        ' DST time indices apply at once.
        RefreshTimerPageControls()
    End Sub
End Class
End Namespace
