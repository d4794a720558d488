Imports System.Diagnostics
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the program's windows from a test: pumps messages and answers the dialogs it opens.</summary>
Public Module Gui
    ''' <summary>The control of that name anywhere on the form.</summary>
    Public Function Find(ByVal form As Control, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    Public Function Num(ByVal parent As Control, ByVal name As String) As NumericUpDown
        Return DirectCast(Find(parent, name), NumericUpDown)
    End Function

    Public Function Combo(ByVal parent As Control, ByVal name As String) As ComboBox
        Return DirectCast(Find(parent, name), ComboBox)
    End Function

    Public Function Field(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(owner)
    End Function

    ''' <summary>Pumps messages until the condition holds; False after the timeout.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While watch.Elapsed.TotalSeconds < seconds
            Application.DoEvents()
            ThrowAnswerFailure()
            If condition() Then Return True
            Thread.Sleep(20)
        End While
        Return False
    End Function

    ''' <summary>
    ''' Each time a dialog of type T opens (while the program waits in its modal loop), the answer
    ''' runs on it once. The returned timer stops the watching when disposed.
    ''' </summary>
    Public Function Answer(Of T As Form)(ByVal respond As Action(Of T)) As IDisposable
        Dim seen As New List(Of Form)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If TypeOf open Is T AndAlso open.Visible AndAlso Not seen.Contains(open) Then
                                           seen.Add(open)
                                           Try
                                               respond(DirectCast(open, T))
                                           Catch ex As Exception
                                               ' Kept for the test, and the dialog closes so that the test goes on to report it.
                                               If mFailure Is Nothing Then mFailure = ExceptionDispatchInfo.Capture(ex)
                                               open.Close()
                                           End Try
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function

    Private mFailure As ExceptionDispatchInfo

    ''' <summary>Throws, as the test's own failure, the first failure inside an answer since the last call.</summary>
    Public Sub ThrowAnswerFailure()
        Dim failure As ExceptionDispatchInfo = mFailure
        mFailure = Nothing
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Like Answer, and then closes the dialog.</summary>
    Public Function AnswerAndClose(Of T As Form)(ByVal respond As Action(Of T)) As IDisposable
        Return Answer(Of T)(Sub(dialog)
                                respond(dialog)
                                dialog.Close()
                            End Sub)
    End Function

    ''' <summary>Chooses Network with the given address in the Select Connection dialog and presses OK.</summary>
    Public Sub ConnectByNetwork(ByVal dialog As frmSelectConnection)
        dialog.UsingSerialPort = False
        dialog.IPAddress = "127.0.0.1"
        DirectCast(Find(dialog, "btnOK"), Button).PerformClick()
    End Sub

    ''' <summary>Starts the main window as the program does and waits until the connection attempt ended.</summary>
    Public Function StartProgram(Optional ByVal form As Reactor = Nothing) As Reactor
        If form Is Nothing Then form = New Reactor()
        form.Show()
        WaitForConnection(form)
        Return form
    End Function

    Public Sub WaitForConnection(ByVal form As Reactor)
        WaitFor(Function() Find(form, "Status1").Text <> "Not Connected" AndAlso Not Application.OpenForms.OfType(Of frmSelectConnection)().Any())
    End Sub
End Module

''' <summary>A test that runs the program against a controller stand-in on 127.0.0.1:2102.</summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly Opened As New List(Of IDisposable)
    Protected Device As ControllerDevice

    ''' <summary>Brings a page of the main window to the front, as a click on its tab does.</summary>
    Protected Sub ShowPage(ByVal form As Form, ByVal page As String)
        Dim pages As TabControl = DirectCast(Find(form, "Config"), TabControl)
        Dim leavesInputs As Boolean = pages.SelectedTab IsNot Nothing AndAlso pages.SelectedTab.Name = "Inputs" AndAlso page <> "Inputs"
        pages.SelectedTab = pages.TabPages(page)
        Application.DoEvents()
        ' The Inputs page's monitor thread finishes its round (and its last update) before it stops.
        If leavesInputs AndAlso Device IsNot Nothing Then InputsMonitorStopped()
    End Sub

    ''' <summary>
    ''' True once the stand-in has served no A/D or pivot read for longer than the Inputs page
    ''' monitor's one-second pause between rounds, that is, once no round runs any more (or for
    ''' the time given, to catch it within its pause).
    ''' </summary>
    Protected Function InputsMonitorStopped(Optional ByVal quietMilliseconds As Integer = 1500) As Boolean
        Dim reads As Integer = -1
        Dim quiet As New Stopwatch()
        Return WaitFor(Function()
                           If Device.AnalogReads <> reads Then
                               reads = Device.AnalogReads
                               quiet.Restart()
                           End If
                           Return quiet.ElapsedMilliseconds > quietMilliseconds
                       End Function)
    End Function

    Protected Function StartDevice(ByVal hardwareType As Integer) As ControllerDevice
        Device = New ControllerDevice(hardwareType)
        Device.Start(2102)
        Return Device
    End Function

    ''' <summary>Starts the program and connects it over the network to the running stand-in.</summary>
    Protected Function Connect(Optional ByVal prepared As Reactor = Nothing) As Reactor
        Opened.Add(Answer(Of frmSelectConnection)(AddressOf ConnectByNetwork))
        Dim form As Reactor = StartProgram(prepared)
        Opened.Add(form)
        Return form
    End Function

    ''' <summary>A pseudo-terminal bridged to a TCP port on this machine, as a serial port for the program.</summary>
    Protected Function Bridge(ByVal port As Integer) As String
        Dim tty As String = IO.Path.Combine(IO.Path.GetTempPath(), "ttyV" & port & "x" & Process.GetCurrentProcess().Id)
        Dim socat As Process = Process.Start("socat", "pty,link=" & tty & ",raw,echo=0 tcp:127.0.0.1:" & port)
        Opened.Add(New Disposer(Sub() socat.Kill()))
        WaitFor(Function() IO.File.Exists(tty), 10)
        Return tty
    End Function

    Protected Class Disposer
        Implements IDisposable
        Private ReadOnly mAction As Action

        Public Sub New(ByVal action As Action)
            mAction = action
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            mAction()
        End Sub
    End Class

    ''' <summary>Closes the windows as a user does (declining to save events) and stops the stand-in.</summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Using AnswerMessages(New List(Of String), "No")
            For Each form As Form In Opened.OfType(Of Form)().Where(Function(f) Not f.IsDisposed)
                If TypeOf form Is Reactor Then ShowPage(form, "DeviceInfo")
                form.Close()
            Next
        End Using
        For Each item As IDisposable In Opened
            item.Dispose()
        Next
        If Device IsNot Nothing Then Device.Stop()
        ThrowAnswerFailure()
    End Sub
End Class

Public Module Dialogs
    ''' <summary>Answers the next file dialog (open or save) with the given path.</summary>
    Public Function AnswerFileDialog(ByVal path As String) As IDisposable
        Return Answer(Of Form)(Sub(dialog)
                                   If Not dialog.GetType().FullName.Contains("CommonDialog") Then Exit Sub
                                   Dim controls = dialog.Controls.Cast(Of Control)()
                                   controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                                   controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                               End Sub)
    End Function

    ''' <summary>
    ''' Answers the message boxes in turn with the buttons named (the last one for any further box) and
    ''' keeps what they said.
    ''' </summary>
    Public Function AnswerMessages(ByVal said As List(Of String), ByVal ParamArray buttons() As String) As IDisposable
        Dim count As Integer = 0
        Return Answer(Of Form)(Sub(box)
                                   If Not box.GetType().Name.Contains("MessageBox") Then Exit Sub
                                   said.Add(CStr(Field(box, "msgbox_text")))
                                   Dim text As String = buttons(Math.Min(count, buttons.Length - 1))
                                   count += 1
                                   box.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
                               End Sub)
    End Function
End Module

Public Module Actions
    Public Sub Click(ByVal parent As Control, ByVal name As String)
        DirectCast(Find(parent, name), Button).PerformClick()
        ThrowAnswerFailure()
    End Sub

    ''' <summary>Moves a scroll bar as a user drags it: the value changes and Scroll is raised.</summary>
    Public Sub Drag(ByVal bar As ScrollBar, ByVal value As Integer)
        bar.Value = value
        GetType(ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(bar, {New ScrollEventArgs(ScrollEventType.EndScroll, value)})
    End Sub

    ''' <summary>Clicks a label or another control that has no PerformClick.</summary>
    Public Sub ClickControl(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub
End Module
