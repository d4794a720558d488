Imports System.Diagnostics
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the program's windows from a test: pumps messages and answers the dialogs it opens.</summary>
Public Module Gui
    ''' <summary>The control of that name anywhere on the form.</summary>
    Public Function Find(ByVal form As Control, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    Public Function Field(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(owner)
    End Function

    ''' <summary>Pumps messages until the condition holds; False after the timeout.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While watch.Elapsed.TotalSeconds < seconds
            Application.DoEvents()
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
                                           respond(DirectCast(open, T))
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>Chooses Network with the given address in the Select Connection dialog and presses OK.</summary>
    Public Sub ConnectByNetwork(ByVal dialog As frmSelectConnection)
        dialog.UsingSerialPort = False
        dialog.IPAddress = "127.0.0.1"
        DirectCast(Find(dialog, "btnOK"), Button).PerformClick()
    End Sub

    ''' <summary>Starts the main window as the program does and waits until the connection attempt ended.</summary>
    Public Function StartProgram() As Reactor
        Dim form As New Reactor()
        form.Show()
        WaitForConnection(form)
        Return form
    End Function

    Public Sub WaitForConnection(ByVal form As Reactor)
        WaitFor(Function() Find(form, "Status1").Text <> "Not Connected" AndAlso Not Application.OpenForms.OfType(Of frmSelectConnection)().Any())
    End Sub
End Module
