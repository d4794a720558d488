Namespace WindowsApplication1
Partial Class Reactor
    Inherits System.Windows.Forms.Form

    Friend WithEvents Config As System.Windows.Forms.TabControl
    Friend WithEvents Inputs As System.Windows.Forms.TabPage
    Friend WithEvents Outputs As System.Windows.Forms.TabPage
    Friend WithEvents Override As System.Windows.Forms.TabPage
    Friend WithEvents EventDetails As System.Windows.Forms.TabPage
    Friend WithEvents TimerConfiguration8 As WindowsApplication1.TimerConfiguration
    Friend WithEvents TimerConfiguration7 As WindowsApplication1.TimerConfiguration
    Friend WithEvents TimerConfiguration6 As WindowsApplication1.TimerConfiguration
    Friend WithEvents TimerConfiguration5 As WindowsApplication1.TimerConfiguration
    Friend WithEvents TimerConfiguration4 As WindowsApplication1.TimerConfiguration
    Friend WithEvents TimerConfiguration3 As WindowsApplication1.TimerConfiguration
    Friend WithEvents TimerConfiguration2 As WindowsApplication1.TimerConfiguration
    Friend WithEvents TimerConfiguration1 As WindowsApplication1.TimerConfiguration
    Friend WithEvents RotationConfiguration4 As WindowsApplication1.RotationConfiguration
    Friend WithEvents RotationConfiguration3 As WindowsApplication1.RotationConfiguration
    Friend WithEvents RotationConfiguration2 As WindowsApplication1.RotationConfiguration
    Friend WithEvents RotationConfiguration1 As WindowsApplication1.RotationConfiguration
    Friend WithEvents OutputConfiguration1 As WindowsApplication1.OutputConfiguration
    Friend WithEvents DeviceInfo As System.Windows.Forms.TabPage
    Friend WithEvents OutputConfiguration8 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration7 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration6 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration5 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration4 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration3 As WindowsApplication1.OutputConfiguration
    Friend WithEvents OutputConfiguration2 As WindowsApplication1.OutputConfiguration
    Friend WithEvents SaveEEPROM As System.Windows.Forms.Button
    Friend WithEvents LoadEEPROM As System.Windows.Forms.Button
    Friend WithEvents SaveEEPROMtoChip As System.Windows.Forms.Button
    Friend WithEvents Progress As System.Windows.Forms.ProgressBar
    Friend WithEvents LoadEEPROMfromChip As System.Windows.Forms.Button
    Friend WithEvents ADVANCED As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TotalInputs As System.Windows.Forms.ComboBox
    Friend WithEvents TotalRelays As System.Windows.Forms.ComboBox
    Friend WithEvents StoreProtected As System.Windows.Forms.Button
    Friend WithEvents SetLive As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ID1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ID4 As System.Windows.Forms.TextBox
    Friend WithEvents ID3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ID2 As System.Windows.Forms.TextBox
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
End Class
End Namespace
