Namespace WindowsApplication1
Partial Class Reactor
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents GetStatus1 As System.Windows.Forms.Button
    Friend WithEvents btnGetStatusOfAllRelays As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnReturnAllRelays As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents DefSecond As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Meter8 As Meter
    Friend WithEvents Meter7 As Meter
    Friend WithEvents Meter6 As Meter
    Friend WithEvents Meter5 As Meter
    Friend WithEvents Meter4 As Meter
    Friend WithEvents Meter3 As Meter
    Friend WithEvents Meter2 As Meter
    Friend WithEvents Meter1 As Meter
    Friend WithEvents Meter16 As Meter
    Friend WithEvents Meter15 As Meter
    Friend WithEvents Meter14 As Meter
    Friend WithEvents Meter13 As Meter
    Friend WithEvents Meter12 As Meter
    Friend WithEvents Meter11 As Meter
    Friend WithEvents Meter10 As Meter
    Friend WithEvents Meter9 As Meter
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents IPivot As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents RelayTimerConfig As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDeleteEvent As System.Windows.Forms.Button
    Friend WithEvents btnAddEvent As System.Windows.Forms.Button
    Friend WithEvents groupCurrentEvent As System.Windows.Forms.GroupBox
    Friend WithEvents chkEventActive As System.Windows.Forms.CheckBox
    Friend WithEvents btnCopyEvent As System.Windows.Forms.Button
    Friend WithEvents txtEventDescription As System.Windows.Forms.TextBox
    Friend WithEvents lbEventNumber As System.Windows.Forms.Label
    Friend WithEvents groupSelectTimerEvent As System.Windows.Forms.GroupBox
    Friend WithEvents groupEventToTrigger As System.Windows.Forms.GroupBox
    Friend WithEvents chkYear As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeekday As System.Windows.Forms.CheckBox
    Friend WithEvents chkDay As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonth As System.Windows.Forms.CheckBox
End Class
End Namespace
