''' <summary>Live device commands: override, meters, monitor, ProXR Lite, VIO65 and the LCD screen.</summary>
Public Class LiveTests
    Inherits ProgramTest

    ''' <summary>
    ''' Starts the device with the given hardware type before connecting, then switches the main
    ''' form to the named tab page so that page's controls, and any monitoring tied to the page, are
    ''' live before the test acts.
    ''' </summary>
    Private Function ConnectOnPage(ByVal hardwareType As Integer, ByVal page As String) As Reactor
        StartDevice(hardwareType)
        Dim form As Reactor = Connect()
        ShowPage(form, page)
        Return form
    End Function

    ''' <summary>
    ''' Relay bits count from bit 0 for relay 1: after RON3, RON5 and ROFF5 the relay byte is
    ''' &amp;H4 (relay 3 only), while the computer-control byte is &amp;H14 because relay 5 stays
    ''' under computer control when turned off. AUTO3 then clears bit 2, leaving &amp;H10, and
    ''' returning all relays clears the byte to 0.
    ''' </summary>
    <Fact>
    Public Sub OverrideTurnsRelaysOnAndOffAndHandsThemBack()
        Dim form As Reactor = ConnectOnPage(0, "Override")
        Click(form, "RON3")
        Click(form, "RON5")
        Click(form, "ROFF5")
        Assert.True(WaitFor(Function() Device.Relays(1) = &H4 AndAlso Device.Computer(1) = &H14))
        Click(form, "AUTO3")
        Assert.True(WaitFor(Function() Device.Computer(1) = &H10))
        Click(form, "btnReturnAllRelays")
        Assert.True(WaitFor(Function() Device.Computer(1) = 0))
    End Sub

    ''' <summary>
    ''' Setting the numeric box to 5 writes bank 1 as binary 00000101, so the eight labels Label7 to
    ''' Label14 read ON, OFF, ON and five OFFs for relays 1 to 8.
    ''' </summary>
    <Fact>
    Public Sub OverrideSetsAllRelaysAndShowsTheirStatus()
        Dim form As Reactor = ConnectOnPage(0, "Override")
        Num(form, "NumericUpDown1").Value = 5
        Assert.True(WaitFor(Function() Device.Relays(1) = 5))
        Click(form, "btnGetStatusOfAllRelays")
        Assert.Equal({"ON", "OFF", "ON", "OFF", "OFF", "OFF", "OFF", "OFF"}, Enumerable.Range(7, 8).Select(Function(n) Find(form, "Label" & n).Text).ToArray())

        ' Button13 refreshes only relay 2. With the bank now 2, Label8 turns ON, while Label9
        ' keeps the ON from the earlier full read even though relay 3 is now off.
        Device.Relays(1) = 2
        Click(form, "Button13")
        Assert.Equal("ON", Find(form, "Label8").Text)
        Assert.Equal("ON", Find(form, "Label9").Text)
    End Sub

    ''' <summary>
    ''' The combo's selected index is sent as the event number, so index 4 shows up as the device's
    ''' last event 4. Button12 asks for exactly one reboot.
    ''' </summary>
    <Fact>
    Public Sub OverrideTriggersTheChosenEventAndReboots()
        Dim form As Reactor = ConnectOnPage(0, "Override")
        Combo(form, "ComboBox1").SelectedIndex = 4
        Click(form, "Button30")
        Assert.True(WaitFor(Function() Device.LastEvent = 4))
        Click(form, "Button12")
        Assert.True(WaitFor(Function() Device.Reboots = 1))
    End Sub

    ''' <summary>
    ''' Each meter's own Button reads one channel into that same meter's Label, so the value shown
    ''' is whatever the device reports for that channel.
    ''' </summary>
    <Fact>
    Public Sub MetersReadTheAnalogInputsAndThePivots()
        Dim form As Reactor = ConnectOnPage(0, "Override")
        Click(Find(form, "Meter3"), "Button")
        Assert.Equal("80", Find(Find(form, "Meter3"), "Label").Text)
        Click(Find(form, "Meter12"), "Button")
        Assert.Equal("35", Find(Find(form, "Meter12"), "Label").Text)
    End Sub

    ''' <summary>
    ''' Opening the Inputs page starts a monitor that fills the pivot controls and the temperature
    ''' label. The five-second wait allows time for its first round.
    ''' </summary>
    <Fact>
    Public Sub TheInputsPageMonitorsWhileItIsShown()
        Dim form As Reactor = ConnectOnPage(0, "Inputs")
        Dim pivot8 As AnalogPivot = DirectCast(Find(form, "AnalogPivot8"), AnalogPivot)
        Assert.True(WaitFor(Function() pivot8.AnalogValue = 230 AndAlso pivot8.PivotValue = 75, 5))
        Assert.Equal(20, DirectCast(Find(form, "AnalogPivot1"), AnalogPivot).AnalogValue)
        Assert.Contains("87.9 Celsius", Find(form, "PivotTempLabel").Text)

        ' Back on the page while the monitor pauses: it goes on alone, so the next 17 reads (more
        ' than its round of 16) cannot all come before its one-second pause is over.
        Assert.True(InputsMonitorStopped(300))
        ' Switching away and straight back re-enters the page while the monitor is still in its
        ' pause, which is the case the reads below are timed against.
        Dim pages As TabControl = DirectCast(Find(form, "Config"), TabControl)
        pages.SelectedTab = pages.TabPages("Outputs")
        pages.SelectedTab = pages.TabPages("Inputs")
        ' Counting from the current read total isolates the reads made after the return to the
        ' page.
        Dim start As Integer = Device.AnalogReads
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Assert.True(WaitFor(Function() Device.AnalogReads > start + 16, 10))
        Assert.InRange(watch.ElapsedMilliseconds, 1000, 10000)

        ' Leaving the page must stop the monitor. The device's channel 7 changes to 10, yet
        ' AnalogPivot8, which showed channel 7's 230, keeps 230.
        ShowPage(form, "Outputs")
        Device.Analog(7) = 10
        Assert.True(InputsMonitorStopped())
        Assert.Equal(230, pivot8.AnalogValue)
    End Sub

    ''' <summary>
    ''' Hardware type 1 opens the ProXR page. The bank scroll bar picks which relay bank the buttons
    ''' address, and the group caption follows it.
    ''' </summary>
    <Fact>
    Public Sub ProXRLiteControlsTheRelaysOfTheChosenBank()
        Dim form As Reactor = ConnectOnPage(1, "ProXRCommandSet")
        Drag(Find(form, "scrollSetBank"), 2)
        Assert.Equal("Send Commands to Relay Bank 2", Find(form, "GroupBox12").Text)

        ' Relay 2 is bit 1, so turning it on in bank 2 makes that bank's byte 2, and the button
        ' then offers the opposite action.
        Click(form, "btnProXRLiteTurnRelay2")
        Assert.Equal(2, Device.Relays(2))
        Assert.Equal("On", Find(form, "lbProXRLiteStatusR2").Text)
        Assert.Equal("Turn Relay 2 Off", Find(form, "btnProXRLiteTurnRelay2").Text)
        Click(form, "btnProXRLiteTurnOnAllRelays")
        Assert.Equal(&HFF, Device.Relays(2))
        Assert.Equal("On", Find(form, "lbProXRLiteStatusR8").Text)
        Click(form, "btnProXRLiteTurnOffAllRelays")
        ' The device byte is changed without the form's knowledge, so only the read button brings
        ' the label for relay 8 (bit 7, &H80) up to date.
        Device.Relays(2) = &H80
        Click(form, "btnProXRLiteReadRelay8")
        Assert.Equal("On", Find(form, "lbProXRLiteStatusR8").Text)

        ' Computer control of relay 3 sets bit 2 of bank 2's control byte, giving 4.
        Click(form, "btnProXRLiteComputerControlR3")
        Assert.Equal(4, Device.Computer(2))
        Assert.Equal("COMPUTER", Find(form, "lbProXRLiteControlR3").Text)
        Click(form, "btnProXRLiteComputerControlAll")
        Assert.Equal("COMPUTER", Find(form, "lbProXRLiteControlR8").Text)
        Click(form, "btnProXRLiteDeviceControlR8")
        Assert.Equal("DEVICE", Find(form, "lbProXRLiteControlR8").Text)
        ' Clearing the control byte on the device and then querying all shows that Query All takes
        ' its labels from the device, not from the last button pressed.
        Device.Computer(2) = 0
        Click(form, "btnProXRLiteQueryAll")
        Assert.Equal("DEVICE", Find(form, "lbProXRLiteControlR3").Text)
        ' Device control for all relays clears bank 2's byte and leaves bank 1 at 0.
        Click(form, "btnProXRLiteDeviceControlAll")
        Assert.Equal(0, Device.Computer(2))
        Assert.Equal(0, Device.Computer(1))
    End Sub

    ''' <summary>
    ''' Hardware type 5 opens the VIO65 page. In the default mode, input 3 reads as the raw value
    ''' 80.
    ''' </summary>
    <Fact>
    Public Sub Vio65ReadsInputsAsValuesOrVolts()
        Dim form As Reactor = ConnectOnPage(5, "VIO65")
        Click(Find(form, "meterVIO65Input3"), "Button")
        Assert.Equal("80", Find(Find(form, "meterVIO65Input3"), "Label").Text)

        ' With 10-bit reads shown as volts, Read All fills every meter, with input 3 and input 6
        ' beginning 3.12 and 6.64.
        DirectCast(Find(form, "RadioButton10Bits"), RadioButton).Checked = True
        DirectCast(Find(form, "RadioButtonADVoltage"), RadioButton).Checked = True
        Click(form, "btnReadAll")
        Assert.StartsWith("3.12", Find(Find(form, "meterVIO65Input3"), "Label").Text)
        Assert.StartsWith("6.64", Find(Find(form, "meterVIO65Input6"), "Label").Text)

        ' With the loop box checked, Read All keeps reading and its caption becomes Stop Reading.
        ' A channel changed on the device is picked up by a later pass, and unchecking the box
        ' ends the loop and restores the caption.
        DirectCast(Find(form, "ReadAllLoop"), CheckBox).Checked = True
        Click(form, "btnReadAll")
        Assert.Equal("Stop Reading", Find(form, "btnReadAll").Text)
        Device.Analog(0) = 0
        Assert.True(WaitFor(Function() Find(Find(form, "meterVIO65Input1"), "Label").Text = "0", 5))
        DirectCast(Find(form, "ReadAllLoop"), CheckBox).Checked = False
        Assert.Equal("Read All", Find(form, "btnReadAll").Text)

        ' An 8-bit read that gets no reply keeps the last value.
        DirectCast(Find(form, "RadioButton8Bits"), RadioButton).Checked = True
        DirectCast(Find(form, "RadioButtonADValue"), RadioButton).Checked = True
        Click(Find(form, "meterVIO65Input3"), "Button")
        Assert.Equal("80", Find(Find(form, "meterVIO65Input3"), "Label").Text)
        Device.Silent = True
        Click(Find(form, "meterVIO65Input3"), "Button")
        Assert.Equal("80", Find(Find(form, "meterVIO65Input3"), "Label").Text)
    End Sub

    ''' <summary>
    ''' Each slider is a _10VOUT with an inner VOUT scroll bar. Dragging it sends its value at once,
    ''' to output 2, 6 or 7 on the device.
    ''' </summary>
    <Fact>
    Public Sub Vio65SlidersStoreAndReadBackTheSettings()
        Dim form As Reactor = ConnectOnPage(5, "VIO65")
        Drag(Find(Find(form, "_10VOUT2"), "VOUT"), 120)
        Drag(Find(Find(form, "ScrollSetOffTime"), "VOUT"), 30)
        Drag(Find(Find(form, "ScrollDwellTime"), "VOUT"), 40)
        Assert.True(WaitFor(Function() Device.Outputs(2) = 120 AndAlso Device.Outputs(6) = 30 AndAlso Device.Outputs(7) = 40))

        ' In run mode the store is refused with one message and nothing reaches the stored copy.
        ' In configuration mode the same button stores output 2's 120.
        Dim said As New List(Of String)
        Device.RunMode = True
        Using AnswerMessages(said, "OK")
            Click(form, "btnVIO65StoreSettingAll")
        End Using
        Assert.Contains("Running mode", said.Single())
        Assert.Equal(0, Device.Stored(2))
        Device.RunMode = False
        Click(form, "btnVIO65StoreSettingAll")
        Assert.Equal(120, Device.Stored(2))

        ' Read Current Settings takes the live outputs, so output 2 shows the 7 set on the device.
        ' Read Setting From Memory takes the stored copy and brings back 120 and 30.
        Device.Outputs(2) = 7
        Click(form, "btnVio65ReadCurrentSettings")
        Assert.Equal(7, DirectCast(Find(form, "_10VOUT2"), _10VOUT).Value)
        Assert.Equal(40, DirectCast(Find(form, "ScrollDwellTime"), _10VOUT).Value)
        Click(form, "btnVio65ReadSettingFromMemory")
        Assert.Equal(120, DirectCast(Find(form, "_10VOUT2"), _10VOUT).Value)
        Assert.Equal(30, DirectCast(Find(form, "ScrollSetOffTime"), _10VOUT).Value)
    End Sub

    ''' <summary>
    ''' Setting identity byte 0 to 8 makes the device identify as LCD. The handler registered in
    ''' Opened drives the LCD dialog when the button opens it and then closes it; the asserts that
    ''' follow check what reached the device.
    ''' </summary>
    <Fact>
    Public Sub LcdScreenSendsLinesAndSettings()
        StartDevice(0)
        Device.Identity(0) = 8
        Dim form As Reactor = Connect()
        Assert.Equal("LCD", Find(form, "ID1").Text)
        ' LcdLines is zero-based, so TextBoxLine2's text lands in LcdLines(1), and ApplyTo2
        ' likewise yields display 1.
        Opened.Add(Answer(Of frmLCDScreen)(Sub(lcd)
                                               Click(lcd, "btnInitializeLcdDisplay")
                                               Find(lcd, "TextBoxLine2").Text = "Hello"
                                               Click(lcd, "btnSendLine2")
                                               Drag(Find(lcd, "HScrollBar2"), 128)
                                               Drag(Find(lcd, "HScrollBar3"), 40)
                                               DirectCast(Find(lcd, "ApplyTo2"), RadioButton).Checked = True
                                               Click(lcd, "btnUnblankDisplay")
                                               lcd.Close()
                                           End Sub))
        Click(form, "btnLCDScreen")
        Assert.True(WaitFor(Function() Device.LcdHardwareCommand = 12))
        Assert.True(Device.LcdInitialized)
        Assert.Equal("Hello", Device.LcdLines(1))
        Assert.Equal(128, Device.LcdBrightness)
        Assert.Equal(40, Device.LcdContrast)
        Assert.Equal(1, Device.LcdDisplay)
    End Sub
End Class
