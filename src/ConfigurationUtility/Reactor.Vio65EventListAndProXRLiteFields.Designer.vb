Namespace ConfigurationUtility
Partial Class Reactor
    Inherits System.Windows.Forms.Form

    Friend WithEvents meterVIO65Input5 As ConfigurationUtility.Meter
    Friend WithEvents meterVIO65Input4 As ConfigurationUtility.Meter
    Friend WithEvents meterVIO65Input3 As ConfigurationUtility.Meter
    Friend WithEvents meterVIO65Input2 As ConfigurationUtility.Meter
    Friend WithEvents meterVIO65Input1 As ConfigurationUtility.Meter
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents _10VOUT0 As ConfigurationUtility._10VOUT
    Friend WithEvents btnVIO65StoreSettingAll As System.Windows.Forms.Button
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton10Bits As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8Bits As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonADVoltage As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonADValue As System.Windows.Forms.RadioButton
    Friend WithEvents timerUpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents btnSyncWithPC As System.Windows.Forms.Button
    Friend WithEvents cmbSetTimeWeekDay As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSetTimeMonth As System.Windows.Forms.ComboBox
    Friend WithEvents btnMoveDown As System.Windows.Forms.Button
    Friend WithEvents btnMoveUp As System.Windows.Forms.Button
    Friend WithEvents ChargeLevel As System.Windows.Forms.ComboBox
    Friend WithEvents AddDST As System.Windows.Forms.Button
    Friend WithEvents MoveToTop As System.Windows.Forms.Button
    Friend WithEvents MoveToBottom As System.Windows.Forms.Button
    Friend WithEvents SaveBar As System.Windows.Forms.ProgressBar
    Friend WithEvents lstTimerEvent As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClearEvents As System.Windows.Forms.Button
    Friend WithEvents DSTClear As System.Windows.Forms.Button
    Friend WithEvents ReadAllLoop As System.Windows.Forms.CheckBox
    Friend WithEvents btnReadAll As System.Windows.Forms.Button
    Friend WithEvents timerVIO65 As System.Windows.Forms.Timer
    Friend WithEvents btnVio65ReadSettingFromMemory As System.Windows.Forms.Button
    Friend WithEvents btnVio65ReadCurrentSettings As System.Windows.Forms.Button
    Friend WithEvents labelEventCount As System.Windows.Forms.Label
    Friend WithEvents cmbRelay As System.Windows.Forms.ComboBox
    Friend WithEvents ProXRCommandSet As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents scrollSetBank As System.Windows.Forms.HScrollBar
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents lbProXRLiteStatusR1 As System.Windows.Forms.Label
    Friend WithEvents btnProXRLiteReadRelay8 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteReadRelay7 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteReadRelay6 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteReadRelay5 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteReadRelay4 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteReadRelay3 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteReadRelay2 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteReadRelay1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents btnProXRLiteTurnRelay8 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteTurnRelay7 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteTurnRelay6 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteTurnRelay5 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteTurnRelay4 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteTurnRelay3 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteTurnRelay2 As System.Windows.Forms.Button
End Class
End Namespace
