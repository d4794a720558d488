Namespace ConfigurationUtility
Partial Class Reactor
    Inherits System.Windows.Forms.Form

    Friend WithEvents InputConfiguration8 As ConfigurationUtility.InputConfiguration
    Friend WithEvents InputConfiguration7 As ConfigurationUtility.InputConfiguration
    Friend WithEvents InputConfiguration6 As ConfigurationUtility.InputConfiguration
    Friend WithEvents InputConfiguration5 As ConfigurationUtility.InputConfiguration
    Friend WithEvents InputConfiguration4 As ConfigurationUtility.InputConfiguration
    Friend WithEvents InputConfiguration3 As ConfigurationUtility.InputConfiguration
    Friend WithEvents InputConfiguration2 As ConfigurationUtility.InputConfiguration
    Friend WithEvents InputConfiguration1 As ConfigurationUtility.InputConfiguration
    Friend WithEvents OutputConfiguration16 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration15 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration14 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration13 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration12 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration11 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration10 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents OutputConfiguration9 As ConfigurationUtility.OutputConfiguration
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents SetNew As System.Windows.Forms.Button
    Friend WithEvents AnalogPivot1 As ConfigurationUtility.AnalogPivot
    Friend WithEvents AnalogPivot8 As ConfigurationUtility.AnalogPivot
    Friend WithEvents AnalogPivot7 As ConfigurationUtility.AnalogPivot
    Friend WithEvents AnalogPivot6 As ConfigurationUtility.AnalogPivot
    Friend WithEvents AnalogPivot5 As ConfigurationUtility.AnalogPivot
    Friend WithEvents AnalogPivot4 As ConfigurationUtility.AnalogPivot
    Friend WithEvents AnalogPivot3 As ConfigurationUtility.AnalogPivot
    Friend WithEvents AnalogPivot2 As ConfigurationUtility.AnalogPivot
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PivotTempLabel As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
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

    Friend WithEvents Meter8 As ConfigurationUtility.Meter
    Friend WithEvents Meter7 As ConfigurationUtility.Meter
    Friend WithEvents Meter6 As ConfigurationUtility.Meter
    Friend WithEvents Meter5 As ConfigurationUtility.Meter
    Friend WithEvents Meter4 As ConfigurationUtility.Meter
    Friend WithEvents Meter3 As ConfigurationUtility.Meter
    Friend WithEvents Meter2 As ConfigurationUtility.Meter
    Friend WithEvents Meter1 As ConfigurationUtility.Meter

    Friend WithEvents Meter16 As ConfigurationUtility.Meter
    Friend WithEvents Meter15 As ConfigurationUtility.Meter
    Friend WithEvents Meter14 As ConfigurationUtility.Meter
    Friend WithEvents Meter13 As ConfigurationUtility.Meter
    Friend WithEvents Meter12 As ConfigurationUtility.Meter

End Class
End Namespace
