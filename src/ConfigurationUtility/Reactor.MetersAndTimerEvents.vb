' Drives the meter readouts and the timer-event page of the Reactor form. Sixteen meter buttons
' query the device. Eight read an A/D channel through ALDAVO1.ProXR.AD8, and eight send a two-byte
' '@' command and show the single byte returned. The timer page keeps 16-byte event frames in the
' form's timerEvents collection: timerPage_GetFrameFromGUI packs the editor controls into a frame,
' and timerPage_UpdateGUIwithFrame unpacks one back with the same byte layout.
' currentSelectedEventId names the list slot the editor is bound to, and most list handlers first
' call UpdateCurrentSelectedEvent so pending edits are stored before indices shift, then rebuild
' the list with FillList and reselect.
Imports System
Imports System.Net.Sockets
Imports System.Threading
Imports System.Runtime.InteropServices

Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Imports System.Collections.Generic
Imports System.Xml
Imports System.Xml.Serialization


Namespace ConfigurationUtility
Partial Public Class Reactor
    Inherits System.Windows.Forms.Form

#Region "Read A/D Inputs!"
    ''' <summary>
    ''' Handles the buttons of Meter1 to Meter8; the id argument is the A/D channel and is passed
    ''' straight to Read8BitsValue, so id 2 reads channel 2 into Meter3. An id outside 0 to 7
    ''' matches no branch and changes nothing. Purge runs outside the Try, so only failures after it
    ''' are swallowed by the empty Catch, and a failed read leaves that meter at its previous value.
    ''' </summary>
    Private Sub ReadADInputs(ByVal sender As Object, ByVal id As Integer) Handles Meter1.ButtonClick, Meter2.ButtonClick, Meter3.ButtonClick, Meter4.ButtonClick, Meter5.ButtonClick, Meter6.ButtonClick, Meter7.ButtonClick, Meter8.ButtonClick
        ALDAVO1.Purge()
        Try
            If id = 0 Then
                ' The label is copied from the bar after the assignment, so both show the same
                ' reading.
                Meter1.Level.Value = ALDAVO1.ProXR.AD8.Read8BitsValue(0)
                Meter1.LabelValue = Meter1.Level.Value
            End If
            If id = 1 Then
                Meter2.Level.Value = ALDAVO1.ProXR.AD8.Read8BitsValue(1)
                Meter2.LabelValue = Meter2.Level.Value
            End If
            If id = 2 Then
                Meter3.Level.Value = ALDAVO1.ProXR.AD8.Read8BitsValue(2)
                Meter3.LabelValue = Meter3.Level.Value
            End If
            If id = 3 Then
                Meter4.Level.Value = ALDAVO1.ProXR.AD8.Read8BitsValue(3)
                Meter4.LabelValue = Meter4.Level.Value
            End If

            If id = 4 Then
                Meter5.Level.Value = ALDAVO1.ProXR.AD8.Read8BitsValue(4)
                Meter5.LabelValue = Meter5.Level.Value
            End If
            If id = 5 Then
                Meter6.Level.Value = ALDAVO1.ProXR.AD8.Read8BitsValue(5)
                Meter6.LabelValue = Meter6.Level.Value
            End If
            If id = 6 Then
                Meter7.Level.Value = ALDAVO1.ProXR.AD8.Read8BitsValue(6)
                Meter7.LabelValue = Meter7.Level.Value
            End If
            If id = 7 Then
                Meter8.Level.Value = ALDAVO1.ProXR.AD8.Read8BitsValue(7)
                Meter8.LabelValue = Meter8.Level.Value
            End If

        Catch
        End Try

    End Sub
#End Region

#Region "Read Pivot Inputs!!"
    ''' <summary>
    ''' Handles Meter9 to Meter16: each id from 0 to 7 sends the byte for '@' (AscW gives 64)
    ''' followed by 150 plus id, then takes the single byte read back as the reading. For example id
    ''' 3 writes {64, 153} and shows the reply in Meter12. The purge runs before the command is
    ''' written, so it cannot discard that reply; errors after it are swallowed and leave the meter
    ''' unchanged.
    ''' </summary>
    Private Sub ReadPivotValues(ByVal sender As Object, ByVal id As Integer) Handles Meter9.ButtonClick, Meter10.ButtonClick, Meter11.ButtonClick, Meter12.ButtonClick _
    , Meter13.ButtonClick, Meter14.ButtonClick, Meter15.ButtonClick, Meter16.ButtonClick
        ALDAVO1.Purge()
        Try
            If id = 0 Then
                ALDAVO1.WriteBytes(New Byte() {AscW("@"c), 150})
                Meter9.Level.Value = ALDAVO1.ReadByte()
                Meter9.LabelValue = Meter9.Level.Value
            End If
            If id = 1 Then
                ALDAVO1.WriteBytes(New Byte() {AscW("@"c), 151})
                Meter10.Level.Value = ALDAVO1.ReadByte()
                Meter10.LabelValue = Meter10.Level.Value
            End If
            If id = 2 Then
                ALDAVO1.WriteBytes(New Byte() {AscW("@"c), 152})
                Meter11.Level.Value = ALDAVO1.ReadByte()
                Meter11.LabelValue = Meter11.Level.Value
            End If
            If id = 3 Then
                ALDAVO1.WriteBytes(New Byte() {AscW("@"c), 153})
                Meter12.Level.Value = ALDAVO1.ReadByte()
                Meter12.LabelValue = Meter12.Level.Value
            End If

            If id = 4 Then
                ALDAVO1.WriteBytes(New Byte() {AscW("@"c), 154})
                Meter13.Level.Value = ALDAVO1.ReadByte()
                Meter13.LabelValue = Meter13.Level.Value
            End If
            If id = 5 Then
                ALDAVO1.WriteBytes(New Byte() {AscW("@"c), 155})
                Meter14.Level.Value = ALDAVO1.ReadByte()
                Meter14.LabelValue = Meter14.Level.Value
            End If
            If id = 6 Then
                ALDAVO1.WriteBytes(New Byte() {AscW("@"c), 156})
                Meter15.Level.Value = ALDAVO1.ReadByte()
                Meter15.LabelValue = Meter15.Level.Value
            End If
            If id = 7 Then
                ALDAVO1.WriteBytes(New Byte() {AscW("@"c), 157})
                Meter16.Level.Value = ALDAVO1.ReadByte()
                Meter16.LabelValue = Meter16.Level.Value
            End If

        Catch
        End Try

    End Sub
#End Region


#Region "TIMER PAGE"

    ''' <summary>
    ''' Builds a separate collection holding the current editor event twice and saves it to a fixed
    ''' path. The local timerEvents hides the form's list of the same name, so the events shown in
    ''' lstTimerEvent are not touched.
    ''' </summary>
    Private Sub timerPage_Test()
        Dim timerEvents As New FrameDataCollection()
        Dim ev As New FrameData()

        ev.Description = txtEventDescription.Text
        ev.Frame = timerPage_GetFrameFromGUI()

        timerEvents.AddFrame(ev)
        timerEvents.AddFrame(ev)

        timerEvents.Save("c:\a.xml")
    End Sub
    Private Sub timerPage_DebugFrame(ByRef frame As Byte())

        If (frame.Length <> 16) Then
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Loads a 16-byte event frame into the editor controls; a frame of any other length is ignored
    ''' and the controls keep their values. Byte 0 holds eight flags, bit 0 for the active box and
    ''' bits 1 to 7 for the year to second match boxes. Bytes 2 to 8 hold the date and time fields
    ''' converted from BCD, and bytes 9 to 12 are raw combo indices; byte 1 is not read. The layout
    ''' mirrors timerPage_GetFrameFromGUI, which writes it.
    ''' </summary>
    Private Sub timerPage_UpdateGUIwithFrame(ByVal frame As Byte())
        If (frame.Length <> 16) Then
            Exit Sub
        End If

        chkEventActive.Checked = timerPage_GetBit(frame(0), 0)
        chkYear.Checked = timerPage_GetBit(frame(0), 1)
        chkMonth.Checked = timerPage_GetBit(frame(0), 2)
        chkDay.Checked = timerPage_GetBit(frame(0), 3)
        chkWeekday.Checked = timerPage_GetBit(frame(0), 4)
        chkHour.Checked = timerPage_GetBit(frame(0), 5)
        chkMinute.Checked = timerPage_GetBit(frame(0), 6)
        chkSecond.Checked = timerPage_GetBit(frame(0), 7)

        ' Only the year is guarded: a stored year that fails to convert or gives an index the
        ' combo rejects leaves cmbYear as it was. Example: a frame built from cmbYear index 3
        ' holds ConvertToBCD(12), which comes back as 12 and gives index 3 again.
        Try
            Dim y As Integer = ALDAVOLib.Math.ConvertFromBCD(frame(2))
            y = y - 9 ' 09 = 2009


            cmbYear.SelectedIndex = y

        Catch ex As Exception
        End Try

        ' Month, day and weekday are stored 1-based and shown 0-based, so a stored month of 12
        ' selects index 11, while hour, minute and second are stored as the index itself. These
        ' lines have no guard, so a value the combo rejects raises an exception out of this method
        ' and leaves the later controls unset.
        cmbMonth.SelectedIndex = ALDAVOLib.Math.ConvertFromBCD(frame(3)) - 1
        cmbDay.SelectedIndex = ALDAVOLib.Math.ConvertFromBCD(frame(4)) - 1
        cmbWeekday.SelectedIndex = ALDAVOLib.Math.ConvertFromBCD(frame(5)) - 1
        cmbHour.SelectedIndex = ALDAVOLib.Math.ConvertFromBCD(frame(6))
        cmbMinute.SelectedIndex = ALDAVOLib.Math.ConvertFromBCD(frame(7))
        cmbSecond.SelectedIndex = ALDAVOLib.Math.ConvertFromBCD(frame(8))

        ' Event, bank, relay and matching bytes are used as combo indices as they stand, with no
        ' conversion.
        cmbEvent.SelectedIndex = frame(9)
        cmbBank.SelectedIndex = frame(10)
        cmbRelay.SelectedIndex = frame(11)
        cmbMatching.SelectedIndex = frame(12)

        ' UpdateMatchingLabel gets the index just set, so the label follows the loaded matching
        ' value.
        UpdateMatchingLabel(cmbMatching.SelectedIndex)


    End Sub
    ''' <summary>
    ''' Packs the editor controls into the 16-byte frame that timerPage_UpdateGUIwithFrame reads
    ''' back. The flag byte starts from zero, so every unchecked box leaves its bit clear. Date and
    ''' time fields are BCD-converted with the opposite offsets to the loader: cmbMonth index 0 is
    ''' stored as ConvertToBCD(1) and cmbHour index 0 as ConvertToBCD(0).
    ''' </summary>
    Private Function timerPage_GetFrameFromGUI() As Byte()
        Dim frame(15) As Byte
        Dim b As Byte = 0

        b = timerPage_SetBit(b, 0, chkEventActive.Checked)
        b = timerPage_SetBit(b, 1, chkYear.Checked)
        b = timerPage_SetBit(b, 2, chkMonth.Checked)
        b = timerPage_SetBit(b, 3, chkDay.Checked)
        b = timerPage_SetBit(b, 4, chkWeekday.Checked)
        b = timerPage_SetBit(b, 5, chkHour.Checked)
        b = timerPage_SetBit(b, 6, chkMinute.Checked)
        b = timerPage_SetBit(b, 7, chkSecond.Checked)

        frame(0) = b

        ' Byte 1 is always ConvertToBCD(20) here, and the loader never reads it back.
        frame(1) = ALDAVOLib.Math.ConvertToBCD(20)
        ' The year index is shifted up by 9, the reverse of the loader's subtraction, so index 0
        ' is stored as ConvertToBCD(9) and index 11 as ConvertToBCD(20).
        frame(2) = ALDAVOLib.Math.ConvertToBCD(cmbYear.SelectedIndex + 9)
        frame(3) = ALDAVOLib.Math.ConvertToBCD(cmbMonth.SelectedIndex + 1)
        frame(4) = ALDAVOLib.Math.ConvertToBCD(cmbDay.SelectedIndex + 1)
        frame(5) = ALDAVOLib.Math.ConvertToBCD(cmbWeekday.SelectedIndex + 1)
        frame(6) = ALDAVOLib.Math.ConvertToBCD(cmbHour.SelectedIndex)
        frame(7) = ALDAVOLib.Math.ConvertToBCD(cmbMinute.SelectedIndex)
        frame(8) = ALDAVOLib.Math.ConvertToBCD(cmbSecond.SelectedIndex)

        ' Bytes 9 to 12 are the raw selected indices converted implicitly from Integer to Byte.
        ' Byte 9 is also the event type that the DST handlers compare against DST_FORWARD and
        ' DST_BACKWARD.
        frame(9) = cmbEvent.SelectedIndex
        frame(10) = cmbBank.SelectedIndex
        frame(11) = cmbRelay.SelectedIndex
        frame(12) = cmbMatching.SelectedIndex
        ' The three trailing bytes are written as zero; the loader relies on them only through its
        ' length test.
        frame(13) = 0
        frame(14) = 0
        frame(15) = 0

        Return frame
    End Function
    ''' <summary>
    ''' Maps the Boolean onto ALDAVOLib.Math.SetBit's 1 or 0 argument and returns the updated byte.
    ''' The byte is passed by value, so the caller must assign the result, as the packer does for
    ''' each flag.
    ''' </summary>
    Private Function timerPage_SetBit(ByVal _byte As Byte, ByVal _pos As Byte, ByVal value As Boolean) As Byte
        Dim b As Byte = _byte
        If value Then
            b = ALDAVOLib.Math.SetBit(b, _pos, 1)
        Else
            b = ALDAVOLib.Math.SetBit(b, _pos, 0)
        End If
        Return b
    End Function
    ''' <summary>
    ''' Turns ALDAVOLib.Math.GetBit's byte result into a Boolean, so any nonzero result counts as
    ''' set.
    ''' </summary>
    Private Function timerPage_GetBit(ByVal _byte As Byte, ByVal _pos As Byte) As Boolean
        Dim b As Byte = ALDAVOLib.Math.GetBit(_byte, _pos)
        If b <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Rebuilds lstTimerEvent from timerEvents as a four-digit 1-based number plus the description,
    ''' so index 6 with description 'Event 7' shows as '0007 Event 7'. The top visible row is
    ''' remembered before clearing and restored afterwards, so rebuilding after an edit or move does
    ''' not scroll back to the start. RefreshTimerPageControls runs on both the empty and non-empty
    ''' paths.
    ''' </summary>
    Private Sub FillList()
        Dim firstVisibleItem As Integer = -1

        ' TopItem is read only when rows exist, because an empty list has no top item to take an
        ' index from.
        If lstTimerEvent.Items.Count > 0 Then
            firstVisibleItem = lstTimerEvent.TopItem.Index
        End If

        lstTimerEvent.Items.Clear()

        Dim i As Integer
        Dim ev As FrameData
        Dim str As String

        ' Row i is built from timerEvents index i, which lets the handlers use a list index
        ' directly as a collection index.
        For i = 0 To timerEvents.Count - 1
            ev = timerEvents.GetFrame(i)
            str = String.Format("{0:D4} {1}", i + 1, ev.Description)

            lstTimerEvent.Items.Add(str)
        Next

        If lstTimerEvent.Items.Count = 0 Then
            RefreshTimerPageControls()
            Exit Sub
        End If

        ' If the list shrank, the remembered row is clamped to the last one: a top row of 40 with
        ' 30 rows left becomes row 29.
        If (firstVisibleItem > -1 And lstTimerEvent.Items.Count > 0) Then
            If (firstVisibleItem >= lstTimerEvent.Items.Count) Then
                firstVisibleItem = lstTimerEvent.Items.Count - 1
            End If
            lstTimerEvent.TopItem = lstTimerEvent.Items(firstVisibleItem)
        End If

        RefreshTimerPageControls()

    End Sub
    ''' <summary>
    ''' Writes the editor's description and frame back into the event the editor is bound to, then
    ''' updates only that row's text, so no full FillList is needed. -1 means no event is bound, and
    ''' the Count check skips an id left past the end of a shrunken list. Handlers call this before
    ''' they reorder or add, so the edits are stored under the index they belong to.
    ''' </summary>
    Private Sub UpdateCurrentSelectedEvent()
        If (currentSelectedEventId = -1) Then Exit Sub
        If (currentSelectedEventId < timerEvents.Count) Then
            Dim ev As New FrameData()

            ev.Description = txtEventDescription.Text
            ev.Frame = timerPage_GetFrameFromGUI()

            timerEvents.SetFrame(currentSelectedEventId, ev)

            lstTimerEvent.Items(currentSelectedEventId).Text = String.Format("{0:D4} {1}", currentSelectedEventId + 1, ev.Description)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Appends a new event named after its 1-based position and loads it into the editor. The 999
    ''' cap is checked after pending edits are saved, so a refused add still keeps them. With 5
    ''' events the new one is 'Event 6', lands at index 5 and shows as 0006.
    ''' </summary>
    Private Sub btnAddEvent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEvent.Click
        Dim idx As Integer

        UpdateCurrentSelectedEvent()

        If (timerEvents.Count >= 999) Then
            MsgBox("Maxium event is 999!")
            Exit Sub
        End If

        Dim ev As New FrameData()
        ev.Description = "Event " & (timerEvents.Count + 1).ToString
        ev.Init()
        timerEvents.AddFrame(ev)
        FillList()

        ' The new event is last, so its index is Count - 1; selecting it and calling EnsureVisible
        ' bring it into view after FillList has restored the old scroll position.
        idx = timerEvents.Count - 1
        lstTimerEvent.SelectedItems.Clear()
        lstTimerEvent.Items(idx).Selected = True

        lstTimerEvent.EnsureVisible(idx)

        ' load event params on UI plz
        Dim ev2 As FrameData = timerEvents.GetFrame(idx)

        timerPage_UpdateGUIwithFrame(ev2.Frame)
        txtEventDescription.Text = ev2.Description
        lbEventNumber.Text = String.Format("{0:D4}", idx + 1)

        labelEventCount.Text = String.Format("{0} Events in List", lstTimerEvent.Items.Count)

    End Sub

    ''' <summary>
    ''' Appends a copy of the first selected event to the end of the list, then selects it and
    ''' scrolls it into view without reloading the editor.
    ''' </summary>
    Private Sub btnCopyEvent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyEvent.Click
        Dim idx As Integer

        UpdateCurrentSelectedEvent()

        If (timerEvents.Count >= 999) Then
            MsgBox("Maxium event is 999!")
            Exit Sub
        End If

        If lstTimerEvent.SelectedIndices.Count <= 0 Then
            MsgBox("Please select the event to copy first!")
            Exit Sub
        End If
        ' Clearing the binding makes later UpdateCurrentSelectedEvent calls do nothing until the
        ' id is set again.
        currentSelectedEventId = -1


        Dim ev As FrameData = timerEvents.GetFrame(lstTimerEvent.SelectedIndices(0))
        timerEvents.AddFrame(ev)
        FillList()

        idx = timerEvents.Count - 1
        lstTimerEvent.SelectedItems.Clear()
        lstTimerEvent.Items(idx).Selected = True

        lstTimerEvent.EnsureVisible(idx)

        labelEventCount.Text = String.Format("{0} Events in List", lstTimerEvent.Items.Count)

    End Sub

    ''' <summary>
    ''' Inserts 43 fixed DST entries ahead of the existing events: a Spring and a Fall entry for
    ''' each year from 2010 to 2030, plus 2009 Fall. Pending edits are saved and the binding is
    ''' cleared first, because every insert at index 0 shifts the existing events down.
    ''' </summary>
    Private Sub AddDST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddDST.Click


        UpdateCurrentSelectedEvent()
        currentSelectedEventId = -1

        ' The guard keeps the total within the 999 limit used by Add and Copy, since 956 + 43 =
        ' 999; it refuses without a message.
        If (timerEvents.Count > 956) Then Exit Sub

        Dim idx As Integer

        Dim ev As New FrameData()
        ' The frame starts from Init. Bytes 0, 1, 5 and 6 are set once and stay the same for every
        ' entry, while bytes 2, 3, 4 and 9 are rewritten before each insert.
        ev.Init()

        ' &HFF sets all eight flag bits, so when the entry is loaded into the editor, the active
        ' box and all seven match boxes come up checked.
        ev.Frame(0) = &HFF
        ev.Frame(1) = 32
        ev.Frame(5) = 1
        ev.Frame(6) = 2

        ev.Description = "DST Event 2030 Fall"
        ev.Frame(2) = 48
        ev.Frame(3) = 17
        ev.Frame(4) = 3
        ' Byte 9 is the event type: DST_BACKWARD for the Fall entries and DST_FORWARD for the Spring ones.
        ' DSTClear_Click finds and removes these entries by this byte alone.
        ev.Frame(9) = DST_BACKWARD
        ' Entries are inserted at index 0 from the latest year down, so the last insert, 2009
        ' Fall, ends up at index 0, and the others follow it in rising year order.
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2030 Spring"
        ev.Frame(2) = 48
        ev.Frame(3) = 3
        ev.Frame(4) = 16
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2029 Fall"
        ev.Frame(2) = 41
        ev.Frame(3) = 17
        ev.Frame(4) = 4
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2029 Spring"
        ev.Frame(2) = 41
        ev.Frame(3) = 3
        ev.Frame(4) = 17
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2028 Fall"
        ev.Frame(2) = 40
        ev.Frame(3) = 17
        ev.Frame(4) = 5
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2028 Spring"
        ev.Frame(2) = 40
        ev.Frame(3) = 3
        ev.Frame(4) = 18
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2027 Fall"
        ev.Frame(2) = 39
        ev.Frame(3) = 17
        ev.Frame(4) = 7
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2027 Spring"
        ev.Frame(2) = 39
        ev.Frame(3) = 3
        ev.Frame(4) = 20
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2026 Fall"
        ev.Frame(2) = 38
        ev.Frame(3) = 17
        ev.Frame(4) = 1
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2026 Spring"
        ev.Frame(2) = 38
        ev.Frame(3) = 3
        ev.Frame(4) = 8
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2025 Fall"
        ev.Frame(2) = 37
        ev.Frame(3) = 17
        ev.Frame(4) = 2
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2025 Spring"
        ev.Frame(2) = 37
        ev.Frame(3) = 3
        ev.Frame(4) = 9
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2024 Fall"
        ev.Frame(2) = 36
        ev.Frame(3) = 17
        ev.Frame(4) = 3
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2024 Spring"
        ev.Frame(2) = 36
        ev.Frame(3) = 3
        ev.Frame(4) = 16
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2023 Fall"
        ev.Frame(2) = 35
        ev.Frame(3) = 17
        ev.Frame(4) = 5
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2023 Spring"
        ev.Frame(2) = 35
        ev.Frame(3) = 3
        ev.Frame(4) = 18
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2022 Fall"
        ev.Frame(2) = 34
        ev.Frame(3) = 17
        ev.Frame(4) = 6
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2022 Spring"
        ev.Frame(2) = 34
        ev.Frame(3) = 3
        ev.Frame(4) = 19
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2021 Fall"
        ev.Frame(2) = 33
        ev.Frame(3) = 17
        ev.Frame(4) = 7
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2021 Spring"
        ev.Frame(2) = 33
        ev.Frame(3) = 3
        ev.Frame(4) = 20
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2020 Fall"
        ev.Frame(2) = 32
        ev.Frame(3) = 17
        ev.Frame(4) = 1
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2020 Spring"
        ev.Frame(2) = 32
        ev.Frame(3) = 3
        ev.Frame(4) = 8
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2019 Fall"
        ev.Frame(2) = 25
        ev.Frame(3) = 17
        ev.Frame(4) = 3
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2019 Spring"
        ev.Frame(2) = 25
        ev.Frame(3) = 3
        ev.Frame(4) = 16
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2018 Fall"
        ev.Frame(2) = 24
        ev.Frame(3) = 17
        ev.Frame(4) = 4
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2018 Spring"
        ev.Frame(2) = 24
        ev.Frame(3) = 3
        ev.Frame(4) = 17
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2017 Fall"
        ev.Frame(2) = 23
        ev.Frame(3) = 17
        ev.Frame(4) = 5
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2017 Spring"
        ev.Frame(2) = 23
        ev.Frame(3) = 3
        ev.Frame(4) = 18
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2016 Fall"
        ev.Frame(2) = 22
        ev.Frame(3) = 17
        ev.Frame(4) = 6
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2016 Spring"
        ev.Frame(2) = 22
        ev.Frame(3) = 3
        ev.Frame(4) = 19
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2015 Fall"
        ev.Frame(2) = 21
        ev.Frame(3) = 17
        ev.Frame(4) = 1
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2015 Spring"
        ev.Frame(2) = 21
        ev.Frame(3) = 3
        ev.Frame(4) = 8
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)


        ev.Description = "DST Event 2014 Fall"
        ev.Frame(2) = 20
        ev.Frame(3) = 17
        ev.Frame(4) = 2
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2014 Spring"
        ev.Frame(2) = 20
        ev.Frame(3) = 3
        ev.Frame(4) = 9
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2013 Fall"
        ev.Frame(2) = 19
        ev.Frame(3) = 17
        ev.Frame(4) = 3
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2013 Spring"
        ev.Frame(2) = 19
        ev.Frame(3) = 3
        ev.Frame(4) = 16
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2012 Fall"
        ev.Frame(2) = 18
        ev.Frame(3) = 17
        ev.Frame(4) = 4
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2012 Spring"
        ev.Frame(2) = 18
        ev.Frame(3) = 3
        ev.Frame(4) = 17
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2011 Fall"
        ev.Frame(2) = 17
        ev.Frame(3) = 17
        ev.Frame(4) = 6
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2011 Spring"
        ev.Frame(2) = 17
        ev.Frame(3) = 3
        ev.Frame(4) = 19
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2010 Fall"
        ev.Frame(2) = 16
        ev.Frame(3) = 17
        ev.Frame(4) = 7
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2010 Spring"
        ev.Frame(2) = 16
        ev.Frame(3) = 3
        ev.Frame(4) = 20
        ev.Frame(9) = DST_FORWARD
        timerEvents.Insert(0, ev)

        ev.Description = "DST Event 2009 Fall"
        ev.Frame(2) = 9
        ev.Frame(3) = 17
        ev.Frame(4) = 1
        ev.Frame(9) = DST_BACKWARD
        timerEvents.Insert(0, ev)


        ' After the rebuild the last row, Count - 1, is selected and loaded. That is the last
        ' event that was already in the list, or 2030 Fall if the list was empty.
        FillList()

        idx = timerEvents.Count - 1
        lstTimerEvent.SelectedItems.Clear()
        lstTimerEvent.Items(idx).Selected = True

        lstTimerEvent.EnsureVisible(idx)

        ' load event params on UI plz
        Dim ev2 As FrameData = timerEvents.GetFrame(idx)

        timerPage_UpdateGUIwithFrame(ev2.Frame)
        txtEventDescription.Text = ev2.Description
        lbEventNumber.Text = String.Format("{0:D4}", idx + 1)

        labelEventCount.Text = String.Format("{0} Events in List", lstTimerEvent.Items.Count)
    End Sub

    ''' <summary>
    ''' Removes every event whose type byte matches either DST constant, then rebuilds the list and
    ''' clears the binding, since the surviving events may now sit at different indices.
    ''' </summary>
    Private Sub DSTClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DSTClear.Click
        Dim i As Integer
        ' Walking from the end means deleting index i never shifts an index still to be visited:
        ' with DST entries at 0 and 1, deleting 1 first leaves 0 where it was.
        For i = timerEvents.Count - 1 To 0 Step -1
            Dim eventtype As Integer
            eventtype = timerEvents.GetFrame(i).Frame(9)
            If (eventtype = DST_BACKWARD Or eventtype = DST_FORWARD) Then
                timerEvents.DeleteFrame(i)
            End If
        Next

        FillList()
        labelEventCount.Text = String.Format("{0} Events in List", lstTimerEvent.Items.Count)

        currentSelectedEventId = -1
    End Sub

    ''' <summary>
    ''' Swaps the first selected event with the one below it and keeps it selected and loaded. Edits
    ''' are saved before the swap so they move with the event. With idx 4 the event moves to index 5
    ''' and shows 0006; the last row cannot move down.
    ''' </summary>
    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click

        Dim idx As Integer

        UpdateCurrentSelectedEvent()

        If (lstTimerEvent.SelectedIndices.Count = 0) Then Exit Sub

        idx = lstTimerEvent.SelectedIndices(0)

        If (idx < lstTimerEvent.Items.Count - 1) Then
            lstTimerEvent.SelectedItems.Clear()

            timerEvents.Swap(idx, idx + 1)
            FillList()

            Dim ev As FrameData = timerEvents.GetFrame(idx + 1)

            timerPage_UpdateGUIwithFrame(ev.Frame)
            txtEventDescription.Text = ev.Description
            lbEventNumber.Text = String.Format("{0:D4}", idx + 1 + 1)

            lstTimerEvent.Items(idx + 1).Selected = True
            lstTimerEvent.Items(idx + 1).EnsureVisible()

        End If
    End Sub


    ''' <summary>
    ''' Works like btnMoveDown_Click in the other direction: it swaps with the row above, so idx 4
    ''' moves to index 3 and shows 0004, and row 0 does not move.
    ''' </summary>
    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click

        Dim idx As Integer

        UpdateCurrentSelectedEvent()

        If (lstTimerEvent.SelectedIndices.Count = 0) Then Exit Sub

        idx = lstTimerEvent.SelectedIndices(0)

        If (idx > 0) Then
            lstTimerEvent.SelectedItems.Clear()

            timerEvents.Swap(idx, idx - 1)
            FillList()

            Dim ev As FrameData = timerEvents.GetFrame(idx - 1)

            timerPage_UpdateGUIwithFrame(ev.Frame)
            txtEventDescription.Text = ev.Description
            lbEventNumber.Text = String.Format("{0:D4}", idx - 1 + 1)

            lstTimerEvent.Items(idx - 1).Selected = True
            lstTimerEvent.Items(idx - 1).EnsureVisible()
        End If
    End Sub
    ''' <summary>
    ''' Moves the first selected event to the end by deleting it and appending it again, then
    ''' selects and loads the last row. The event is read before DeleteFrame so it can be re-added;
    ''' nothing happens if it is already last.
    ''' </summary>
    Private Sub MoveToBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveToBottom.Click

        Dim idx As Integer

        UpdateCurrentSelectedEvent()
        If (lstTimerEvent.SelectedIndices.Count = 0) Then Exit Sub

        idx = lstTimerEvent.SelectedIndices(0)

        If (idx < lstTimerEvent.Items.Count - 1) Then
            lstTimerEvent.SelectedItems.Clear()

            Dim ev As FrameData = timerEvents.GetFrame(idx)
            timerEvents.DeleteFrame(idx)
            timerEvents.AddFrame(ev)

            FillList()
            Dim ev2 As FrameData = timerEvents.GetFrame(lstTimerEvent.Items.Count - 1)

            timerPage_UpdateGUIwithFrame(ev2.Frame)
            txtEventDescription.Text = ev2.Description
            lbEventNumber.Text = String.Format("{0:D4}", lstTimerEvent.Items.Count)

            lstTimerEvent.Items(lstTimerEvent.Items.Count() - 1).Selected = True
            lstTimerEvent.Items(lstTimerEvent.Items.Count() - 1).EnsureVisible()
        End If
    End Sub
    ''' <summary>
    ''' Moves the first selected event to index 0 by deleting it and inserting it at the front, then
    ''' loads it and shows number 0001. Nothing happens for the first row.
    ''' </summary>
    Private Sub MoveToTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveToTop.Click
        Dim idx As Integer

        UpdateCurrentSelectedEvent()
        If (lstTimerEvent.SelectedIndices.Count = 0) Then Exit Sub

        idx = lstTimerEvent.SelectedIndices(0)

        If (idx > 0) Then
            lstTimerEvent.SelectedItems.Clear()

            Dim ev As FrameData = timerEvents.GetFrame(idx)
            timerEvents.DeleteFrame(idx)
            timerEvents.Insert(0, ev)

            FillList()
            Dim ev2 As FrameData = timerEvents.GetFrame(0)

            timerPage_UpdateGUIwithFrame(ev2.Frame)
            txtEventDescription.Text = ev2.Description
            lbEventNumber.Text = String.Format("{0:D4}", 1)

            lstTimerEvent.Items(0).Selected = True
            lstTimerEvent.Items(0).EnsureVisible()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the first selected event after a confirmation where only Yes proceeds; No and Cancel
    ''' both leave the list as it was. The binding is cleared before the delete so nothing writes
    ''' into a shifted slot, then set again from whichever row ends up selected.
    ''' </summary>
    Private Sub btnDeleteEvent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteEvent.Click
        If (lstTimerEvent.SelectedItems.Count <= 0) Then
            MsgBox("Please select the event to delete first!")
            Exit Sub
        End If

        If MsgBox("Are you sure you want to delete the event?", vbYesNoCancel, "Delete Events") <> MsgBoxResult.Yes Then Exit Sub
        currentSelectedEventId = -1

        Dim idx As Integer = lstTimerEvent.SelectedIndices(0)

        timerEvents.DeleteFrame(idx)

        FillList()

        ' The row after the deleted one now has its index and is selected; if the last row was
        ' deleted, the previous one is chosen instead, so deleting index 4 of 5 selects index 3.
        ' An emptied list selects nothing, and the binding stays -1.
        If (idx < lstTimerEvent.Items.Count) Then
            lstTimerEvent.Items(idx).Selected = True
        Else
            If (lstTimerEvent.Items.Count > 0) Then
                lstTimerEvent.Items(idx - 1).Selected = True
            End If
        End If

        If (lstTimerEvent.SelectedIndices.Count > 0) Then
            currentSelectedEventId = lstTimerEvent.SelectedIndices(0)
        Else
            currentSelectedEventId = -1
        End If

        RefreshTimerPageControls()

        labelEventCount.Text = String.Format("{0} Events in List", lstTimerEvent.Items.Count)
    End Sub

    ''' <summary>
    ''' Removes every event after a Yes confirmation. A list that is already empty skips the prompt
    ''' and only resets the binding and the count label.
    ''' </summary>
    Private Sub btnClearEvents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearEvents.Click

        If lstTimerEvent.Items.Count = 0 Then
            currentSelectedEventId = -1
            labelEventCount.Text = String.Format("{0} Events in List", lstTimerEvent.Items.Count)
            Exit Sub
        End If

        If MsgBox("Are you sure you want to delete all events?", vbYesNoCancel, "Delete Events") <> MsgBoxResult.Yes Then Exit Sub
        timerEvents.DeleteAllFrames()
        FillList()
        labelEventCount.Text = String.Format("{0} Events in List", lstTimerEvent.Items.Count)
        currentSelectedEventId = -1

    End Sub

End Class
End Namespace
