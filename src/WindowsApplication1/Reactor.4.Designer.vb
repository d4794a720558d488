Namespace WindowsApplication1
Partial Class Reactor
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkSecond As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinute As System.Windows.Forms.CheckBox
    Friend WithEvents chkHour As System.Windows.Forms.CheckBox
    Friend WithEvents cmbYear As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDay As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSecond As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMinute As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHour As System.Windows.Forms.ComboBox
    Friend WithEvents cmbWeekday As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents txtDay As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnSetTime As System.Windows.Forms.Button
    Friend WithEvents lbSetTimeSecond As System.Windows.Forms.Label
    Friend WithEvents lbSetTimeMinute As System.Windows.Forms.Label
    Friend WithEvents lbSetTimeHour As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtSecond As System.Windows.Forms.TextBox
    Friend WithEvents txtMinute As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtHour As System.Windows.Forms.TextBox
    Friend WithEvents lbSetTimeDayOfWeek As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lbSetTimeYear As System.Windows.Forms.Label
    Friend WithEvents lbSetTimeDayOfMonth As System.Windows.Forms.Label
    Friend WithEvents lbSetTimeMonth As System.Windows.Forms.Label
    Friend WithEvents cmbEvent As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBank As System.Windows.Forms.ComboBox
    Friend WithEvents btnTimerSave As System.Windows.Forms.Button
    Friend WithEvents btnTimerLoad As System.Windows.Forms.Button
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents SetInterface As System.Windows.Forms.ComboBox
    Friend WithEvents SetHardware As System.Windows.Forms.ComboBox
    Friend WithEvents SetCPU As System.Windows.Forms.ComboBox
    Friend WithEvents Status As System.Windows.Forms.GroupBox
    Friend WithEvents Status1 As System.Windows.Forms.Label
    Friend WithEvents Retry As System.Windows.Forms.Button
    Friend WithEvents VIO65 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents _10VOUT5 As _10VOUT
    Friend WithEvents _10VOUT1 As _10VOUT
    Friend WithEvents _10VOUT2 As _10VOUT
    Friend WithEvents _10VOUT4 As _10VOUT
    Friend WithEvents _10VOUT3 As _10VOUT
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents ScrollDwellTime As _10VOUT
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents ScrollSetOffTime As _10VOUT
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents meterVIO65Input6 As Meter
    Friend WithEvents meterVIO65Input5 As Meter
    Friend WithEvents meterVIO65Input4 As Meter
    Friend WithEvents meterVIO65Input3 As Meter
    Friend WithEvents meterVIO65Input2 As Meter
    Friend WithEvents meterVIO65Input1 As Meter
End Class
End Namespace
