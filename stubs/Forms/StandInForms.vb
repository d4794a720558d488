' PLAIN STAND-INS for dialogs of the program that are not in the tree and whose work no file shows:
' just the members their callers set, so that the buttons open a window that says what it is.

Namespace ConfigurationUtility
    Public Class StandInForm
        Inherits Form

        Public Sub New(ByVal title As String)
            Text = title & " (stand-in)"
            Width = 480
            Height = 160
        End Sub
    End Class

    Public Class frmModemSetup
        Inherits StandInForm
        Public ComPort As String

        Public Sub New()
            MyBase.New("IOCellular Setup")
        End Sub
    End Class

    Public Class frmLightDimmerRecover
        Inherits StandInForm
        Public ComPort As String

        Public Sub New()
            MyBase.New("Light Dimmer Recover")
        End Sub
    End Class

    Public Class frmRelay_Quality
        Inherits StandInForm

        Public Sub New()
            MyBase.New("Relay Contact Closure Test")
        End Sub
    End Class

    Public Class frmALDAVOWiFlyConfig
        Inherits StandInForm
        Public cmbBaud As New ComboBox()
        Public cmbPort As New ComboBox()

        Public Sub New()
            MyBase.New("WiFi Connection to ALDAVO Network")
        End Sub
    End Class
End Namespace
