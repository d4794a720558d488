Imports System.IO

''' <summary>The configuration memory: read, show, edit, write, file and factory defaults.</summary>
Public Class MemoryTests
    Inherits ProgramTest

    ''' <summary>
    ''' Input and Timer find the numbered user controls by name; for example, Input(form, 3) finds
    ''' InputConfiguration3.
    ''' </summary>
    Private Shared Function Input(ByVal form As Reactor, ByVal n As Integer) As Control
        Return Find(form, "InputConfiguration" & n)
    End Function

    Private Shared Function Timer(ByVal form As Reactor, ByVal n As Integer) As Control
        Return Find(form, "TimerConfiguration" & n)
    End Function

    ''' <summary>
    ''' The bytes set before connecting show that connecting reads the memory into the pages. The
    ''' DefSecond word is little-endian: 244 + 1 × 256 = 500.
    ''' </summary>
    <Fact>
    Public Sub ReadFromTheChipShowsEachFieldOnItsPage()
        StartDevice(0)
        Device.Memory(15) = 100      ' input 3 limit
        Device.Memory(51) = 5        ' timer 2 hours
        Device.Memory(83) = 6        ' rotation 3 count
        Device.Memory(110) = 2       ' output 10 association
        Device.Memory(192) = 244 : Device.Memory(193) = 1    ' a second of 500
        Device.Memory(194) = 40      ' initial pivot
        Dim form As Reactor = Connect()

        Assert.Equal(100D, Num(Input(form, 3), "MIN").Value)
        Assert.Equal(5D, Num(Timer(form, 2), "Hours").Value)
        Assert.Equal(6, Combo(Find(form, "RotationConfiguration3"), "RotationCount").SelectedIndex)
        Assert.Equal(2, Combo(Find(form, "OutputConfiguration10"), "RelayAssociation").SelectedIndex)
        Assert.Equal(500D, Num(form, "DefSecond").Value)
        Assert.Equal(40D, Num(form, "IPivot").Value)
        Assert.Equal("Reactor Series", Find(form, "SetHardware").Text)

        ' A later read from the chip replaces the shown value and hides the progress bar when it
        ' is done.
        Device.Memory(51) = 9
        Click(form, "LoadEEPROMfromChip")
        Assert.Equal(9D, Num(Timer(form, 2), "Hours").Value)
        Assert.False(Find(form, "Progress").Visible)

        ' With the device stopped, the read fails with one message, the last shown value (9)
        ' stays, and the button is enabled again for another try.
        Device.Stop()
        Dim said As New List(Of String)
        Using AnswerMessages(said, "OK")
            Click(form, "LoadEEPROMfromChip")
        End Using
        Assert.Equal("The configuration could not be read from the controller, please try again.", said.Single())
        Assert.Equal(9D, Num(Timer(form, 2), "Hours").Value)
        Assert.True(Find(form, "LoadEEPROMfromChip").Enabled)
    End Sub

    ''' <summary>
    ''' Memory is cloned before connecting so the write can be checked byte for byte. In run mode
    ''' nothing changes; in configuration mode exactly the edited fields differ, so every unedited
    ''' byte is written back as it was read.
    ''' </summary>
    <Fact>
    Public Sub WriteToTheChipStoresWhatTheControlsShowOnlyInConfigurationMode()
        StartDevice(0)
        Dim before() As Byte = CType(Device.Memory.Clone(), Byte())
        Dim form As Reactor = Connect()
        Num(Timer(form, 1), "Hours").Value = 7
        Num(Input(form, 8), "MAX").Value = 200
        Num(form, "DefSecond").Value = 300

        Device.RunMode = True
        Click(form, "SaveEEPROMtoChip")
        Assert.Equal(before, Device.Memory)

        Device.RunMode = False
        Click(form, "SaveEEPROMtoChip")
        Dim expected() As Byte = CType(before.Clone(), Byte())
        ' Timer records lie three bytes apart (timer 1 hours at 48, timer 2 hours at 51), input
        ' 8's MAX sits at 7 × 6 + 4 = 46, and 300 splits into the low byte 300 And 255 = 44 and
        ' the high byte 1.
        expected(48) = 7
        expected(46) = 200
        expected(192) = 300 And 255
        expected(193) = 1
        Assert.Equal(expected, Device.Memory)

        ' When the device refuses writes, the save reports exactly one message.
        Device.RefusesWrites = True
        Dim said As New List(Of String)
        Using AnswerMessages(said, "OK")
            Click(form, "SaveEEPROMtoChip")
        End Using
        Assert.Equal("The controller did not take the whole configuration, please save it again.", said.Single())
    End Sub

    ''' <summary>
    ''' New defaults are written straight to the device. Every input's six-byte record gets &amp;H80
    ''' at offset 3 and &amp;HD2 at offset 4, the slots that hold input n's MIN (input 3 at 15) and
    ''' MAX (input 8 at 46). Byte 240, which lies in the last 16-byte block, keeps its 1.
    ''' </summary>
    <Fact>
    Public Sub FactoryDefaultsClearTheConfigurationAndWriteIt()
        StartDevice(0)
        Device.Memory(51) = 5
        Device.Memory(200) = 9
        Device.Memory(240) = 1
        Dim form As Reactor = Connect()
        Click(form, "SetNew")

        Assert.Equal(0, Device.Memory(51))
        Assert.Equal(0, Device.Memory(200))
        Assert.Equal(&HFF, Device.Memory(194))
        For n As Integer = 0 To 7
            Assert.Equal(&H80, Device.Memory(n * 6 + 3))
            Assert.Equal(&HD2, Device.Memory(n * 6 + 4))
        Next
        Assert.Equal(1, Device.Memory(240))
    End Sub

    ''' <summary>
    ''' Clicking Label1 reveals the protected group and enables TotalInputs. Store Protected then
    ''' writes block 15 (bytes 240 to 255, since 15 × 16 = 240) even in run mode, while timer 1's
    ''' edited hours at byte 48 stay unwritten.
    ''' </summary>
    <Fact>
    Public Sub StoreProtectedWritesBlock15EvenInRunMode()
        StartDevice(0)
        Dim form As Reactor = Connect()
        ClickControl(Find(form, "Label1"))
        Assert.True(Find(form, "GroupBox17").Visible)
        Assert.True(Find(form, "TotalInputs").Enabled)
        DirectCast(Find(form, "TotalInputs"), ComboBox).SelectedIndex = 1
        Num(Timer(form, 1), "Hours").Value = 7

        Device.RunMode = True
        Click(form, "StoreProtected")
        Assert.Equal(1, Device.Memory(240))
        Assert.Equal(0, Device.Memory(48))
    End Sub

    ''' <summary>
    ''' The file holds the memory image: timer 4's seconds value of 33 lands at byte 59, following
    ''' the three-byte timer spacing from byte 48. Loading the file puts the value back in the
    ''' control.
    ''' </summary>
    <Fact>
    Public Sub SaveToAFileAndLoadItBack()
        StartDevice(0)
        Dim form As Reactor = Connect()
        Dim file As String = Path.Combine(Path.GetTempPath(), "memory" & Guid.NewGuid().ToString("N") & ".eep")
        Try
            Num(Timer(form, 4), "Seconds").Value = 33
            Using AnswerFileDialog(file)
                Click(form, "SaveEEPROM")
            End Using
            Assert.Equal(33, IO.File.ReadAllBytes(file)(59))

            Num(Timer(form, 4), "Seconds").Value = 1
            Using AnswerFileDialog(file)
                Click(form, "LoadEEPROM")
            End Using
            Assert.Equal(33D, Num(Timer(form, 4), "Seconds").Value)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    ''' <summary>
    ''' Byte 240 set to 1 limits the Inputs page to 4 input controls, and byte 241 set to 2 limits
    ''' Outputs to 8. TotalInputs stays disabled until the protected group is opened.
    ''' </summary>
    <Fact>
    Public Sub TheCountsNarrowThePages()
        StartDevice(0)
        Device.Memory(240) = 1   ' 4 inputs
        Device.Memory(241) = 2   ' 8 relays
        Dim form As Reactor = Connect()
        ShowPage(form, "Inputs")
        Assert.True(Input(form, 4).Visible)
        Assert.False(Input(form, 5).Visible)
        ShowPage(form, "Outputs")
        Assert.True(Find(form, "OutputConfiguration8").Visible)
        Assert.False(Find(form, "OutputConfiguration9").Visible)
        Assert.False(Find(form, "TotalInputs").Enabled)
    End Sub

    <Fact>
    Public Sub RestoreDefaultSetsTheSecondTo363()
        StartDevice(0)
        Dim form As Reactor = Connect()
        ShowPage(form, "EventDetails")
        Num(form, "DefSecond").Value = 500
        Click(form, "Button11")
        Assert.Equal(363D, Num(form, "DefSecond").Value)
    End Sub

    ''' <summary>
    ''' Trigger 1 with event 35 on input 2 adds the ADVANCED page and shows only that input's
    ''' multi-event list. Input 2's event byte is 1 × 6 + 5 = 11.
    ''' </summary>
    <Fact>
    Public Sub Event35ShowsTheMultiEventListAndStoresItsChoices()
        StartDevice(0)
        Dim form As Reactor = Connect()
        Combo(Input(form, 2), "Triggers").SelectedIndex = 1
        Combo(Input(form, 2), "SelectEvent").SelectedIndex = 35
        Assert.Contains("ADVANCED", DirectCast(Find(form, "Config"), TabControl).TabPages.Cast(Of TabPage)().Select(Function(p) p.Name))
        ShowPage(form, "ADVANCED")
        Dim multi As Control = Find(form, "MultiEvent2")
        Assert.True(multi.Visible)
        Assert.False(Find(form, "MultiEvent1").Visible)

        ' Each checked item is one bit from byte 129 on: item k sits in byte 129 + k \ 8 at bit k
        ' Mod 8, so items 0, 9 and 33 give byte 129 = 1, byte 130 = 2 and byte 133 = 2.
        DirectCast(Find(multi, "EventList"), CheckedListBox).SetItemChecked(0, True)
        DirectCast(Find(multi, "EventList"), CheckedListBox).SetItemChecked(9, True)
        DirectCast(Find(multi, "EventList"), CheckedListBox).SetItemChecked(33, True)
        ShowPage(form, "DeviceInfo")
        Click(form, "SaveEEPROMtoChip")
        Assert.Equal(35, Device.Memory(11))
        Assert.Equal(New Byte() {1, 2, 0, 0, 2}, Device.Memory.Skip(129).Take(5).ToArray())
    End Sub
End Class
