Namespace ConfigurationUtility
    Partial Class Reactor
        Inherits System.Windows.Forms.Form

        Friend WithEvents btnProXRLiteTurnRelay1 As System.Windows.Forms.Button
        Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
        Friend WithEvents lbProXRLiteControlR8 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteControlR7 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteControlR6 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteControlR5 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteControlR4 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteControlR3 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteControlR2 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteControlR1 As System.Windows.Forms.Label
        Friend WithEvents btnProXRLiteQueryR1 As System.Windows.Forms.Button
        Friend WithEvents lbProXRLiteStatusR8 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteStatusR7 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteStatusR6 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteStatusR5 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteStatusR4 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteStatusR3 As System.Windows.Forms.Label
        Friend WithEvents lbProXRLiteStatusR2 As System.Windows.Forms.Label
        Friend WithEvents btnProXRLiteReadAllRelays As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteTurnOffAllRelays As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteTurnOnAllRelays As System.Windows.Forms.Button
        Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
        Friend WithEvents btnProXRLiteDeviceControlR3 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteComputerControlR3 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteDeviceControlR2 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteComputerControlR2 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteDeviceControlR1 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteComputerControlR1 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteQueryAll As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteQueryR8 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteQueryR7 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteQueryR6 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteQueryR5 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteQueryR4 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteQueryR3 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteQueryR2 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteDeviceControlAll As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteComputerControlAll As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteDeviceControlR8 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteComputerControlR8 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteDeviceControlR7 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteComputerControlR7 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteDeviceControlR6 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteComputerControlR6 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteDeviceControlR5 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteComputerControlR5 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteDeviceControlR4 As System.Windows.Forms.Button
        Friend WithEvents btnProXRLiteComputerControlR4 As System.Windows.Forms.Button
        Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
        Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
        Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
        Friend WithEvents btnMidnightBackupBuffer As System.Windows.Forms.Button
        Friend WithEvents Label22 As System.Windows.Forms.Label
        Friend WithEvents lbSelectBank As System.Windows.Forms.Label
        Friend WithEvents lbSelectRelay As System.Windows.Forms.Label
        Friend WithEvents lbCurrentTime As System.Windows.Forms.Label
        Friend WithEvents btnTimeCompensation As System.Windows.Forms.Button
        Friend WithEvents cmbMatching As System.Windows.Forms.ComboBox
    End Class
End Namespace
