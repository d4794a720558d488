' Declares the fields of the Reactor configuration form: the controls placed by the designer and
' the state its code shares. The controls sit under one tab control and include eight timer, eight
' output and eight multi-event editors, four rotation editors, and eight relay rows of on, off and
' auto buttons. Each designer control is declared WithEvents, so handlers can bind to it through
' Handles clauses, and they rebind if the field is assigned a new instance. The shared state is a
' 256-byte EEPROM image, the polling thread of the Inputs page, a collection of timer events with
' the id of the selected one, the DST command codes, and arrays that group the ProXRLite relay
' controls.
Imports ALDAVO
Imports System.Threading

Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Reactor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Config is the tab control that holds the Inputs, Outputs, Override, EventDetails, DeviceInfo
    ''' and ADVANCED pages declared around it.
    ''' </summary>
    Friend WithEvents Config As System.Windows.Forms.TabControl
    Friend WithEvents Inputs As System.Windows.Forms.TabPage
    Friend WithEvents Outputs As System.Windows.Forms.TabPage
    Friend WithEvents [Override] As System.Windows.Forms.TabPage
    Friend WithEvents EventDetails As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The numbered editors are declared in no fixed order; TimerConfiguration runs 8 down to 1 and
    ''' OutputConfiguration1 stands apart from 2 to 8, so code must address each one by name and not
    ''' by position.
    ''' </summary>
    Friend WithEvents TimerConfiguration8 As ConfigurationUtility.TimerConfiguration
    Friend WithEvents TimerConfiguration7 As ConfigurationUtility.TimerConfiguration
    Friend WithEvents TimerConfiguration6 As ConfigurationUtility.TimerConfiguration
    Friend WithEvents TimerConfiguration5 As ConfigurationUtility.TimerConfiguration
    Friend WithEvents TimerConfiguration4 As ConfigurationUtility.TimerConfiguration
    Friend WithEvents TimerConfiguration3 As ConfigurationUtility.TimerConfiguration
    Friend WithEvents TimerConfiguration2 As ConfigurationUtility.TimerConfiguration
    Friend WithEvents TimerConfiguration1 As ConfigurationUtility.TimerConfiguration
    Friend WithEvents RotationConfiguration4 As ConfigurationUtility.RotationConfiguration
    Friend WithEvents RotationConfiguration3 As ConfigurationUtility.RotationConfiguration
    Friend WithEvents RotationConfiguration2 As ConfigurationUtility.RotationConfiguration
    Friend WithEvents RotationConfiguration1 As ConfigurationUtility.RotationConfiguration
    Friend WithEvents OutputConfiguration1 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents DeviceInfo As System.Windows.Forms.TabPage
    Friend WithEvents OutputConfiguration8 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration7 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration6 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration5 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration4 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration3 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration2 As ConfigurationUtility.OutputConfiguration
    ''' <summary>
    ''' Button, ProgressBar and the other unqualified Windows Forms types compile only because
    ''' System.Windows.Forms is imported for the whole project. This file imports only ALDAVO and
    ''' System.Threading.
    ''' </summary>
    Friend WithEvents SaveEEPROM As Button
    ''' <summary>
    ''' These four buttons and the progress bar reach the EEPROM buffer only through their handlers;
    ''' the fields themselves hold no link to it.
    ''' </summary>
    Friend WithEvents LoadEEPROM As Button
    Friend WithEvents SaveEEPROMtoChip As Button
    Friend WithEvents Progress As ProgressBar
    Friend WithEvents LoadEEPROMfromChip As Button
    Friend WithEvents ADVANCED As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' TotalInputs and TotalRelays are combo boxes, so their values are limited to whatever items
    ''' the list holds.
    ''' </summary>
    Friend WithEvents TotalInputs As System.Windows.Forms.ComboBox
    Friend WithEvents TotalRelays As System.Windows.Forms.ComboBox
    Friend WithEvents StoreProtected As System.Windows.Forms.Button
    Friend WithEvents SetLive As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Four ID text boxes, ID1 to ID4, sit in one group box; as text boxes they take free text, so
    ''' any numeric use needs parsing.
    ''' </summary>
    Friend WithEvents ID1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ID4 As System.Windows.Forms.TextBox
    Friend WithEvents ID3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ID2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' There are eight relay rows, each with an ROFF, an RON and an AUTO button, 24 buttons in all;
    ''' AUTO1 is declared apart from AUTO2 to AUTO8.
    ''' </summary>
    Friend WithEvents ROFF8 As System.Windows.Forms.Button
    Friend WithEvents ROFF7 As System.Windows.Forms.Button
    Friend WithEvents ROFF6 As System.Windows.Forms.Button
    Friend WithEvents ROFF5 As System.Windows.Forms.Button
    Friend WithEvents ROFF4 As System.Windows.Forms.Button
    Friend WithEvents ROFF3 As System.Windows.Forms.Button
    Friend WithEvents ROFF2 As System.Windows.Forms.Button
    Friend WithEvents ROFF1 As System.Windows.Forms.Button
    Friend WithEvents RON8 As System.Windows.Forms.Button
    Friend WithEvents RON7 As System.Windows.Forms.Button
    Friend WithEvents RON6 As System.Windows.Forms.Button
    Friend WithEvents RON5 As System.Windows.Forms.Button
    Friend WithEvents RON4 As System.Windows.Forms.Button
    Friend WithEvents RON3 As System.Windows.Forms.Button
    Friend WithEvents RON2 As System.Windows.Forms.Button
    Friend WithEvents RON1 As System.Windows.Forms.Button
    Friend WithEvents AUTO1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents AUTO8 As System.Windows.Forms.Button
    Friend WithEvents AUTO7 As System.Windows.Forms.Button
    Friend WithEvents AUTO6 As System.Windows.Forms.Button
    Friend WithEvents AUTO5 As System.Windows.Forms.Button
    Friend WithEvents AUTO4 As System.Windows.Forms.Button
    Friend WithEvents AUTO3 As System.Windows.Forms.Button
    Friend WithEvents AUTO2 As System.Windows.Forms.Button
    ''' <summary>
    ''' MultiEvent1 to MultiEvent8 are eight editors of the same type, declared out of numeric order
    ''' like the other editor groups.
    ''' </summary>
    Friend WithEvents MultiEvent7 As ConfigurationUtility.MultiEvent
    Friend WithEvents MultiEvent6 As ConfigurationUtility.MultiEvent
    Friend WithEvents MultiEvent5 As ConfigurationUtility.MultiEvent
    Friend WithEvents MultiEvent4 As ConfigurationUtility.MultiEvent
    Friend WithEvents MultiEvent3 As ConfigurationUtility.MultiEvent
    Friend WithEvents MultiEvent2 As ConfigurationUtility.MultiEvent
    Friend WithEvents MultiEvent1 As ConfigurationUtility.MultiEvent
    Friend WithEvents MultiEvent8 As ConfigurationUtility.MultiEvent
    Friend WithEvents lbMatching As Label
    Friend WithEvents btnSortEvent As Button
    Friend WithEvents CheckBoxReboot As CheckBox
    Friend WithEvents btnLCDScreen As Button
    Friend WithEvents CPUSpeed As ComboBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents ReactorRecovery As System.Windows.Forms.Button
    Friend WithEvents TaralistRecovery As System.Windows.Forms.Button
    ''' <summary>
    ''' ALDAVO1 is the one field whose type comes from the imported ALDAVO library; being
    ''' WithEvents, it can raise events to handlers just as the controls do.
    ''' </summary>
    Friend WithEvents ALDAVO1 As ALDAVO.ALDAVOComponent
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents LinkLabel3 As LinkLabel

    ''' <summary>
    ''' This field is public, so any holder of the form can set it. It starts as False until
    ''' something assigns it.
    ''' </summary>
    Public CallFromBase As Boolean

    ' Holds the current contents of the EEPROM.
    Public EEPROM(255) As Byte

    ''' <summary>
    ''' This field holds a single TabPage reference, so at most one page can be kept here at a time.
    ''' It is Nothing until assigned.
    ''' </summary>
    Dim hiddenPage As TabPage

    'Variables to identify if the current view is input or output membrane screen.
    Dim isInputSelected As Boolean
    ' The Inputs page's polling thread, the only one that may poll at a time.
    Dim inputThread As System.Threading.Thread

    ' For timer events.
    Dim timerEvents As New FrameDataCollection
    ''' <summary>
    ''' Integer fields start at 0, so before any event is selected this reads 0, which cannot by
    ''' itself be told apart from a real id of 0.
    ''' </summary>
    Dim currentSelectedEventId As Integer

    ' DST forward/backward command code
    Const DST_FORWARD As Integer = 8
    Const DST_BACKWARD As Integer = 9

    ''' <summary>
    ''' Each array is declared without bounds and stays Nothing until it is assigned or ReDim'd;
    ''' indexing it before then throws a NullReferenceException. The arrays are meant to line up per
    ''' relay, so the same index should pick related controls across them.
    ''' </summary>
    Private ProXRLiteTurnRelayButtons() As Button
    Private ProXRLiteRelayStatusLabels() As Label
    Private ProXRLiteControlStatusLabels() As Label
    Private ProXRLiteReadRelayButtons() As Button
    Private ProXRLiteComputerControlsRelays() As Button
    Private ProXRLiteDeviceControlsRelays() As Button
    Private ProXRLiteQueryControlRelays() As Button

End Class
End Namespace
