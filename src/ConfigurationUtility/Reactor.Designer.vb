Namespace ConfigurationUtility
Partial Public Class Reactor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Config = New System.Windows.Forms.TabControl()
        Me.Inputs = New System.Windows.Forms.TabPage()
        Me.Outputs = New System.Windows.Forms.TabPage()
        Me.[Override] = New System.Windows.Forms.TabPage()
        Me.EventDetails = New System.Windows.Forms.TabPage()
        Me.TimerConfiguration8 = New ConfigurationUtility.TimerConfiguration()
        Me.TimerConfiguration7 = New ConfigurationUtility.TimerConfiguration()
        Me.TimerConfiguration6 = New ConfigurationUtility.TimerConfiguration()
        Me.TimerConfiguration5 = New ConfigurationUtility.TimerConfiguration()
        Me.TimerConfiguration4 = New ConfigurationUtility.TimerConfiguration()
        Me.TimerConfiguration3 = New ConfigurationUtility.TimerConfiguration()
        Me.TimerConfiguration2 = New ConfigurationUtility.TimerConfiguration()
        Me.TimerConfiguration1 = New ConfigurationUtility.TimerConfiguration()
        Me.RotationConfiguration4 = New ConfigurationUtility.RotationConfiguration()
        Me.RotationConfiguration3 = New ConfigurationUtility.RotationConfiguration()
        Me.RotationConfiguration2 = New ConfigurationUtility.RotationConfiguration()
        Me.RotationConfiguration1 = New ConfigurationUtility.RotationConfiguration()
        Me.OutputConfiguration1 = New ConfigurationUtility.OutputConfiguration()
        Me.DeviceInfo = New System.Windows.Forms.TabPage()
        Me.OutputConfiguration8 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration7 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration6 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration5 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration4 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration3 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration2 = New ConfigurationUtility.OutputConfiguration()
        Me.SaveEEPROM = New System.Windows.Forms.Button()
        Me.LoadEEPROM = New System.Windows.Forms.Button()
        Me.SaveEEPROMtoChip = New System.Windows.Forms.Button()
        Me.Progress = New System.Windows.Forms.ProgressBar()
        Me.LoadEEPROMfromChip = New System.Windows.Forms.Button()
        Me.ADVANCED = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TotalInputs = New System.Windows.Forms.ComboBox()
        Me.TotalRelays = New System.Windows.Forms.ComboBox()
        Me.StoreProtected = New System.Windows.Forms.Button()
        Me.SetLive = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ID1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ID4 = New System.Windows.Forms.TextBox()
        Me.ID3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ID2 = New System.Windows.Forms.TextBox()
        Me.ROFF8 = New System.Windows.Forms.Button()
        Me.ROFF7 = New System.Windows.Forms.Button()
        Me.ROFF6 = New System.Windows.Forms.Button()
        Me.ROFF5 = New System.Windows.Forms.Button()
        Me.ROFF4 = New System.Windows.Forms.Button()
        Me.ROFF3 = New System.Windows.Forms.Button()
        Me.ROFF2 = New System.Windows.Forms.Button()
        Me.ROFF1 = New System.Windows.Forms.Button()
        Me.RON8 = New System.Windows.Forms.Button()
        Me.RON7 = New System.Windows.Forms.Button()
        Me.RON6 = New System.Windows.Forms.Button()
        Me.RON5 = New System.Windows.Forms.Button()
        Me.RON4 = New System.Windows.Forms.Button()
        Me.RON3 = New System.Windows.Forms.Button()
        Me.RON2 = New System.Windows.Forms.Button()
        Me.RON1 = New System.Windows.Forms.Button()
        Me.AUTO1 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.AUTO8 = New System.Windows.Forms.Button()
        Me.AUTO7 = New System.Windows.Forms.Button()
        Me.AUTO6 = New System.Windows.Forms.Button()
        Me.AUTO5 = New System.Windows.Forms.Button()
        Me.AUTO4 = New System.Windows.Forms.Button()
        Me.AUTO3 = New System.Windows.Forms.Button()
        Me.AUTO2 = New System.Windows.Forms.Button()
        Me.MultiEvent7 = New ConfigurationUtility.MultiEvent()
        Me.MultiEvent6 = New ConfigurationUtility.MultiEvent()
        Me.MultiEvent5 = New ConfigurationUtility.MultiEvent()
        Me.MultiEvent4 = New ConfigurationUtility.MultiEvent()
        Me.MultiEvent3 = New ConfigurationUtility.MultiEvent()
        Me.MultiEvent2 = New ConfigurationUtility.MultiEvent()
        Me.MultiEvent1 = New ConfigurationUtility.MultiEvent()
        Me.MultiEvent8 = New ConfigurationUtility.MultiEvent()
        Me.lbMatching = New System.Windows.Forms.Label()
        Me.btnSortEvent = New System.Windows.Forms.Button()
        Me.CheckBoxReboot = New System.Windows.Forms.CheckBox()
        Me.btnLCDScreen = New System.Windows.Forms.Button()
        Me.CPUSpeed = New System.Windows.Forms.ComboBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.ReactorRecovery = New System.Windows.Forms.Button()
        Me.TaralistRecovery = New System.Windows.Forms.Button()
        Me.ALDAVO1 = New ALDAVO.ALDAVOComponent(Me.components)
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.InputConfiguration8 = New ConfigurationUtility.InputConfiguration()
        Me.InputConfiguration7 = New ConfigurationUtility.InputConfiguration()
        Me.InputConfiguration6 = New ConfigurationUtility.InputConfiguration()
        Me.InputConfiguration5 = New ConfigurationUtility.InputConfiguration()
        Me.InputConfiguration4 = New ConfigurationUtility.InputConfiguration()
        Me.InputConfiguration3 = New ConfigurationUtility.InputConfiguration()
        Me.InputConfiguration2 = New ConfigurationUtility.InputConfiguration()
        Me.InputConfiguration1 = New ConfigurationUtility.InputConfiguration()
        Me.OutputConfiguration16 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration15 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration14 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration13 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration12 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration11 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration10 = New ConfigurationUtility.OutputConfiguration()
        Me.OutputConfiguration9 = New ConfigurationUtility.OutputConfiguration()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.SetNew = New System.Windows.Forms.Button()
        Me.AnalogPivot1 = New ConfigurationUtility.AnalogPivot()
        Me.AnalogPivot8 = New ConfigurationUtility.AnalogPivot()
        Me.AnalogPivot7 = New ConfigurationUtility.AnalogPivot()
        Me.AnalogPivot6 = New ConfigurationUtility.AnalogPivot()
        Me.AnalogPivot5 = New ConfigurationUtility.AnalogPivot()
        Me.AnalogPivot4 = New ConfigurationUtility.AnalogPivot()
        Me.AnalogPivot3 = New ConfigurationUtility.AnalogPivot()
        Me.AnalogPivot2 = New ConfigurationUtility.AnalogPivot()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PivotTempLabel = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.GetStatus1 = New System.Windows.Forms.Button()
        Me.btnGetStatusOfAllRelays = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnReturnAllRelays = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DefSecond = New System.Windows.Forms.NumericUpDown()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Meter8 = New ConfigurationUtility.Meter()
        Me.Meter7 = New ConfigurationUtility.Meter()
        Me.Meter6 = New ConfigurationUtility.Meter()
        Me.Meter5 = New ConfigurationUtility.Meter()
        Me.Meter4 = New ConfigurationUtility.Meter()
        Me.Meter3 = New ConfigurationUtility.Meter()
        Me.Meter2 = New ConfigurationUtility.Meter()
        Me.Meter1 = New ConfigurationUtility.Meter()
        Me.Meter16 = New ConfigurationUtility.Meter()
        Me.Meter15 = New ConfigurationUtility.Meter()
        Me.Meter14 = New ConfigurationUtility.Meter()
        Me.Meter13 = New ConfigurationUtility.Meter()
        Me.Meter12 = New ConfigurationUtility.Meter()
        Me.Meter11 = New ConfigurationUtility.Meter()
        Me.Meter10 = New ConfigurationUtility.Meter()
        Me.Meter9 = New ConfigurationUtility.Meter()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.IPivot = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.RelayTimerConfig = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.btnDeleteEvent = New System.Windows.Forms.Button()
        Me.btnAddEvent = New System.Windows.Forms.Button()
        Me.groupCurrentEvent = New System.Windows.Forms.GroupBox()
        Me.chkEventActive = New System.Windows.Forms.CheckBox()
        Me.btnCopyEvent = New System.Windows.Forms.Button()
        Me.txtEventDescription = New System.Windows.Forms.TextBox()
        Me.lbEventNumber = New System.Windows.Forms.Label()
        Me.groupSelectTimerEvent = New System.Windows.Forms.GroupBox()
        Me.groupEventToTrigger = New System.Windows.Forms.GroupBox()
        Me.chkYear = New System.Windows.Forms.CheckBox()
        Me.chkWeekday = New System.Windows.Forms.CheckBox()
        Me.chkDay = New System.Windows.Forms.CheckBox()
        Me.chkMonth = New System.Windows.Forms.CheckBox()
        Me.chkSecond = New System.Windows.Forms.CheckBox()
        Me.chkMinute = New System.Windows.Forms.CheckBox()
        Me.chkHour = New System.Windows.Forms.CheckBox()
        Me.cmbYear = New System.Windows.Forms.ComboBox()
        Me.cmbDay = New System.Windows.Forms.ComboBox()
        Me.cmbMonth = New System.Windows.Forms.ComboBox()
        Me.cmbSecond = New System.Windows.Forms.ComboBox()
        Me.cmbMinute = New System.Windows.Forms.ComboBox()
        Me.cmbHour = New System.Windows.Forms.ComboBox()
        Me.cmbWeekday = New System.Windows.Forms.ComboBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.txtDay = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnSetTime = New System.Windows.Forms.Button()
        Me.lbSetTimeSecond = New System.Windows.Forms.Label()
        Me.lbSetTimeMinute = New System.Windows.Forms.Label()
        Me.lbSetTimeHour = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtSecond = New System.Windows.Forms.TextBox()
        Me.txtMinute = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtHour = New System.Windows.Forms.TextBox()
        Me.lbSetTimeDayOfWeek = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lbSetTimeYear = New System.Windows.Forms.Label()
        Me.lbSetTimeDayOfMonth = New System.Windows.Forms.Label()
        Me.lbSetTimeMonth = New System.Windows.Forms.Label()
        Me.cmbEvent = New System.Windows.Forms.ComboBox()
        Me.cmbBank = New System.Windows.Forms.ComboBox()
        Me.btnTimerSave = New System.Windows.Forms.Button()
        Me.btnTimerLoad = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.SetInterface = New System.Windows.Forms.ComboBox()
        Me.SetHardware = New System.Windows.Forms.ComboBox()
        Me.SetCPU = New System.Windows.Forms.ComboBox()
        Me.Status = New System.Windows.Forms.GroupBox()
        Me.Status1 = New System.Windows.Forms.Label()
        Me.Retry = New System.Windows.Forms.Button()
        Me.VIO65 = New System.Windows.Forms.TabPage()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me._10VOUT5 = New ConfigurationUtility._10VOUT()
        Me._10VOUT1 = New ConfigurationUtility._10VOUT()
        Me._10VOUT2 = New ConfigurationUtility._10VOUT()
        Me._10VOUT4 = New ConfigurationUtility._10VOUT()
        Me._10VOUT3 = New ConfigurationUtility._10VOUT()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.ScrollDwellTime = New ConfigurationUtility._10VOUT()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.ScrollSetOffTime = New ConfigurationUtility._10VOUT()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.meterVIO65Input6 = New ConfigurationUtility.Meter()
        Me.meterVIO65Input5 = New ConfigurationUtility.Meter()
        Me.meterVIO65Input4 = New ConfigurationUtility.Meter()
        Me.meterVIO65Input3 = New ConfigurationUtility.Meter()
        Me.meterVIO65Input2 = New ConfigurationUtility.Meter()
        Me.meterVIO65Input1 = New ConfigurationUtility.Meter()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me._10VOUT0 = New ConfigurationUtility._10VOUT()
        Me.btnVIO65StoreSettingAll = New System.Windows.Forms.Button()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.RadioButton10Bits = New System.Windows.Forms.RadioButton()
        Me.RadioButton8Bits = New System.Windows.Forms.RadioButton()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonADVoltage = New System.Windows.Forms.RadioButton()
        Me.RadioButtonADValue = New System.Windows.Forms.RadioButton()
        Me.timerUpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.btnSyncWithPC = New System.Windows.Forms.Button()
        Me.cmbSetTimeWeekDay = New System.Windows.Forms.ComboBox()
        Me.cmbSetTimeMonth = New System.Windows.Forms.ComboBox()
        Me.btnMoveDown = New System.Windows.Forms.Button()
        Me.btnMoveUp = New System.Windows.Forms.Button()
        Me.ChargeLevel = New System.Windows.Forms.ComboBox()
        Me.AddDST = New System.Windows.Forms.Button()
        Me.MoveToTop = New System.Windows.Forms.Button()
        Me.MoveToBottom = New System.Windows.Forms.Button()
        Me.SaveBar = New System.Windows.Forms.ProgressBar()
        Me.lstTimerEvent = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.btnClearEvents = New System.Windows.Forms.Button()
        Me.DSTClear = New System.Windows.Forms.Button()
        Me.ReadAllLoop = New System.Windows.Forms.CheckBox()
        Me.btnReadAll = New System.Windows.Forms.Button()
        Me.timerVIO65 = New System.Windows.Forms.Timer(Me.components)
        Me.btnVio65ReadSettingFromMemory = New System.Windows.Forms.Button()
        Me.btnVio65ReadCurrentSettings = New System.Windows.Forms.Button()
        Me.labelEventCount = New System.Windows.Forms.Label()
        Me.cmbRelay = New System.Windows.Forms.ComboBox()
        Me.ProXRCommandSet = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.scrollSetBank = New System.Windows.Forms.HScrollBar()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.lbProXRLiteStatusR1 = New System.Windows.Forms.Label()
        Me.btnProXRLiteReadRelay8 = New System.Windows.Forms.Button()
        Me.btnProXRLiteReadRelay7 = New System.Windows.Forms.Button()
        Me.btnProXRLiteReadRelay6 = New System.Windows.Forms.Button()
        Me.btnProXRLiteReadRelay5 = New System.Windows.Forms.Button()
        Me.btnProXRLiteReadRelay4 = New System.Windows.Forms.Button()
        Me.btnProXRLiteReadRelay3 = New System.Windows.Forms.Button()
        Me.btnProXRLiteReadRelay2 = New System.Windows.Forms.Button()
        Me.btnProXRLiteReadRelay1 = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.btnProXRLiteTurnRelay8 = New System.Windows.Forms.Button()
        Me.btnProXRLiteTurnRelay7 = New System.Windows.Forms.Button()
        Me.btnProXRLiteTurnRelay6 = New System.Windows.Forms.Button()
        Me.btnProXRLiteTurnRelay5 = New System.Windows.Forms.Button()
        Me.btnProXRLiteTurnRelay4 = New System.Windows.Forms.Button()
        Me.btnProXRLiteTurnRelay3 = New System.Windows.Forms.Button()
        Me.btnProXRLiteTurnRelay2 = New System.Windows.Forms.Button()
        Me.btnProXRLiteTurnRelay1 = New System.Windows.Forms.Button()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.lbProXRLiteControlR8 = New System.Windows.Forms.Label()
        Me.lbProXRLiteControlR7 = New System.Windows.Forms.Label()
        Me.lbProXRLiteControlR6 = New System.Windows.Forms.Label()
        Me.lbProXRLiteControlR5 = New System.Windows.Forms.Label()
        Me.lbProXRLiteControlR4 = New System.Windows.Forms.Label()
        Me.lbProXRLiteControlR3 = New System.Windows.Forms.Label()
        Me.lbProXRLiteControlR2 = New System.Windows.Forms.Label()
        Me.lbProXRLiteControlR1 = New System.Windows.Forms.Label()
        Me.btnProXRLiteQueryR1 = New System.Windows.Forms.Button()
        Me.lbProXRLiteStatusR8 = New System.Windows.Forms.Label()
        Me.lbProXRLiteStatusR7 = New System.Windows.Forms.Label()
        Me.lbProXRLiteStatusR6 = New System.Windows.Forms.Label()
        Me.lbProXRLiteStatusR5 = New System.Windows.Forms.Label()
        Me.lbProXRLiteStatusR4 = New System.Windows.Forms.Label()
        Me.lbProXRLiteStatusR3 = New System.Windows.Forms.Label()
        Me.lbProXRLiteStatusR2 = New System.Windows.Forms.Label()
        Me.btnProXRLiteReadAllRelays = New System.Windows.Forms.Button()
        Me.btnProXRLiteTurnOffAllRelays = New System.Windows.Forms.Button()
        Me.btnProXRLiteTurnOnAllRelays = New System.Windows.Forms.Button()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.btnProXRLiteDeviceControlR3 = New System.Windows.Forms.Button()
        Me.btnProXRLiteComputerControlR3 = New System.Windows.Forms.Button()
        Me.btnProXRLiteDeviceControlR2 = New System.Windows.Forms.Button()
        Me.btnProXRLiteComputerControlR2 = New System.Windows.Forms.Button()
        Me.btnProXRLiteDeviceControlR1 = New System.Windows.Forms.Button()
        Me.btnProXRLiteComputerControlR1 = New System.Windows.Forms.Button()
        Me.btnProXRLiteQueryAll = New System.Windows.Forms.Button()
        Me.btnProXRLiteQueryR8 = New System.Windows.Forms.Button()
        Me.btnProXRLiteQueryR7 = New System.Windows.Forms.Button()
        Me.btnProXRLiteQueryR6 = New System.Windows.Forms.Button()
        Me.btnProXRLiteQueryR5 = New System.Windows.Forms.Button()
        Me.btnProXRLiteQueryR4 = New System.Windows.Forms.Button()
        Me.btnProXRLiteQueryR3 = New System.Windows.Forms.Button()
        Me.btnProXRLiteQueryR2 = New System.Windows.Forms.Button()
        Me.btnProXRLiteDeviceControlAll = New System.Windows.Forms.Button()
        Me.btnProXRLiteComputerControlAll = New System.Windows.Forms.Button()
        Me.btnProXRLiteDeviceControlR8 = New System.Windows.Forms.Button()
        Me.btnProXRLiteComputerControlR8 = New System.Windows.Forms.Button()
        Me.btnProXRLiteDeviceControlR7 = New System.Windows.Forms.Button()
        Me.btnProXRLiteComputerControlR7 = New System.Windows.Forms.Button()
        Me.btnProXRLiteDeviceControlR6 = New System.Windows.Forms.Button()
        Me.btnProXRLiteComputerControlR6 = New System.Windows.Forms.Button()
        Me.btnProXRLiteDeviceControlR5 = New System.Windows.Forms.Button()
        Me.btnProXRLiteComputerControlR5 = New System.Windows.Forms.Button()
        Me.btnProXRLiteDeviceControlR4 = New System.Windows.Forms.Button()
        Me.btnProXRLiteComputerControlR4 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnMidnightBackupBuffer = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lbSelectBank = New System.Windows.Forms.Label()
        Me.lbSelectRelay = New System.Windows.Forms.Label()
        Me.lbCurrentTime = New System.Windows.Forms.Label()
        Me.btnTimeCompensation = New System.Windows.Forms.Button()
        Me.cmbMatching = New System.Windows.Forms.ComboBox()
        Me.Config.SuspendLayout()
        Me.DeviceInfo.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.Status.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Inputs.SuspendLayout()
        Me.Outputs.SuspendLayout()
        Me.EventDetails.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Override.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.ADVANCED.SuspendLayout()
        Me.RelayTimerConfig.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.groupEventToTrigger.SuspendLayout()
        Me.groupSelectTimerEvent.SuspendLayout()
        Me.groupCurrentEvent.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.VIO65.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.ProXRCommandSet.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.DefSecond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPivot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Config
        '
        Me.Config.Controls.Add(Me.DeviceInfo)
        Me.Config.Controls.Add(Me.Inputs)
        Me.Config.Controls.Add(Me.Outputs)
        Me.Config.Controls.Add(Me.EventDetails)
        Me.Config.Controls.Add(Me.[Override])
        Me.Config.Controls.Add(Me.ADVANCED)
        Me.Config.Controls.Add(Me.RelayTimerConfig)
        Me.Config.Controls.Add(Me.VIO65)
        Me.Config.Controls.Add(Me.ProXRCommandSet)
        Me.Config.Location = New System.Drawing.Point(5, 5)
        Me.Config.Name = "Config"
        Me.Config.SelectedIndex = 0
        Me.Config.Size = New System.Drawing.Size(1015, 579)
        Me.Config.TabIndex = 0
        '
        'DeviceInfo
        '
        Me.DeviceInfo.Controls.Add(Me.GroupBox5)
        Me.DeviceInfo.Controls.Add(Me.Status)
        Me.DeviceInfo.Controls.Add(Me.Label1)
        Me.DeviceInfo.Controls.Add(Me.GroupBox17)
        Me.DeviceInfo.Controls.Add(Me.GroupBox16)
        Me.DeviceInfo.Controls.Add(Me.Progress)
        Me.DeviceInfo.Location = New System.Drawing.Point(4, 22)
        Me.DeviceInfo.Name = "DeviceInfo"
        Me.DeviceInfo.Size = New System.Drawing.Size(1007, 553)
        Me.DeviceInfo.TabIndex = 0
        Me.DeviceInfo.Text = "Device Info"
        Me.DeviceInfo.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.ID1)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.ID2)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.ID3)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.ID4)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(340, 130)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Controller Identification"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Model:"
        '
        'ID1
        '
        Me.ID1.Location = New System.Drawing.Point(125, 20)
        Me.ID1.Name = "ID1"
        Me.ID1.ReadOnly = True
        Me.ID1.Size = New System.Drawing.Size(200, 20)
        Me.ID1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Interface:"
        '
        'ID2
        '
        Me.ID2.Location = New System.Drawing.Point(125, 46)
        Me.ID2.Name = "ID2"
        Me.ID2.ReadOnly = True
        Me.ID2.Size = New System.Drawing.Size(200, 20)
        Me.ID2.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Year:"
        '
        'ID3
        '
        Me.ID3.Location = New System.Drawing.Point(125, 72)
        Me.ID3.Name = "ID3"
        Me.ID3.ReadOnly = True
        Me.ID3.Size = New System.Drawing.Size(200, 20)
        Me.ID3.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Firmware Version:"
        '
        'ID4
        '
        Me.ID4.Location = New System.Drawing.Point(125, 98)
        Me.ID4.Name = "ID4"
        Me.ID4.ReadOnly = True
        Me.ID4.Size = New System.Drawing.Size(200, 20)
        Me.ID4.TabIndex = 7
        '
        'Status
        '
        Me.Status.Controls.Add(Me.Status1)
        Me.Status.Controls.Add(Me.Retry)
        Me.Status.Location = New System.Drawing.Point(6, 142)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(340, 80)
        Me.Status.TabIndex = 1
        Me.Status.TabStop = False
        Me.Status.Text = "Status"
        '
        'Status1
        '
        Me.Status1.Location = New System.Drawing.Point(10, 22)
        Me.Status1.Name = "Status1"
        Me.Status1.Size = New System.Drawing.Size(320, 20)
        Me.Status1.TabIndex = 0
        Me.Status1.Text = "Not Connected"
        '
        'Retry
        '
        Me.Retry.Location = New System.Drawing.Point(10, 46)
        Me.Retry.Name = "Retry"
        Me.Retry.Size = New System.Drawing.Size(100, 23)
        Me.Retry.TabIndex = 1
        Me.Retry.Text = "Retry"
        Me.Retry.UseVisualStyleBackColor = True
        Me.Retry.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(352, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(330, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Text = "Hardware Settings (click here to unlock)"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.TotalInputs)
        Me.GroupBox17.Controls.Add(Me.TotalRelays)
        Me.GroupBox17.Controls.Add(Me.SetLive)
        Me.GroupBox17.Controls.Add(Me.SetInterface)
        Me.GroupBox17.Controls.Add(Me.SetHardware)
        Me.GroupBox17.Controls.Add(Me.SetCPU)
        Me.GroupBox17.Controls.Add(Me.CPUSpeed)
        Me.GroupBox17.Controls.Add(Me.ChargeLevel)
        Me.GroupBox17.Controls.Add(Me.StoreProtected)
        Me.GroupBox17.Location = New System.Drawing.Point(352, 28)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(330, 265)
        Me.GroupBox17.TabIndex = 3
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Hardware Settings"
        Me.GroupBox17.Visible = False
        '
        'TotalInputs
        '
        Me.TotalInputs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TotalInputs.FormattingEnabled = True
        Me.TotalInputs.Items.AddRange(New Object() {"2 Inputs", "4 Inputs", "8 Inputs"})
        Me.TotalInputs.Location = New System.Drawing.Point(10, 20)
        Me.TotalInputs.Name = "TotalInputs"
        Me.TotalInputs.Size = New System.Drawing.Size(310, 21)
        Me.TotalInputs.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TotalInputs, "Number of inputs in use")
        '
        'TotalRelays
        '
        Me.TotalRelays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TotalRelays.FormattingEnabled = True
        Me.TotalRelays.Items.AddRange(New Object() {"2 Relays", "4 Relays", "8 Relays", "16 Relays"})
        Me.TotalRelays.Location = New System.Drawing.Point(10, 46)
        Me.TotalRelays.Name = "TotalRelays"
        Me.TotalRelays.Size = New System.Drawing.Size(310, 21)
        Me.TotalRelays.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TotalRelays, "Number of relays in use")
        '
        'SetLive
        '
        Me.SetLive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetLive.FormattingEnabled = True
        Me.SetLive.Items.AddRange(New Object() {"0", "1"})
        Me.SetLive.Location = New System.Drawing.Point(10, 72)
        Me.SetLive.Name = "SetLive"
        Me.SetLive.Size = New System.Drawing.Size(310, 21)
        Me.SetLive.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.SetLive, "Live setting (byte 242)")
        '
        'SetInterface
        '
        Me.SetInterface.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetInterface.FormattingEnabled = True
        Me.SetInterface.Items.AddRange(New Object() {"RS-232 115.2K Baud", "USB", "ZigBee", "Ethernet", "802.11b Wi-Fi", "Bluetooth", "Fiber Optic", "ZB Mesh", "XSC 57.6K Baud", "DigiMesh", "Satellite", "RS-232 9600 Baud"})
        Me.SetInterface.Location = New System.Drawing.Point(10, 98)
        Me.SetInterface.Name = "SetInterface"
        Me.SetInterface.Size = New System.Drawing.Size(310, 21)
        Me.SetInterface.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.SetInterface, "Interface")
        '
        'SetHardware
        '
        Me.SetHardware.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetHardware.FormattingEnabled = True
        Me.SetHardware.Items.AddRange(New Object() {"Reactor Series", "TARALIST", "Reactor + TARALIST", "Key Fob + Reactor", "Key Fob + Reactor + TARA", "VIO65"})
        Me.SetHardware.Location = New System.Drawing.Point(10, 124)
        Me.SetHardware.Name = "SetHardware"
        Me.SetHardware.Size = New System.Drawing.Size(310, 21)
        Me.SetHardware.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.SetHardware, "Hardware type")
        '
        'SetCPU
        '
        Me.SetCPU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetCPU.FormattingEnabled = True
        Me.SetCPU.Items.AddRange(New Object() {"0", "1"})
        Me.SetCPU.Location = New System.Drawing.Point(10, 150)
        Me.SetCPU.Name = "SetCPU"
        Me.SetCPU.Size = New System.Drawing.Size(310, 21)
        Me.SetCPU.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.SetCPU, "CPU setting (byte 245)")
        '
        'CPUSpeed
        '
        Me.CPUSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CPUSpeed.FormattingEnabled = True
        Me.CPUSpeed.Items.AddRange(New Object() {"0", "1"})
        Me.CPUSpeed.Location = New System.Drawing.Point(10, 176)
        Me.CPUSpeed.Name = "CPUSpeed"
        Me.CPUSpeed.Size = New System.Drawing.Size(310, 21)
        Me.CPUSpeed.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.CPUSpeed, "CPU speed setting (byte 246)")
        '
        'ChargeLevel
        '
        Me.ChargeLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChargeLevel.FormattingEnabled = True
        Me.ChargeLevel.Items.AddRange(New Object() {"5C", "AB", "AA", "A9", "A7", "A6", "A5"})
        Me.ChargeLevel.Location = New System.Drawing.Point(10, 202)
        Me.ChargeLevel.Name = "ChargeLevel"
        Me.ChargeLevel.Size = New System.Drawing.Size(310, 21)
        Me.ChargeLevel.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.ChargeLevel, "Charge level")
        '
        'StoreProtected
        '
        Me.StoreProtected.Location = New System.Drawing.Point(10, 230)
        Me.StoreProtected.Name = "StoreProtected"
        Me.StoreProtected.Size = New System.Drawing.Size(310, 23)
        Me.StoreProtected.TabIndex = 8
        Me.StoreProtected.Text = "Store Protected Settings"
        Me.StoreProtected.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.LoadEEPROMfromChip)
        Me.GroupBox16.Controls.Add(Me.SaveEEPROMtoChip)
        Me.GroupBox16.Controls.Add(Me.LoadEEPROM)
        Me.GroupBox16.Controls.Add(Me.SaveEEPROM)
        Me.GroupBox16.Controls.Add(Me.SetNew)
        Me.GroupBox16.Controls.Add(Me.btnLCDScreen)
        Me.GroupBox16.Controls.Add(Me.ReactorRecovery)
        Me.GroupBox16.Controls.Add(Me.TaralistRecovery)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 228)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(340, 200)
        Me.GroupBox16.TabIndex = 4
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Configuration Memory"
        '
        'LoadEEPROMfromChip
        '
        Me.LoadEEPROMfromChip.Location = New System.Drawing.Point(10, 20)
        Me.LoadEEPROMfromChip.Name = "LoadEEPROMfromChip"
        Me.LoadEEPROMfromChip.Size = New System.Drawing.Size(320, 23)
        Me.LoadEEPROMfromChip.TabIndex = 0
        Me.LoadEEPROMfromChip.Text = "Load Configuration from Controller"
        Me.LoadEEPROMfromChip.UseVisualStyleBackColor = True
        '
        'SaveEEPROMtoChip
        '
        Me.SaveEEPROMtoChip.Location = New System.Drawing.Point(10, 48)
        Me.SaveEEPROMtoChip.Name = "SaveEEPROMtoChip"
        Me.SaveEEPROMtoChip.Size = New System.Drawing.Size(320, 23)
        Me.SaveEEPROMtoChip.TabIndex = 1
        Me.SaveEEPROMtoChip.Text = "Save Configuration to Controller"
        Me.SaveEEPROMtoChip.UseVisualStyleBackColor = True
        '
        'LoadEEPROM
        '
        Me.LoadEEPROM.Location = New System.Drawing.Point(10, 76)
        Me.LoadEEPROM.Name = "LoadEEPROM"
        Me.LoadEEPROM.Size = New System.Drawing.Size(320, 23)
        Me.LoadEEPROM.TabIndex = 2
        Me.LoadEEPROM.Text = "Load Configuration from File"
        Me.LoadEEPROM.UseVisualStyleBackColor = True
        '
        'SaveEEPROM
        '
        Me.SaveEEPROM.Location = New System.Drawing.Point(10, 104)
        Me.SaveEEPROM.Name = "SaveEEPROM"
        Me.SaveEEPROM.Size = New System.Drawing.Size(320, 23)
        Me.SaveEEPROM.TabIndex = 3
        Me.SaveEEPROM.Text = "Save Configuration to File"
        Me.SaveEEPROM.UseVisualStyleBackColor = True
        '
        'SetNew
        '
        Me.SetNew.Location = New System.Drawing.Point(10, 132)
        Me.SetNew.Name = "SetNew"
        Me.SetNew.Size = New System.Drawing.Size(320, 23)
        Me.SetNew.TabIndex = 4
        Me.SetNew.Text = "Restore Factory Defaults"
        Me.SetNew.UseVisualStyleBackColor = True
        '
        'btnLCDScreen
        '
        Me.btnLCDScreen.Location = New System.Drawing.Point(10, 160)
        Me.btnLCDScreen.Name = "btnLCDScreen"
        Me.btnLCDScreen.Size = New System.Drawing.Size(100, 23)
        Me.btnLCDScreen.TabIndex = 5
        Me.btnLCDScreen.Text = "LCD Screen"
        Me.btnLCDScreen.UseVisualStyleBackColor = True
        Me.btnLCDScreen.Visible = False
        '
        'ReactorRecovery
        '
        Me.ReactorRecovery.Location = New System.Drawing.Point(115, 160)
        Me.ReactorRecovery.Name = "ReactorRecovery"
        Me.ReactorRecovery.Size = New System.Drawing.Size(100, 23)
        Me.ReactorRecovery.TabIndex = 6
        Me.ReactorRecovery.Text = "Reactor Recovery"
        Me.ReactorRecovery.UseVisualStyleBackColor = True
        '
        'TaralistRecovery
        '
        Me.TaralistRecovery.Location = New System.Drawing.Point(220, 160)
        Me.TaralistRecovery.Name = "TaralistRecovery"
        Me.TaralistRecovery.Size = New System.Drawing.Size(110, 23)
        Me.TaralistRecovery.TabIndex = 7
        Me.TaralistRecovery.Text = "Taralist Recovery"
        Me.TaralistRecovery.UseVisualStyleBackColor = True
        '
        'Progress
        '
        Me.Progress.Location = New System.Drawing.Point(6, 434)
        Me.Progress.Maximum = 15
        Me.Progress.Name = "Progress"
        Me.Progress.Size = New System.Drawing.Size(340, 20)
        Me.Progress.TabIndex = 5
        Me.Progress.Visible = False
        '
        'Inputs
        '
        Me.Inputs.Controls.Add(Me.InputConfiguration8)
        Me.Inputs.Controls.Add(Me.InputConfiguration7)
        Me.Inputs.Controls.Add(Me.InputConfiguration6)
        Me.Inputs.Controls.Add(Me.InputConfiguration5)
        Me.Inputs.Controls.Add(Me.InputConfiguration4)
        Me.Inputs.Controls.Add(Me.InputConfiguration3)
        Me.Inputs.Controls.Add(Me.InputConfiguration2)
        Me.Inputs.Controls.Add(Me.InputConfiguration1)
        Me.Inputs.Controls.Add(Me.AnalogPivot8)
        Me.Inputs.Controls.Add(Me.AnalogPivot7)
        Me.Inputs.Controls.Add(Me.AnalogPivot6)
        Me.Inputs.Controls.Add(Me.AnalogPivot5)
        Me.Inputs.Controls.Add(Me.AnalogPivot4)
        Me.Inputs.Controls.Add(Me.AnalogPivot3)
        Me.Inputs.Controls.Add(Me.AnalogPivot2)
        Me.Inputs.Controls.Add(Me.AnalogPivot1)
        Me.Inputs.Controls.Add(Me.PivotTempLabel)
        Me.Inputs.Location = New System.Drawing.Point(4, 22)
        Me.Inputs.Name = "Inputs"
        Me.Inputs.Size = New System.Drawing.Size(1007, 553)
        Me.Inputs.TabIndex = 1
        Me.Inputs.Text = "Input Configuration"
        Me.Inputs.UseVisualStyleBackColor = True
        '
        'InputConfiguration8
        '
        Me.InputConfiguration8.InputName = "Input 8"
        Me.InputConfiguration8.Location = New System.Drawing.Point(5, 188)
        Me.InputConfiguration8.Margin = New System.Windows.Forms.Padding(4)
        Me.InputConfiguration8.MinimumSize = New System.Drawing.Size(786, 28)
        Me.InputConfiguration8.Name = "InputConfiguration8"
        Me.InputConfiguration8.Size = New System.Drawing.Size(988, 28)
        Me.InputConfiguration8.TabIndex = 7
        Me.InputConfiguration8.Tag = "7"
        '
        'InputConfiguration7
        '
        Me.InputConfiguration7.InputName = "Input 7"
        Me.InputConfiguration7.Location = New System.Drawing.Point(5, 163)
        Me.InputConfiguration7.Margin = New System.Windows.Forms.Padding(4)
        Me.InputConfiguration7.MinimumSize = New System.Drawing.Size(786, 28)
        Me.InputConfiguration7.Name = "InputConfiguration7"
        Me.InputConfiguration7.Size = New System.Drawing.Size(988, 28)
        Me.InputConfiguration7.TabIndex = 6
        Me.InputConfiguration7.Tag = "6"
        '
        'InputConfiguration6
        '
        Me.InputConfiguration6.InputName = "Input 6"
        Me.InputConfiguration6.Location = New System.Drawing.Point(5, 138)
        Me.InputConfiguration6.Margin = New System.Windows.Forms.Padding(4)
        Me.InputConfiguration6.MinimumSize = New System.Drawing.Size(786, 28)
        Me.InputConfiguration6.Name = "InputConfiguration6"
        Me.InputConfiguration6.Size = New System.Drawing.Size(988, 28)
        Me.InputConfiguration6.TabIndex = 5
        Me.InputConfiguration6.Tag = "5"
        '
        'InputConfiguration5
        '
        Me.InputConfiguration5.InputName = "Input 5"
        Me.InputConfiguration5.Location = New System.Drawing.Point(5, 113)
        Me.InputConfiguration5.Margin = New System.Windows.Forms.Padding(4)
        Me.InputConfiguration5.MinimumSize = New System.Drawing.Size(786, 28)
        Me.InputConfiguration5.Name = "InputConfiguration5"
        Me.InputConfiguration5.Size = New System.Drawing.Size(988, 28)
        Me.InputConfiguration5.TabIndex = 4
        Me.InputConfiguration5.Tag = "4"
        '
        'AnalogPivot8
        '
        Me.AnalogPivot8.AnalogLabelName = "Analog 8"
        Me.AnalogPivot8.Location = New System.Drawing.Point(5, 435)
        Me.AnalogPivot8.Name = "AnalogPivot8"
        Me.AnalogPivot8.PivotLabelName = "Pivot 8"
        Me.AnalogPivot8.Size = New System.Drawing.Size(991, 29)
        Me.AnalogPivot8.TabIndex = 15
        '
        'AnalogPivot7
        '
        Me.AnalogPivot7.AnalogLabelName = "Analog 7"
        Me.AnalogPivot7.Location = New System.Drawing.Point(5, 405)
        Me.AnalogPivot7.Name = "AnalogPivot7"
        Me.AnalogPivot7.PivotLabelName = "Pivot 7"
        Me.AnalogPivot7.Size = New System.Drawing.Size(991, 29)
        Me.AnalogPivot7.TabIndex = 14
        '
        'AnalogPivot6
        '
        Me.AnalogPivot6.AnalogLabelName = "Analog 6"
        Me.AnalogPivot6.Location = New System.Drawing.Point(5, 375)
        Me.AnalogPivot6.Name = "AnalogPivot6"
        Me.AnalogPivot6.PivotLabelName = "Pivot 6"
        Me.AnalogPivot6.Size = New System.Drawing.Size(991, 29)
        Me.AnalogPivot6.TabIndex = 13
        '
        'AnalogPivot5
        '
        Me.AnalogPivot5.AnalogLabelName = "Analog 5"
        Me.AnalogPivot5.Location = New System.Drawing.Point(5, 345)
        Me.AnalogPivot5.Name = "AnalogPivot5"
        Me.AnalogPivot5.PivotLabelName = "Pivot 5"
        Me.AnalogPivot5.Size = New System.Drawing.Size(991, 29)
        Me.AnalogPivot5.TabIndex = 12
        '
        'AnalogPivot4
        '
        Me.AnalogPivot4.AnalogLabelName = "Analog 4"
        Me.AnalogPivot4.Location = New System.Drawing.Point(5, 315)
        Me.AnalogPivot4.Name = "AnalogPivot4"
        Me.AnalogPivot4.PivotLabelName = "Pivot 4"
        Me.AnalogPivot4.Size = New System.Drawing.Size(991, 29)
        Me.AnalogPivot4.TabIndex = 11
        '
        'AnalogPivot3
        '
        Me.AnalogPivot3.AnalogLabelName = "Analog 3"
        Me.AnalogPivot3.Location = New System.Drawing.Point(5, 285)
        Me.AnalogPivot3.Name = "AnalogPivot3"
        Me.AnalogPivot3.PivotLabelName = "Pivot 3"
        Me.AnalogPivot3.Size = New System.Drawing.Size(991, 29)
        Me.AnalogPivot3.TabIndex = 10
        '
        'AnalogPivot2
        '
        Me.AnalogPivot2.AnalogLabelName = "Analog 2"
        Me.AnalogPivot2.Location = New System.Drawing.Point(5, 255)
        Me.AnalogPivot2.Name = "AnalogPivot2"
        Me.AnalogPivot2.PivotLabelName = "Pivot 2"
        Me.AnalogPivot2.Size = New System.Drawing.Size(991, 29)
        Me.AnalogPivot2.TabIndex = 9
        '
        'AnalogPivot1
        '
        Me.AnalogPivot1.AnalogLabelName = "Analog 1"
        Me.AnalogPivot1.Location = New System.Drawing.Point(5, 225)
        Me.AnalogPivot1.Name = "AnalogPivot1"
        Me.AnalogPivot1.PivotLabelName = "Pivot 1"
        Me.AnalogPivot1.Size = New System.Drawing.Size(991, 29)
        Me.AnalogPivot1.TabIndex = 8
        '
        'PivotTempLabel
        '
        Me.PivotTempLabel.Location = New System.Drawing.Point(5, 470)
        Me.PivotTempLabel.Name = "PivotTempLabel"
        Me.PivotTempLabel.Size = New System.Drawing.Size(991, 20)
        Me.PivotTempLabel.TabIndex = 16
        '
        'Button12
        '
        Me.[Override].Controls.Add(Me.Button12)
        Me.Button12.Location = New System.Drawing.Point(240, 320)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(150, 23)
        Me.Button12.TabIndex = 18
        Me.Button12.Text = "Reboot Controller"
        Me.Button12.UseVisualStyleBackColor = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
End Namespace
