Imports System.IO

''' <summary>The Select Connection dialog: ports, device discovery, OK in each mode, and its Utilities.</summary>
Public Class ConnectionTests
    Inherits ProgramTest

    ''' <summary>Opens the dialog on its own, as InitConfig does before showing it.</summary>
    Private Function OpenDialog() As frmSelectConnection
        ' Registering the dialog in Opened means the fixture's Dispose closes it even when an
        ' assertion throws part-way through a test. Show is not modal, so the test keeps control.
        ' The single DoEvents lets the load and first layout messages run before callers read the
        ' controls.
        Dim dialog As New frmSelectConnection()
        Opened.Add(dialog)
        dialog.Show()
        Application.DoEvents()
        Return dialog
    End Function

    ''' <summary>
    ''' Find searches the whole control tree and takes the first match. A missing name throws on the
    ''' index, and a control of another type throws on the cast.
    ''' </summary>
    Private Shared Function Rows(ByVal dialog As Form) As ListView
        Return DirectCast(Find(dialog, "listViewDevices"), ListView)
    End Function

    ''' <summary>Starts a module stand-in and opens the dialog on Com Port, bridged to it through a pseudo-terminal.</summary>
    Private Function OpenDialogOnSerialModule(ByVal radio As ModuleServer) As frmSelectConnection
        ' Starting on 0 and then reading radio.Port lets the bridge follow whatever port the
        ' server ends up on, instead of a fixed number.
        radio.Start(0)
        ' Dispose closes every form in Opened first and only then disposes the list in order. So
        ' this Stop runs after the dialog has closed.
        Opened.Add(New Disposer(AddressOf radio.Stop))
        Dim dialog As frmSelectConnection = OpenDialog()
        dialog.UsingSerialPort = True
        ' Bridge returns a pseudo-terminal path linked to the server's TCP port, so the dialog's
        ' serial code reaches the module as if it were a COM port. Bridge waits up to 10 seconds
        ' for the link but returns the path even if it never appeared.
        Combo(dialog, "cmbPortName").Text = Bridge(radio.Port)
        Combo(dialog, "cmbBaudrate").Text = "115200"
        Return dialog
    End Function

    <Fact>
    Public Sub BothDialogsListTheSerialPortsOfThisMachine()
        ' GetPortNames gives no order, so the expected list is sorted. The assertions therefore
        ' also require both dialogs to present their ports sorted.
        Dim ports() As String = IO.Ports.SerialPort.GetPortNames()
        Array.Sort(ports)
        Dim dialog As frmSelectConnection = OpenDialog()
        Assert.Equal(ports, Combo(dialog, "cmbPortName").Items.Cast(Of String)().ToArray())
        ' This is a second class of the same name in another namespace, and it must list the same
        ' ports.
        Dim older As New WindowsApplication1.frmSelectConnection()
        Opened.Add(older)
        older.Show()
        Assert.Equal(ports, Combo(older, "cmbPortName").Items.Cast(Of String)().ToArray())
        ' The edit area with nothing selected is drawn as item -1.
        For Each box As ComboBox In {Combo(dialog, "cmbPortName"), Combo(older, "cmbPortName")}
            Using canvas As Drawing.Graphics = box.CreateGraphics()
                ' Invoke wraps any exception from the owner-draw handler in a
                ' TargetInvocationException. Either box mishandling index -1 therefore fails the
                ' test.
                GetType(ComboBox).GetMethod("OnDrawItem", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {New DrawItemEventArgs(canvas, box.Font, box.ClientRectangle, -1, DrawItemState.None)})
            End Using
        Next
    End Sub

    <Fact>
    Public Sub DiscoveryListsBothSourcesSurvivesPairingAndOkFillsTheAddress()
        ' StartDevice listens on 2102. One announced device must yield two rows here, one from
        ' each discovery source, told apart by the identifier in SubItems(1).
        StartDevice(0).Announce()
        Dim dialog As frmSelectConnection = OpenDialog()
        Assert.True(WaitFor(Function() Rows(dialog).Items.Count = 2, 25))
        ' Sorting the identifiers removes any dependence on which source answered first.
        Assert.Equal({"000666000001", "0008DC000001"}, Rows(dialog).Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(1).Text).OrderBy(Function(m) m).ToArray())

        ' The answer closes the pairing window as soon as it appears, so the Click below returns.
        ' The rest of the test checks that discovery still runs after pairing.
        Opened.Add(Answer(Of MirrorModulePairUtility.frmListDevices)(Sub(pairing) pairing.Close()))
        Click(dialog, "MXMCPairing")
        Dim lantronix As New LantronixModule()
        lantronix.Start(0)
        ' A second module announcing itself must add a third row, proving the listener kept
        ' working through the pairing window.
        lantronix.Announce(9999)
        Opened.Add(New Disposer(AddressOf lantronix.Stop))
        Assert.True(WaitFor(Function() Rows(dialog).Items.Count = 3, 25))

        ' The row is picked by identifier, not position, because arrival order varies.
        Dim row As ListViewItem = Rows(dialog).Items.Cast(Of ListViewItem)().First(Function(r) r.SubItems(1).Text = "0008DC000001")
        row.Selected = True
        ' With the server option chosen, OK takes the address and port from the selected row. It
        ' leaves serial mode off, as the three asserts check.
        DirectCast(Find(dialog, "rdProXRServer"), RadioButton).Checked = True
        Click(dialog, "btnOK")
        Assert.Equal("127.0.0.1", dialog.IPAddress)
        Assert.Equal(2101, dialog.PortNumber)
        Assert.False(dialog.UsingSerialPort)
    End Sub

    <Fact>
    Public Sub ClosingTheDialogLeavesTheProgramRunning()
        StartDevice(0).Announce()
        ' A separate visible form stands for the rest of the program. If closing the dialog ended
        ' the application, it would no longer be open or visible.
        Dim sentinel As New Form()
        Opened.Add(sentinel)
        sentinel.Show()
        Dim dialog As frmSelectConnection = OpenDialog()
        Assert.True(WaitFor(Function() Rows(dialog).Items.Count = 2, 25))
        ' The listener thread is read through private fields before Close, so the test holds the
        ' thread object itself. It must end within WaitFor's 20-second default.
        Dim listener As Threading.Thread = DirectCast(Field(Field(dialog, "wiflyObj"), "mWiflyThread"), Threading.Thread)
        dialog.Close()
        Assert.True(WaitFor(Function() Not listener.IsAlive))
        ' One more pump lets any messages posted by the close run before visibility is checked.
        Application.DoEvents()
        Assert.True(sentinel.Visible)
        Assert.Contains(sentinel, Application.OpenForms.Cast(Of Form)())
    End Sub

    <Fact>
    Public Sub ADiscoveredRowConnectsTheMainWindowAndNoRowAsksForOne()
        StartDevice(0).Announce()
        Dim said As New List(Of String)
        Opened.Add(AnswerMessages(said, "OK"))
        ' This runs inside the program's own startup when it shows the dialog. The first OK has no
        ' row selected, so it must be refused with a message and the dialog stays open. Only after
        ' a row is selected does the second OK connect.
        Opened.Add(Answer(Of frmSelectConnection)(Sub(dialog)
                                                       dialog.IPAddress = "127.0.0.1"
                                                       Assert.True(WaitFor(Function() Rows(dialog).Items.Count > 0, 25))
                                                       DirectCast(Find(dialog, "rdProXRServer"), RadioButton).Checked = True
                                                       Click(dialog, "btnOK")
                                                       Assert.True(dialog.Visible)
                                                       Rows(dialog).Items(0).Selected = True
                                                       Click(dialog, "btnOK")
                                                   End Sub))
        ' StartProgram returns once the status text leaves "Not Connected" and no selection dialog
        ' remains open.
        Dim form As Reactor = StartProgram()
        Opened.Add(form)
        ' said.First is the refusal from the first OK, which AnswerMessages dismissed with "OK".
        Assert.Equal("Please select ProXR Server device from list", said.First())
        Assert.Equal("Connected to Controller", Find(form, "Status1").Text)
    End Sub

    <Fact>
    Public Sub ZigBeeSetupSearchesSelectsSetsAndResets()
        Dim xbee As New XBeeModule()
        ' Adding the same node array again makes ATND report the node twice. The expected list at
        ' the end holds it once beside the broadcast entry, so the setup dialog must collapse
        ' duplicates.
        xbee.Nodes.Add(xbee.Nodes(0))
        Dim dialog As frmSelectConnection = OpenDialogOnSerialModule(xbee)
        Dim said As New List(Of String)
        Opened.Add(AnswerMessages(said, "OK"))
        Dim listed As String() = Nothing
        Opened.Add(Answer(Of frmSelectZigBee)(Sub(zigbee)
                                                   ' An enabled Refresh button marks the end of each
                                                   ' background exchange. Every later step waits for it
                                                   ' plus one more message, so no click starts while
                                                   ' the previous exchange is still talking to the
                                                   ' module.
                                                   Dim ready As Func(Of Boolean) = Function() Find(zigbee, "btnRefresh").Enabled
                                                   Click(zigbee, "btnRefresh")
                                                   Assert.True(WaitFor(ready, 40))
                                                   Dim list As ListBox = DirectCast(Find(zigbee, "ListBox1"), ListBox)
                                                   listed = list.Items.Cast(Of String)().ToArray()
                                                   ' Index 0 is the broadcast entry, so index 1 is the
                                                   ' reported node.
                                                   list.SelectedIndex = 1
                                                   Click(zigbee, "btnSelect")
                                                   Assert.True(WaitFor(Function() ready() AndAlso said.Count = 1, 30))
                                                   Find(zigbee, "txtSL").Text = "40A1B2C4"
                                                   ' XBeeModule strips a trailing "WR" before matching.
                                                   ' DestinationLow therefore holds the typed value
                                                   ' whether or not the command asks for a write.
                                                   Click(zigbee, "btnSetDestManually")
                                                   Assert.True(WaitFor(Function() ready() AndAlso said.Count = 2, 30))
                                                   ' "ATNR1".Substring(4) is "1", so the module records
                                                   ' 1 in NetworkResets.
                                                   Click(zigbee, "btnATNR1")
                                                   Assert.True(WaitFor(Function() ready() AndAlso said.Count = 3, 30))
                                                   zigbee.Close()
                                               End Sub))
        ' The answer and its asserts run inside this Click. listed and said are read only after it
        ' returns.
        Click(dialog, "btnZigBeeSetting")
        ' The strings are compared exactly, including the trailing spaces after the node's type.
        Assert.Equal({"00000000:0000FFFF Broadcast to all devices", "0013A200:40A1B2C3 Router     "}, listed)
        Assert.Equal({"Device 0013A200:40A1B2C3 is selected", "Device 0013A200:40A1B2C4 is selected", "Network Reseted"}, said.ToArray())
        Assert.Equal("40A1B2C4", xbee.DestinationLow)
        Assert.Equal({1}, xbee.NetworkResets.ToArray())
    End Sub

    <Fact>
    Public Sub WiFiSetupReadsScansAndSavesTheModule()
        Dim wifly As New WiFlyModule()
        Dim dialog As frmSelectConnection = OpenDialogOnSerialModule(wifly)
        Dim said As New List(Of String)
        Opened.Add(AnswerMessages(said, "OK"))
        ' The scan answer waits for both networks and picks the second. The test expects that
        ' choice to fill txtSSID with "Workshop".
        Opened.Add(Answer(Of frmWifiScan)(Sub(scan)
                                               Dim list As ListBox = DirectCast(Find(scan, "ListBox1"), ListBox)
                                               Assert.True(WaitFor(Function() Find(scan, "btnSelect").Enabled AndAlso list.Items.Count = 2, 30))
                                               list.SelectedIndex = 1
                                               Click(scan, "btnSelect")
                                           End Sub))
        Opened.Add(Answer(Of frmWiFlyMirccConfig)(Sub(wifi)
                                                       ' The progress bar hides once the initial read of
                                                       ' the module ends. The identifier and local port
                                                       ' checks show the read filled the form.
                                                       Assert.True(WaitFor(Function() Not Find(wifi, "ProgressBar1").Visible, 40))
                                                       Assert.Equal("WiFly-1", Find(wifi, "txtDeviceId").Text.Trim())
                                                       Assert.Equal("2101", Find(wifi, "txtLocalPort").Text)
                                                       Click(wifi, "Button1")
                                                       Assert.Equal("Workshop", Find(wifi, "txtSSID").Text.Trim())
                                                       ' An empty server address must be refused with a
                                                       ' message before any save starts, so the progress
                                                       ' bar stays hidden.
                                                       Find(wifi, "txtTCPServerIP").Text = ""
                                                       Click(wifi, "btnSaveSetting")
                                                       Assert.False(Find(wifi, "ProgressBar1").Visible)
                                                       Find(wifi, "txtTCPServerIP").Text = "10.0.0.9"
                                                       Click(wifi, "btnSaveSetting")
                                                       Click(wifi, "btnSaveSetting")
                                                       ' Only the last save is waited for. Its values are
                                                       ' what the module reports through Saved.
                                                       Assert.True(WaitFor(Function() Not Find(wifi, "ProgressBar1").Visible, 60))
                                                       wifi.Close()
                                                   End Sub))
        Click(dialog, "btnWiFiSettings")
        ' With every box answered "OK", the address prompt must be the only message of the whole
        ' run. Successful saves therefore show none.
        Assert.Equal({"Please enter a TCP Server IP Address"}, said.ToArray())
        Assert.Equal("Workshop", wifly.Saved("wlan ssid").Trim())
        Assert.Equal("1", wifly.Saved("ip dhcp"))
        Assert.Equal("10.0.0.9", wifly.Saved("ip host"))
    End Sub

    ''' <summary>A WiFly that answers nothing, or only "CMD" to "$$$" once AnswersCommandMode is set.</summary>
    Private Class SilentWiFly
        Inherits CommandModeModule
        ''' <summary>
        ''' Left False, the module gives no reply to "$$$", so entering command mode times out.
        ''' </summary>
        Public AnswersCommandMode As Boolean

        Public Sub New()
            MyBase.New("$"c)
        End Sub

        Protected Overrides Function EnteredCommandMode() As String
            ' "$" is the command-mode character here, where XBeeModule uses "+".
            Return If(AnswersCommandMode, "CMD" & vbCrLf, "")
        End Function

        Protected Overrides Function Answer(ByVal command As String) As String
            ' Every command gets an empty reply. Even after entering command mode, the program
            ' never hears back.
            Return ""
        End Function
    End Class

    <Fact>
    Public Sub WiFiSetupAndScanReportAModuleThatDoesNotAnswer()
        Dim said As New List(Of String)
        Opened.Add(AnswerMessages(said, "OK"))
        ' The Using disposes this answer's timer at End Using. Otherwise it would also act on the
        ' second settings window opened below, whose answer counts messages differently.
        Using Answer(Of frmWiFlyMirccConfig)(Sub(wifi)
                                                  Assert.True(WaitFor(Function() said.Count = 1, 30))
                                                  wifi.Close()
                                              End Sub)
            ' OpenDialogOnSerialModule registers a fresh server and dialog in Opened for each half
            ' of the test.
            Click(OpenDialogOnSerialModule(New SilentWiFly()), "btnWiFiSettings")
        End Using
        Assert.Equal("The module did not enter command mode. Please make sure the module is connected correctly!", said(0))

        ' Answers are matched by type, so registering the scan answer before the settings answer
        ' is fine. The scan can only open from the settings window's Button1.
        Opened.Add(Answer(Of frmWifiScan)(Sub(scan)
                                               Assert.True(WaitFor(Function() said.Count = 3 AndAlso Find(scan, "btnScan").Enabled, 30))
                                               scan.Close()
                                           End Sub))
        Opened.Add(Answer(Of frmWiFlyMirccConfig)(Sub(wifi)
                                                       ' The second message is the settings read failing
                                                       ' after command mode succeeded. Button1 then opens a
                                                       ' scan that fails with the third.
                                                       Assert.True(WaitFor(Function() said.Count = 2, 30))
                                                       Click(wifi, "Button1")
                                                       wifi.Close()
                                                   End Sub))
        Click(OpenDialogOnSerialModule(New SilentWiFly With {.AnswersCommandMode = True}), "btnWiFiSettings")
        ' Skip(1) drops the message from the first module, which never entered command mode.
        Assert.Equal({"The module did not answer. Please make sure the module is connected correctly!", "Scan failed: The module did not answer the scan."}, said.Skip(1).ToArray())
    End Sub

    <Fact>
    Public Sub BluetoothSetupNamesTheModuleAndLogsIt()
        Dim bluetooth As New BluetoothModule()
        Dim dialog As frmSelectConnection = OpenDialogOnSerialModule(bluetooth)
        Dim log As String = ""
        Opened.Add(Answer(Of frmBlueToothSetup)(Sub(setup)
                                                     Find(setup, "txtName").Text = "Pump"
                                                     Find(setup, "txtCode").Text = "4321"
                                                     ' The log is read right after Click, so the setup
                                                     ' must finish inside the click handler.
                                                     Click(setup, "btnSetup")
                                                     log = Find(setup, "txtLog").Text
                                                     setup.Close()
                                                 End Sub))
        Click(dialog, "btnBluetoothSettings")
        Assert.Equal("Pump", bluetooth.Name)
        Assert.Equal("4321", bluetooth.PassCode)
        Assert.Contains("Name=Pump", log)
        ' The setup must leave command mode at the end, which the module tracks in InCommandMode.
        Assert.False(bluetooth.InCommandMode)
    End Sub

    <Fact>
    Public Sub LantronixSearchFindsTheModuleAndConfiguresDhcpAndStatic()
        Dim lantronix As New LantronixModule()
        lantronix.Start(9999)
        lantronix.Announce(9999)
        Opened.Add(New Disposer(AddressOf lantronix.Stop))
        Dim dialog As frmSelectConnection = OpenDialog()
        Opened.Add(Answer(Of frmDiscoverLantronix)(Sub(search)
                                                        Dim list As ListView = DirectCast(Find(search, "listModules"), ListView)
                                                        ' The search must list exactly the one module
                                                        ' announced on 9999.
                                                        Assert.True(WaitFor(Function() list.Items.Count = 1, 25))
                                                        list.Items(0).Selected = True
                                                        Click(search, "btnOK")
                                                    End Sub))
        Opened.Add(Answer(Of frmConfigLantronix)(Sub(config)
                                                      Click(config, "btnSearch")
                                                      Assert.Equal("127.0.0.1", Find(config, "txtCurrentIPAddress").Text)
                                                      Assert.Equal("05R", config.ModuleVersion)
                                                      Find(config, "txtPort").Text = "2101"
                                                      ' No module answers at 127.0.0.2. The change must
                                                      ' end with the button enabled again, and it must
                                                      ' count no save.
                                                      Find(config, "txtCurrentIPAddress").Text = "127.0.0.2"
                                                      Click(config, "btnChange")
                                                      Assert.True(Find(config, "btnChange").Enabled)
                                                      Find(config, "txtCurrentIPAddress").Text = "127.0.0.1"
                                                      ' Back on the module's address, the default mode
                                                      ' saves DHCP with the typed channel port.
                                                      Click(config, "btnChange")
                                                      Assert.True(lantronix.UsesDhcp)
                                                      Assert.Equal("2101", lantronix.ChannelPort)
                                                      DirectCast(Find(config, "rdStaticIP"), RadioButton).Checked = True
                                                      Find(config, "txtNewIP").Text = "172.16.5.20"
                                                      Find(config, "txtGateway").Text = "172.16.5.1"
                                                      Click(config, "btnChange")
                                                      config.Close()
                                                  End Sub))
        Click(dialog, "btnLantronixEthSetup")
        Assert.Equal(2, lantronix.Saves)
        Assert.Equal("172.16.5.20", lantronix.Address)
        Assert.Equal("172.16.5.1", lantronix.Gateway)
    End Sub

    <Fact>
    Public Sub PortForwardSettingAsksTheRouterForTheMapping()
        StartDevice(0).Announce()
        Dim dialog As frmSelectConnection = OpenDialog()
        Dim said As New List(Of String)
        Opened.Add(AnswerMessages(said, "OK"))
        Assert.True(WaitFor(Function() Rows(dialog).Items.Count > 0, 25))
        Rows(dialog).Items(0).Selected = True
        DirectCast(Find(dialog, "rdProXRServer"), RadioButton).Checked = True
        ' The variable is set for the whole process and never cleared, so it stays for later tests
        ' in the same run.
        Environment.SetEnvironmentVariable("UPNP_SEARCH_ADDRESS", "127.0.0.1")
        Dim router As New RouterModule()
        Opened.Add(Answer(Of frmPortForwardSetting)(Sub(forward)
                                                         ' No router is running yet, so this first attempt
                                                         ' must report that UPnP is unsupported.
                                                         Click(forward, "btnSet")
                                                         router.Start(2114)
                                                         Opened.Add(New Disposer(AddressOf router.Stop))
                                                         Find(forward, "txtExternalPort").Text = ""
                                                         Click(forward, "btnSet")
                                                         Find(forward, "txtExternalPort").Text = "2101"
                                                         Click(forward, "btnSet")
                                                         Find(forward, "txtDeviceIP").Text = "127.0.0.2"
                                                         Click(forward, "btnSet")
                                                         forward.Close()
                                                     End Sub))
        Click(dialog, "btnPortForward")
        Assert.Equal({"Router doesn't support UPNP", "Please enter the port numbers", "Setup port forward for port 2101 successful!", "Setup port forward for port 2101 Fail!"}, said.ToArray())
        ' Only the successful request is stored, keyed by protocol and external port.
        Assert.Equal("127.0.0.1:2101 ALDAVO Base Port Forward", router.Mappings("TCP 2101"))
    End Sub

    <Fact>
    Public Sub CommOperatorAndStandInDialogsGetTheDialogsFields()
        Dim dialog As frmSelectConnection = OpenDialog()
        Dim said As New List(Of String)
        Opened.Add(AnswerMessages(said, "OK"))
        dialog.UsingSerialPort = False
        dialog.IPAddress = "127.0.0.1"
        Find(dialog, "txtNetworkPort").Text = "2102"
        Click(dialog, "btnCommOperator")
        ' Without a selected row, the command line is built from IPAddress and the network-port
        ' box.
        Assert.Equal("-ncdtcp 127.0.0.1,2102:-1:254,33,", said.Last())

        ' Any path works here. Both sub-dialogs must receive the combo's text as their ComPort.
        Combo(dialog, "cmbPortName").Text = "/tmp/ttyV0"
        Dim ports As New List(Of String)
        Opened.Add(AnswerAndClose(Of frmModemSetup)(Sub(modem) ports.Add(modem.ComPort)))
        Opened.Add(AnswerAndClose(Of frmLightDimmerRecover)(Sub(dimmer) ports.Add(dimmer.ComPort)))
        Click(dialog, "btnModemSetup")
        Click(dialog, "btnLightDimmerRecover")
        Assert.Equal({"/tmp/ttyV0", "/tmp/ttyV0"}, ports.ToArray())

        ' A hand-added row stands for a discovered device. With the server option checked, its
        ' 2103 must replace the box's 2102 in the command line.
        Rows(dialog).Items.Add(New ListViewItem({"127.0.0.1:2103", "0008DC000002", "ProXR", "1.0"})).Selected = True
        DirectCast(Find(dialog, "rdProXRServer"), RadioButton).Checked = True
        Click(dialog, "btnCommOperator")
        Assert.Equal("-ncdtcp 127.0.0.1,2103:-1:254,33,", said.Last())
    End Sub

    <Fact>
    Public Sub TheActivateDeviceToolsShowOnlyBesideActivateDevice()
        ' With no ActivateDevice.exe in the working directory, the extra tools stay hidden. An
        ' empty file is enough to show them.
        Assert.False(Find(OpenDialog(), "btnTEST").Visible)
        File.WriteAllText("ActivateDevice.exe", "")
        Try
            Dim dialog As frmSelectConnection = OpenDialog()
            Assert.True(Find(dialog, "btnTEST").Visible)
            Assert.True(Find(dialog, "btnWiFiALDAVO").Visible)
            Combo(dialog, "cmbPortName").Text = "/tmp/ttyV0"
            Combo(dialog, "cmbBaudrate").Text = "115200"
            Dim shown As String = Nothing
            ' The first dialog must get the selection dialog's port and baud. The appended "
            ' tested" proves the second button ran after it.
            Opened.Add(AnswerAndClose(Of frmALDAVOWiFlyConfig)(Sub(wifi) shown = wifi.cmbPort.Text & " " & wifi.cmbBaud.Text))
            Opened.Add(AnswerAndClose(Of frmRelay_Quality)(Sub(test) shown &= " tested"))
            Click(dialog, "btnWiFiALDAVO")
            Click(dialog, "btnTEST")
            Assert.Equal("/tmp/ttyV0 115200 tested", shown)
        Finally
            ' Deleting the file in Finally keeps later tests on the default, hidden layout.
            File.Delete("ActivateDevice.exe")
        End Try
    End Sub

    <Fact>
    Public Sub MoreShowsTheUtilitiesAndSparkCoreChoosesNetwork()
        Dim dialog As frmSelectConnection = OpenDialog()
        Dim utilities As Control = Find(dialog, "GroupBox4")
        ' Expanding sizes the window to the utilities group plus 54, and collapsing sizes it to
        ' the OK button plus 54. The group is captured before the first click.
        Click(dialog, "MORE")
        Assert.Equal("LESS", Find(dialog, "MORE").Text)
        Assert.Equal(utilities.Bottom + 54, dialog.Height)
        Click(dialog, "MORE")
        Assert.Equal("MORE", Find(dialog, "MORE").Text)
        Assert.Equal(Find(dialog, "btnOK").Bottom + 54, dialog.Height)

        dialog.UsingSerialPort = True
        ' Checking SparkCore must switch the dialog to network even though serial mode was set
        ' just before.
        DirectCast(Find(dialog, "SparkCore"), CheckBox).Checked = True
        Assert.True(DirectCast(Find(dialog, "rdNetwork"), RadioButton).Checked)
    End Sub
End Class
