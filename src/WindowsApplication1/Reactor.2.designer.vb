Namespace WindowsApplication1
Partial Class Reactor
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents MultiEvent7 As WindowsApplication1.MultiEvent
    Friend WithEvents MultiEvent6 As WindowsApplication1.MultiEvent
    Friend WithEvents MultiEvent5 As WindowsApplication1.MultiEvent
    Friend WithEvents MultiEvent4 As WindowsApplication1.MultiEvent
    Friend WithEvents MultiEvent3 As WindowsApplication1.MultiEvent
    Friend WithEvents MultiEvent2 As WindowsApplication1.MultiEvent
    Friend WithEvents MultiEvent1 As WindowsApplication1.MultiEvent
    Friend WithEvents MultiEvent8 As WindowsApplication1.MultiEvent
    Friend WithEvents InputConfiguration8 As WindowsApplication1.InputConfiguration
    Friend WithEvents InputConfiguration7 As WindowsApplication1.InputConfiguration
    Friend WithEvents InputConfiguration6 As WindowsApplication1.InputConfiguration
    Friend WithEvents InputConfiguration5 As WindowsApplication1.InputConfiguration
    Friend WithEvents InputConfiguration4 As WindowsApplication1.InputConfiguration
    Friend WithEvents InputConfiguration3 As WindowsApplication1.InputConfiguration
    Friend WithEvents InputConfiguration2 As WindowsApplication1.InputConfiguration
    Friend WithEvents InputConfiguration1 As WindowsApplication1.InputConfiguration
    Friend WithEvents OutputConfiguration16 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration15 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration14 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration13 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration12 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration11 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration10 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration9 As WindowsApplication1.OutputConfiguration
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents SetNew As System.Windows.Forms.Button
    Friend WithEvents AnalogPivot1 As WindowsApplication1.AnalogPivot
    Friend WithEvents AnalogPivot8 As WindowsApplication1.AnalogPivot
    Friend WithEvents AnalogPivot7 As WindowsApplication1.AnalogPivot
    Friend WithEvents AnalogPivot6 As WindowsApplication1.AnalogPivot
    Friend WithEvents AnalogPivot5 As WindowsApplication1.AnalogPivot
    Friend WithEvents AnalogPivot4 As WindowsApplication1.AnalogPivot
    Friend WithEvents AnalogPivot3 As WindowsApplication1.AnalogPivot
    Friend WithEvents AnalogPivot2 As WindowsApplication1.AnalogPivot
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
End Class
End Namespace
