Imports System.Diagnostics
Imports System.IO

''' <summary>The program's start: splash, Select Connection dialog, link, identity and pages.</summary>
Public Class StartTests
    Inherits ProgramTest

    ''' <summary>
    ''' Returns the tab page names in display order for comparison with the expected list.
    ''' </summary>
    Private Shared Function PageNames(ByVal form As Reactor) As String()
        Return DirectCast(Find(form, "Config"), TabControl).TabPages.Cast(Of TabPage)().Select(Function(p) p.Name).ToArray()
    End Function

    ''' <summary>
    ''' Each hardware type brings its own model name and set of tab pages. The connection dialog is
    ''' answered by ConnectByNetwork, which is why ID2 shows Ethernet.
    ''' </summary>
    <Theory>
    <InlineData(0, "Reactor Series", "DeviceInfo,Inputs,Outputs,EventDetails,Override")>
    <InlineData(1, "TARALIST", "DeviceInfo,RelayTimerConfig,ProXRCommandSet")>
    <InlineData(5, "VIO65", "DeviceInfo,VIO65")>
    Public Sub NetworkConnectShowsIdentityAndThePagesOfTheHardware(ByVal hardwareType As Integer, ByVal model As String, ByVal pages As String)
        StartDevice(hardwareType)
        Opened.Add(Answer(Of frmSelectConnection)(AddressOf ConnectByNetwork))
        Dim form As New Reactor()
        Opened.Add(form)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        ' Show returns only after the splash, so the elapsed time measures the splash.
        form.Show()
        ' Loading shows the splash for about a second.
        Assert.InRange(watch.Elapsed.TotalSeconds, 1.0, 5.0)
        WaitForConnection(form)
        Assert.Equal("Connected to Controller", Find(form, "Status1").Text)
        Assert.Equal(model, Find(form, "ID1").Text)
        Assert.Equal("Ethernet", Find(form, "ID2").Text)
        Assert.Equal("2024", Find(form, "ID3").Text)
        Assert.Equal(pages, String.Join(",", PageNames(form)))
    End Sub

    ''' <summary>
    ''' Bridge supplies a terminal name that the dialog uses as its serial port, so the same
    ''' identity is reached over the serial path.
    ''' </summary>
    <Fact>
    Public Sub SerialConnectThroughAPseudoTerminal()
        StartDevice(0)
        Dim tty As String = Bridge(2102)
        Opened.Add(Answer(Of frmSelectConnection)(Sub(dialog)
                                                       dialog.UsingSerialPort = True
                                                       dialog.PortName = tty
                                                       Click(dialog, "btnOK")
                                                   End Sub))
        Dim form As Reactor = StartProgram()
        Opened.Add(form)
        Assert.Equal("Connected to Controller", Find(form, "Status1").Text)
        Assert.Equal("Reactor Series", Find(form, "ID1").Text)
    End Sub

    ''' <summary>
    ''' With no device running, the start ends with the warning status and a visible Retry button.
    ''' Once the device runs, Retry connects and hides itself.
    ''' </summary>
    <Fact>
    Public Sub WithoutAControllerRetryConnectsOnceItRuns()
        Opened.Add(Answer(Of frmSelectConnection)(AddressOf ConnectByNetwork))
        Dim form As Reactor = StartProgram()
        Opened.Add(form)
        Assert.Equal("Warning: Unable to Communicate with Controller", Find(form, "Status1").Text)
        Dim retry As Button = Find(form, "Retry")
        Assert.True(retry.Visible)

        StartDevice(0)
        retry.PerformClick()
        Assert.True(WaitFor(Function() Find(form, "Status1").Text = "Connected to Controller"))
        Assert.False(retry.Visible)
        Assert.Equal("Reactor Series", Find(form, "ID1").Text)
    End Sub
End Class
