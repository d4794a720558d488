Imports System.IO

''' <summary>The relay timer (TARALIST) page, the midnight backup buffer and time compensation.</summary>
Public Class TimerTests
    Inherits ProgramTest

    ''' <summary>
    ''' Path of the per-user event file, kept so Dispose can delete it after the test.
    ''' </summary>
    Private mEventFile As String

    ''' <summary>Connects to a TARALIST stand-in, with the per-user event file as given (Nothing: none).</summary>
    Private Function ConnectTimer(Optional ByVal events As FrameDataCollection = Nothing) As Reactor
        ' The file name comes from the form's non-public GetConfigFilename, called by reflection
        ' on the not-yet-connected form. The file is deleted first so no earlier test's events
        ' leak in, and it is written before Connect because connecting loads it.
        StartDevice(1)
        Dim form As New Reactor()
        mEventFile = CStr(GetType(Reactor).GetMethod("GetConfigFilename", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, Nothing))
        File.Delete(mEventFile)
        If events IsNot Nothing Then events.Save(mEventFile)
        Return Connect(form)
    End Function

    ''' <summary>
    ''' Reads the form's timerEvents field. Names joins the descriptions in list order for
    ''' comparison.
    ''' </summary>
    Private Shared Function Events(ByVal form As Reactor) As FrameDataCollection
        Return DirectCast(Field(form, "timerEvents"), FrameDataCollection)
    End Function

    Private Shared Function Names(ByVal form As Reactor) As String
        Return String.Join(",", Enumerable.Range(0, Events(form).Count).Select(Function(i) Events(form).GetFrame(i).Description))
    End Function

    ''' <summary>
    ''' Clearing the selection first leaves exactly one row selected, and DoEvents processes pending
    ''' window messages before the test goes on.
    ''' </summary>
    Private Shared Sub SelectRow(ByVal form As Reactor, ByVal row As Integer)
        Dim list As ListView = DirectCast(Find(form, "lstTimerEvent"), ListView)
        list.SelectedItems.Clear()
        list.Items(row).Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Frame bytes 2 and 3 hold the year and month in BCD, so 12 and 5 become &amp;H12 and
    ''' &amp;H05. These bytes decide the order btnSortEvent produces later.
    ''' </summary>
    Private Shared Function NewEvent(ByVal description As String, ByVal year As Integer, ByVal month As Integer) As FrameData
        Dim ev As New FrameData()
        ev.Init()
        ev.Description = description
        ev.Frame(2) = ALDAVOLib.Math.ConvertToBCD(year)
        ev.Frame(3) = ALDAVOLib.Math.ConvertToBCD(month)
        Return ev
    End Function

    Private Sub AddEvents(ByVal form As Reactor, ByVal count As Integer)
        For i As Integer = 1 To count
            Click(form, "btnAddEvent")
        Next
    End Sub

    ''' <summary>
    ''' Nothing here means ConnectTimer never ran, so there is no file to remove.
    ''' </summary>
    Public Overrides Sub Dispose()
        MyBase.Dispose()
        If mEventFile IsNot Nothing Then File.Delete(mEventFile)
    End Sub

    ''' <summary>
    ''' New events are named by their position. Copying appends a duplicate of the selected row,
    ''' delete removes the selected row, and Clear empties the list after the Yes answer; the label
    ''' counts what is left.
    ''' </summary>
    <Fact>
    Public Sub EventsAreAddedCopiedDeletedAndCleared()
        Dim form As Reactor = ConnectTimer()
        AddEvents(form, 2)
        Assert.Equal("Event 1,Event 2", Names(form))
        SelectRow(form, 0)
        Click(form, "btnCopyEvent")
        Assert.Equal("Event 1,Event 2,Event 1", Names(form))
        Using AnswerMessages(New List(Of String), "Yes")
            SelectRow(form, 1)
            Click(form, "btnDeleteEvent")
            Assert.Equal("Event 1,Event 1", Names(form))
            Click(form, "btnClearEvents")
        End Using
        Assert.Equal(0, Events(form).Count)
        Assert.Equal("0 Events in List", Find(form, "labelEventCount").Text)
    End Sub

    ''' <summary>
    ''' Fields edited for the selected row are written into its frame when another row is selected.
    ''' </summary>
    <Fact>
    Public Sub TheSelectedEventKeepsItsEditedFields()
        Dim form As Reactor = ConnectTimer()
        AddEvents(form, 2)
        SelectRow(form, 0)
        Find(form, "txtEventDescription").Text = "Lights"
        For Each name As String In {"chkYear", "chkMonth", "chkDay"}
            DirectCast(Find(form, name), CheckBox).Checked = True
        Next
        Combo(form, "cmbYear").SelectedIndex = 1
        Combo(form, "cmbMonth").SelectedIndex = 1
        ' Month index 1 in year index 1 gives 28 day entries.
        Assert.Equal(28, Combo(form, "cmbDay").Items.Count)
        Combo(form, "cmbDay").SelectedIndex = 13
        Combo(form, "cmbHour").SelectedIndex = 18
        Combo(form, "cmbMinute").SelectedIndex = 30
        Combo(form, "cmbEvent").SelectedIndex = 1
        Combo(form, "cmbBank").SelectedIndex = 3
        Combo(form, "cmbRelay").SelectedIndex = 5
        Combo(form, "cmbMatching").SelectedIndex = 1
        Assert.StartsWith("Controller will catch up", Find(form, "lbMatching").Text)
        SelectRow(form, 1)

        Dim ev As FrameData = Events(form).GetFrame(0)
        Assert.Equal("Lights", ev.Description)
        ' Hour 18 and minute 30 are stored as BCD &H18 and &H30, day index 13 as &H14 (day 14),
        ' month index 1 as &H02 and year index 1 as &H10. Bytes 9 to 12 take the event, bank,
        ' relay and matching indexes as plain numbers.
        Assert.Equal(New Byte() {&HEF, &H20, &H10, &H2, &H14, &H1, &H18, &H30, &H0, 1, 3, 5, 1}, ev.Frame.Take(13).ToArray())
        ' Selecting the row again loads its fields back from the frame.
        SelectRow(form, 0)
        Assert.Equal("Lights", Find(form, "txtEventDescription").Text)
        Assert.Equal(18, Combo(form, "cmbHour").SelectedIndex)
    End Sub

    <Fact>
    Public Sub EventsMoveUpDownToTheEndsByDragAndBySort()
        Dim events As New FrameDataCollection()
        events.AddFrame(NewEvent("A", 12, 5))
        events.AddFrame(NewEvent("B", 10, 1))
        events.AddFrame(NewEvent("C", 11, 3))
        events.AddFrame(NewEvent("D", 10, 2))
        Dim form As Reactor = ConnectTimer(events)
        Assert.Equal("A,B,C,D", Names(form))
        ' The four move buttons are hidden on the form; their handlers still move the selection.
        SelectRow(form, 0)
        ClickControl(Find(form, "btnMoveDown"))
        Assert.Equal("B,A,C,D", Names(form))
        ClickControl(Find(form, "MoveToBottom"))
        Assert.Equal("B,C,D,A", Names(form))
        ClickControl(Find(form, "btnMoveUp"))
        Assert.Equal("B,C,A,D", Names(form))
        ClickControl(Find(form, "MoveToTop"))
        Assert.Equal("A,B,C,D", Names(form))

        Dim list As ListView = DirectCast(Find(form, "lstTimerEvent"), ListView)
        ' The drop point is two pixels inside row 2 and converted to screen coordinates, because
        ' DragEventArgs carries screen coordinates. The handler is non-public, so it is invoked
        ' through reflection.
        Dim target As Point = list.PointToScreen(list.Items(2).Bounds.Location + New Size(2, 2))
        GetType(Reactor).GetMethod("lstTimerEvent_DragDrop", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {list, New DragEventArgs(Nothing, 0, target.X, target.Y, DragDropEffects.Move, DragDropEffects.Move)})
        Assert.Equal("B,A,C,D", Names(form))

        ' Sorting by year and then month gives B (10/1), D (10/2), C (11/3) and A (12/5).
        Click(form, "btnSortEvent")
        Assert.Equal("B,D,C,A", Names(form))
    End Sub

    ''' <summary>
    ''' One existing event plus 43 added DST events makes 44. DSTClear removes only the DST events.
    ''' </summary>
    <Fact>
    Public Sub DaylightSavingEventsAreAddedAndCleared()
        Dim form As Reactor = ConnectTimer()
        AddEvents(form, 1)
        Click(form, "AddDST")
        Assert.Equal(44, Events(form).Count)
        Assert.Equal("DST Event 2030 Fall", Events(form).GetFrame(42).Description)
        Click(form, "DSTClear")
        Assert.Equal("Event 1", Names(form))
    End Sub

    ''' <summary>
    ''' The queued answers are used in the order the save asks for them; with OK, Yes and No the
    ''' events go to the chosen file. After Clear, loading that file restores both events.
    ''' </summary>
    <Fact>
    Public Sub EventsAreSavedToAFileAndLoadedBack()
        Dim form As Reactor = ConnectTimer()
        AddEvents(form, 2)
        Dim file As String = Path.Combine(Path.GetTempPath(), "events" & Guid.NewGuid().ToString("N") & ".rte")
        Try
            Dim said As New List(Of String)
            Using answers As IDisposable = AnswerMessages(said, "OK", "Yes", "No"), dialog As IDisposable = AnswerFileDialog(file)
                Click(form, "btnTimerSave")
            End Using
            Assert.True(IO.File.Exists(file))
            Using AnswerMessages(New List(Of String), "Yes")
                Click(form, "btnClearEvents")
            End Using
            Using AnswerFileDialog(file)
                Click(form, "btnTimerLoad")
            End Using
            Assert.Equal("Event 1,Event 2", Names(form))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    ''' <summary>
    ''' Events in the per-user file appear on connect. Closing with changes asks once, and Cancel
    ''' keeps the form shown and the controller link open.
    ''' </summary>
    <Fact>
    Public Sub ThePerUserFileLoadsOnConnectAndClosingOffersToSaveIt()
        Dim events As New FrameDataCollection()
        events.AddFrame(NewEvent("Saved", 12, 5))
        Dim form As Reactor = ConnectTimer(events)
        Assert.Equal("Saved", Names(form))
        Click(form, "btnAddEvent")

        Dim said As New List(Of String)
        Using AnswerMessages(said, "Cancel")
            form.Close()
        End Using
        Assert.Equal("Save time event data ?", said.Single())
        Assert.True(form.Visible)
        Assert.True(DirectCast(Field(form, "_ALDAVO1"), ALDAVO.ALDAVOComponent).IsOpen)

        ' With Yes, OK, Yes and No, closing saves the list to the per-user file, which reads back
        ' as Event 2 followed by Saved.
        Using AnswerMessages(said, "Yes", "OK", "Yes", "No")
            form.Close()
        End Using
        Dim saved As New FrameDataCollection()
        Assert.True(saved.Load(mEventFile))
        Assert.Equal("Event 2,Saved", String.Join(",", saved.frames.Cast(Of FrameData)().Select(Function(f) f.Description)))
    End Sub

    ''' <summary>
    ''' With OK, No and Yes, the save goes to the board. Block 0 starts with the count 2, and frame
    ''' i goes to block i + 1 (frame 1 in block 2); the board is left running and rebooted once.
    ''' </summary>
    <Fact>
    Public Sub EventsAreSavedToTheBoard()
        Dim form As Reactor = ConnectTimer()
        AddEvents(form, 2)
        Dim said As New List(Of String)
        Using AnswerMessages(said, "OK", "No", "Yes")
            Click(form, "btnTimerSave")
        End Using
        Assert.Equal(New Byte() {2, 0}, Device.TimerEvents(0).Take(2).ToArray())
        Assert.Equal(Events(form).GetFrame(1).Frame, Device.TimerEvents(2))
        Assert.False(Device.Halted)
        Assert.Equal(1, Device.Reboots)

        ' With the device stopped, the same answers end in a connection failure, which is the last
        ' message shown.
        Device.Stop()
        Using AnswerMessages(said, "OK", "No", "Yes", "OK")
            Click(form, "btnTimerSave")
        End Using
        Assert.Equal("Fail to connect to Device!", said.Last())
    End Sub

    ''' <summary>
    ''' The clock offset puts the board at 10:20:30 on 4 July 2031. The page updates by itself, so
    ''' the wait sees the year, month and hour appear.
    ''' </summary>
    <Fact>
    Public Sub TheBoardClockIsShownSetAndSynchronised()
        Dim form As Reactor = ConnectTimer()
        Device.ClockOffset = New DateTime(2031, 7, 4, 10, 20, 30) - DateTime.Now
        Assert.True(WaitFor(Function() Find(form, "lbSetTimeYear").Text = "2031", 5))
        Assert.Equal("Jul", Find(form, "lbSetTimeMonth").Text)
        Assert.Equal("10", Find(form, "lbSetTimeHour").Text)

        Find(form, "txtYear").Text = "2030"
        Combo(form, "cmbSetTimeMonth").SelectedIndex = 1
        Find(form, "txtDay").Text = "14"
        Find(form, "txtHour").Text = "8"
        Find(form, "txtMinute").Text = "5"
        Find(form, "txtSecond").Text = "0"
        Click(form, "btnSetTime")
        ' The comparison is to the minute, leaving room for the seconds that pass between the
        ' click and the check.
        Dim board As DateTime = DateTime.Now + Device.ClockOffset
        Assert.Equal(New DateTime(2030, 2, 14, 8, 5, 0).ToString("yyyyMMddHHmm"), board.ToString("yyyyMMddHHmm"))

        ' Run mode refuses Sync With PC with a message. In configuration mode the board ends up
        ' within three seconds of the PC clock.
        Dim said As New List(Of String)
        Device.RunMode = True
        Using AnswerMessages(said, "OK")
            Click(form, "btnSyncWithPC")
        End Using
        Assert.StartsWith("Can't set time in RUN mode", said.Single())
        Device.RunMode = False
        Click(form, "btnSyncWithPC")
        Assert.InRange(Device.ClockOffset.TotalSeconds, -3, 3)
    End Sub

    ''' <summary>
    ''' Bytes 0 and 1 hold banks 1 and 2 of the midnight buffer, one bit per relay: 5 sets relays 1
    ''' and 3, and &amp;H80 sets relay 8. In the dialog, Clear All followed by R2 gives 2, Apply To
    ''' All Banks copies that to all 32 bytes, Check All sets bytes 64 to 95 to &amp;HFF, and OK
    ''' writes them and reboots once.
    ''' </summary>
    <Fact>
    Public Sub TheMidnightBackupBufferIsEditedAndWritten()
        Dim form As Reactor = ConnectTimer()
        Device.Memory(0) = &H5
        Device.Memory(1) = &H80
        Opened.Add(Answer(Of frmMidnightBuffer)(Sub(dialog)
                                                    Assert.True(DirectCast(Find(dialog, "CheckBoxR3"), CheckBox).Checked)
                                                    Drag(Find(dialog, "scrollSetBank"), 2)
                                                    Assert.True(DirectCast(Find(dialog, "CheckBoxR8"), CheckBox).Checked)
                                                    Click(dialog, "btnClearAllMidnightStatus")
                                                    DirectCast(Find(dialog, "CheckBoxR2"), CheckBox).Checked = True
                                                    Click(dialog, "btnCheckAllProXRCommandStatus")
                                                    Click(dialog, "btnApplyToAllBanks")
                                                    Click(dialog, "btnOK")
                                                End Sub))
        Click(form, "btnMidnightBackupBuffer")
        Assert.True(Device.Memory.Take(32).All(Function(b) b = 2))
        Assert.True(Device.Memory.Skip(64).Take(32).All(Function(b) b = &HFF))
        Assert.Equal(1, Device.Reboots)
    End Sub

    ''' <summary>
    ''' Adding Monday sets bit 1, turning &amp;H41 into &amp;H43. Byte 97 carries the sign in its
    ''' top bit: 133 = 128 + 5 shows +5, and the dragged value of -3 is stored as 3.
    ''' </summary>
    <Fact>
    Public Sub TimeCompensationShowsAndWritesTheDriftAndDays()
        Dim form As Reactor = ConnectTimer()
        Device.Memory(96) = &H41     ' Sunday and Saturday
        Device.Memory(97) = 133      ' +5 seconds
        Opened.Add(Answer(Of frmCompensation)(Sub(dialog)
                                                  Assert.Equal(" +5 Sec", Find(dialog, "lbTimeCompensation").Text)
                                                  Assert.True(DirectCast(Find(dialog, "CheckBoxSat"), CheckBox).Checked)
                                                  Assert.False(DirectCast(Find(dialog, "CheckBoxMon"), CheckBox).Checked)
                                                  Drag(Find(dialog, "HScrollBarTimeCompensation"), 12)
                                                  Assert.Equal(" -3 Sec", Find(dialog, "lbTimeCompensation").Text)
                                                  DirectCast(Find(dialog, "CheckBoxMon"), CheckBox).Checked = True
                                                  Click(dialog, "btnOK")
                                              End Sub))
        Click(form, "btnTimeCompensation")
        Assert.Equal(&H43, Device.Memory(96))
        Assert.Equal(3, Device.Memory(97))
    End Sub
End Class
